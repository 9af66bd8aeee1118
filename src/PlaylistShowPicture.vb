' Shows a campaign's custom ad image in a picture box when the form opens. The load handler reads
' the campaign ID from the setup form's label. ShowPicture then loads the ad file name and panel
' colour from the Campaign table into fields, applies the colour and passes the file path to
' AutosizeImage, which fits the image to the box. Each stage catches its own exceptions and writes
' them to the main form's status log under its own tag, so a failed query still lets the display
' step run.
Imports System.Data.Sql
Imports System.Data.SqlClient
Imports System.IO        'System.IO namespace enables reading and writing to files. 
Imports System.Text      'System.Text namespace enables us to work with different 
Imports System.Math
Imports System.Drawing.Image
Imports System.Drawing.Drawing2D

Public Class PlaylistShowPicture
    Dim xCampaignID As Integer
    Dim xFunctionName As String
    Dim xValue As String
    Dim xMapPath As String = Application.StartupPath
    Dim xAdFileName As String = ""
    Dim xPanelA_BGColor As String = ""

    ''' <summary>
    ''' Makes the setup form visible again before closing, so the user returns to it with a Cancel
    ''' result.
    ''' </summary>
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        PlaylistSetup.Visible = True   'open PlaylistSetup form
        Me.Close()
    End Sub

    Private Sub PlaylistShowPicture_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The label text is converted to Integer on assignment, so non-numeric text throws here,
        ' outside any Try in this form.
        xCampaignID = PlaylistSetup.lblPlaylistCampaignID.Text.ToString()

        ShowPicture()
    End Sub

    Private Sub ShowPicture()

        Try
            'Open the database file for reading
            Dim myConnection As SqlConnection
            Dim dbConnectionString As String = My.Settings.ixsaVexConnectionString
            myConnection = New SqlConnection(dbConnectionString)

            'Read file info into a dataset
            Dim myAdapter As SqlDataAdapter
            Dim myDataSet As DataSet
            Dim mySelectQuery As String = "SELECT AdFileName, PanelA_BGColor FROM Campaign WHERE CampaignID = @CampaignID"
            myAdapter = New SqlDataAdapter(mySelectQuery, myConnection)
            myAdapter.SelectCommand.Parameters.AddWithValue("@CampaignID", CStr(xCampaignID))
            myDataSet = New DataSet
            ' Fill opens and closes the connection itself, which is why Open and Close are never
            ' called.
            myAdapter.Fill(myDataSet, "daPlaylistView")

            Dim xRows As Integer = myDataSet.Tables("daPlaylistView").Rows.Count
            ' With no matching row, both fields keep their earlier values, which on first load are
            ' the empty defaults.
            If xRows > 0 Then
                If IsDBNull(myDataSet.Tables("daPlaylistView").Rows(0).Item("AdFileName")) Then
                    xAdFileName = ""
                Else
                    xAdFileName = myDataSet.Tables("daPlaylistView").Rows(0).Item("AdFileName")
                End If

                If IsDBNull(myDataSet.Tables("daPlaylistView").Rows(0).Item("PanelA_BGColor")) Then
                    xPanelA_BGColor = ""
                Else
                    xPanelA_BGColor = myDataSet.Tables("daPlaylistView").Rows(0).Item("PanelA_BGColor")
                End If
            End If
        Catch ex As Exception
            Console.WriteLine(ex.Message)
            xFunctionName = "PSP_ShowPlaylist0"
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

        ' This runs even when the query failed. If the colour string can't be parsed, FromHtml
        ' throws and the image is never loaded, because both steps share this Try.
        Try
            pbShowPlaylistPicture.BackColor = System.Drawing.ColorTranslator.FromHtml(xPanelA_BGColor)

            Dim xImagePath As String = xMapPath & "\Manager\CustomAds\" & xAdFileName
            AutosizeImage(xImagePath, pbShowPlaylistPicture) 'resize the picture

        Catch ex As Exception
            Console.WriteLine(ex.Message)
            xFunctionName = "PSP_ShowPlaylist"
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the image into picBox and shrinks it to fit while keeping its aspect ratio; the bitmap
    ''' is never enlarged. A missing file or any error leaves the box empty, because the image is
    ''' cleared first.
    ''' </summary>
    Public Sub AutosizeImage(ByVal ImagePath As String, ByVal picBox As PictureBox, Optional ByVal pSizeMode As PictureBoxSizeMode = PictureBoxSizeMode.CenterImage)
        Try
            picBox.Image = Nothing 'Reset picture box image
            picBox.SizeMode = pSizeMode

            If IO.File.Exists(ImagePath) Then 'Check if file exists
                Dim iSource As Bitmap = Bitmap.FromFile(ImagePath)
                ' Each ratio says how many times larger the image is than the box on that axis; a
                ' value above 1 means it overflows.
                Dim ratioX As Double = CDbl(iSource.Width) / CDbl(picBox.Width)
                Dim ratioY As Double = CDbl(iSource.Height) / CDbl(picBox.Height)
                Dim ratio As Double
                Dim dBitmap As Bitmap
                Dim Graph As Graphics

                ' The larger ratio sets the scale so both sides fit. A 1600x900 image in a 400x300
                ' box gives ratios 4 and 3, so it is divided by 4 to 400x225. A zero-width box
                ' makes the ratio infinite, and the zero-sized bitmap then throws into the Catch
                ' below.
                If ratioX > 1 Or ratioY > 1 Then
                    If ratioX > ratioY Then
                        ratio = ratioX
                    Else
                        ratio = ratioY
                    End If

                    dBitmap = New Bitmap(CInt(iSource.Width / ratio), CInt(iSource.Height / ratio))
                    dBitmap.SetResolution(iSource.HorizontalResolution, iSource.VerticalResolution) 'Use the same picture resolution
                    Graph = Graphics.FromImage(dBitmap)
                    Graph.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic
                    Graph.DrawImage(iSource, New Rectangle(0, 0, iSource.Width / ratio, iSource.Height / ratio), 0, 0, iSource.Width, iSource.Height, GraphicsUnit.Pixel)
                    Graph.Dispose()
                Else
                    dBitmap = New Bitmap(iSource.Width, iSource.Height)
                    dBitmap.SetResolution(iSource.HorizontalResolution, iSource.VerticalResolution) 'Use the same picture resolution
                    Graph = Graphics.FromImage(dBitmap)
                    Graph.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic
                    Graph.DrawImage(iSource, New Rectangle(0, 0, iSource.Width, iSource.Height), 0, 0, iSource.Width, iSource.Height, GraphicsUnit.Pixel)
                    Graph.Dispose()
                End If

                ' Drawing into a new bitmap and then disposing the source releases the file that
                ' Bitmap.FromFile keeps locked, so the picture box holds only the copy.
                iSource.Dispose() 'Release resources
                picBox.Image = dBitmap 'Assign the picture box the bitmap
            Else
                picBox.Image = Nothing
            End If
        Catch ex As Exception
            Console.WriteLine(ex.Message)
            xFunctionName = "PSP_Autosize"
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try
    End Sub
End Class
