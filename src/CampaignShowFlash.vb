' Shows one campaign's Flash ad in a form. On load it reads the campaign ID from EditContent's
' row-ID label and loads that Campaign row from SQL Server into the form's string fields. If the
' media type is ASP, it then loads the movie file into AxShockwaveFlash1, hands the fields to the
' movie as variables and plays it. ShowFlash runs in two guarded phases that share these fields:
' the database read fills them and turns image names into full paths under the startup folder, and
' the playback phase only reads them. A failure in either phase goes to Main.UpdateStatusLog under
' a tag that names the phase, and is not raised. Closing the form cancels the dialog and makes
' EditContent visible again.
Imports System.Data.SqlClient
Imports System.ComponentModel
Imports System.Drawing.Printing
Imports System.IO
Imports System.Management
Imports Microsoft.VisualBasic.FileIO

''' <summary>
''' The form's state is the set of x-prefixed fields below. ShowFlash writes them from one Campaign
''' row and then reads them to drive the Flash control. A NULL column value becomes an empty string,
''' except panel A's colour, which becomes black.
''' </summary>
Public Class CampaignShowFlash
    Private xCampaignID As Integer
    ''' <summary>
    ''' xFunctionName and xValue are set on each error and passed as a pair to Main.UpdateStatusLog.
    ''' The first is a tag naming where the failure happened; the second is "Error: " followed by
    ''' the exception message.
    ''' </summary>
    Private xFunctionName As String
    Private xValue As String

    ''' <summary>
    ''' Application folder, read when the form is created. Both Manager\Images for pictures and
    ''' Manager\Flash for the movie file are built under it, so moving those folders relative to the
    ''' executable breaks every path.
    ''' </summary>
    Private xMapPath As String = Application.StartupPath
    Private xAdvertiserTitle As String = ""
    ''' <summary>
    ''' Bare movie file name from the AdFileName column; ShowFlash joins it to Manager\Flash under
    ''' xMapPath to find the movie.
    ''' </summary>
    Private xAdFileName As String = ""
    Private xAdFileName2 As String = ""
    ''' <summary>
    ''' Filled from the AdName column, like xAdName. Its length is one half of the test that decides
    ''' whether the movie plays, so when no row is found it stays empty and blocks playback.
    ''' </summary>
    Private xCampaignName As String = ""
    Private xAdName As String = ""
    ''' <summary>
    ''' Compared with "ASP" as the other half of the playback test. Any other value, including the
    ''' empty string left by a NULL or a missing row, skips the Flash phase.
    ''' </summary>
    Private xMediaType As String = ""
    Private xTemplate As String = ""
    Private xLayout As String = ""
    ''' <summary>
    ''' Background colour handed to the Flash control. A NULL column becomes "#000000" rather than
    ''' an empty string, so the control gets a colour even when none is stored.
    ''' </summary>
    Private xPanelA_BGColor As String = ""
    Private xPanelB_BGColor As String = ""
    ''' <summary>
    ''' Description to Description3 go to the movie as Description1 to Description3: the first field
    ''' carries no number, but its movie variable does.
    ''' </summary>
    Private xDescription As String = ""
    Private xDescription2 As String = ""
    Private xDescription3 As String = ""
    Private xBusinessName As String = ""
    ''' <summary>
    ''' Only xAdd1 is handed to the movie, under the variable name Address.
    ''' </summary>
    Private xAdd1 As String = ""
    Private xAdd2 As String = ""
    Private xCity As String = ""
    Private xState As String = ""
    Private xZip As String = ""
    Private xPhone As String = ""
    Private xFax As String = ""
    Private xEmail As String = ""
    Private xWebsite As String = ""
    ''' <summary>
    ''' xLogo and xGraphic start as file names from the row and become full paths under
    ''' Manager\Images once a row has been read without error. xGraphic is sent to the movie under
    ''' the name Image.
    ''' </summary>
    Private xLogo As String = ""
    Private xGraphic As String = ""
    Private xPageTitle As String = ""
    ''' <summary>
    ''' Each of the numbered groups (Desc, Price, Product and Image, 1 to 10) maps one-to-one to a
    ''' column and a movie variable of the same name. Adding an eleventh slot therefore needs a
    ''' field, a read block and a SetVariable call.
    ''' </summary>
    Private xDesc1 As String = ""
    Private xDesc2 As String = ""
    Private xDesc3 As String = ""
    Private xDesc4 As String = ""
    Private xDesc5 As String = ""
    Private xDesc6 As String = ""
    Private xDesc7 As String = ""
    Private xDesc8 As String = ""
    Private xDesc9 As String = ""
    Private xDesc10 As String = ""
    Private xPrice1 As String = ""
    Private xPrice2 As String = ""
    Private xPrice3 As String = ""
    Private xPrice4 As String = ""
    Private xPrice5 As String = ""
    Private xPrice6 As String = ""
    Private xPrice7 As String = ""
    Private xPrice8 As String = ""
    Private xPrice9 As String = ""
    Private xPrice10 As String = ""
    Private xProduct1 As String = ""
    Private xProduct2 As String = ""
    Private xProduct3 As String = ""
    Private xProduct4 As String = ""
    Private xProduct5 As String = ""
    Private xProduct6 As String = ""
    Private xProduct7 As String = ""
    Private xProduct8 As String = ""
    Private xProduct9 As String = ""
    Private xProduct10 As String = ""
    Private xImage1 As String = ""
    Private xImage2 As String = ""
    Private xImage3 As String = ""
    Private xImage4 As String = ""
    Private xImage5 As String = ""
    Private xImage6 As String = ""
    Private xImage7 As String = ""
    Private xImage8 As String = ""
    Private xImage9 As String = ""
    Private xImage10 As String = ""

    ''' <summary>
    ''' Reports Cancel to any caller that opened the form with ShowDialog, makes EditContent visible
    ''' before this form goes away, then closes. No campaign data is saved or changed here.
    ''' </summary>
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        DialogResult = DialogResult.Cancel
        EditContent.Visible = True
        Me.Close()
    End Sub

    ''' <summary>
    ''' Runs once when the form loads. CInt throws if the label text can't be converted to an
    ''' integer, and because this handler has no Try, that exception escapes unlogged. A label of
    ''' "42" gives xCampaignID 42, and ShowFlash then looks up CampaignID 42.
    ''' </summary>
    Private Sub CampaignShowFlash_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        xCampaignID = CInt(EditContent.lblCampaignRowID.Text.ToString)
        ShowFlash()
    End Sub

    ''' <summary>
    ''' Runs two phases in sequence. First, a guarded database read fills the fields. Second, a
    ''' separately guarded playback runs only if the read produced a campaign name of two or more
    ''' characters and the media type ASP. The first Catch doesn't return, so a failure partway
    ''' through the read still reaches the playback test with whatever fields were set before the
    ''' failure.
    ''' </summary>
    Private Sub ShowFlash()
        Try
            Dim conn As SqlConnection
            ' Attaches ixsaVex.mdf from |DataDirectory| as a SQL Express user instance under
            ' Windows authentication.
            Dim myConnectionString As String = My.Settings.ixsaVexConnectionString
            ' The connection is never opened explicitly: SqlDataAdapter.Fill opens a closed
            ' connection itself and closes it again when it is done.
            conn = New SqlConnection(myConnectionString)
            Dim sqlstring As String
            ' Parameterised lookup by key. Because of SELECT *, each column read by name below
            ' must exist in the Campaign table; otherwise Item throws and the read phase ends in
            ' the Catch.
            sqlstring = "SELECT * FROM Campaign WHERE CampaignID = @CampaignID"
            Dim da As New SqlDataAdapter(sqlstring, conn)
            ' AddWithValue infers an integer parameter from xCampaignID, so the ID is never
            ' spliced into the SQL text.
            da.SelectCommand.Parameters.AddWithValue("@CampaignID", xCampaignID)
            Dim ds As New DataSet

            ' Fill names the result table daCampaignView, and every later lookup uses that name,
            ' so renaming it here means renaming it in each read block.
            da.Fill(ds, "daCampaignView")
            Dim numberOfRecords As Integer = ds.Tables("daCampaignView").Rows.Count
            ' When nothing matches, every field keeps its initial value, so xCampaignName stays
            ' empty and the playback test below fails without logging anything. When several rows
            ' match, only Rows(0) is read.
            If numberOfRecords > 0 Then

                ' Every read block applies the same rule: a NULL column gives an empty string, and
                ' any other value is converted with CType to String and copied into the matching
                ' field.
                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("AdvertiserTitle")) Then
                    xAdvertiserTitle = ""
                Else
                    xAdvertiserTitle = CType(ds.Tables("daCampaignView").Rows(0).Item("AdvertiserTitle"), String)
                End If

                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("AdFileName")) Then
                    xAdFileName = ""
                Else
                    xAdFileName = CType(ds.Tables("daCampaignView").Rows(0).Item("AdFileName"), String)
                End If

                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("AdFileName2")) Then
                    xAdFileName2 = ""
                Else
                    xAdFileName2 = CType(ds.Tables("daCampaignView").Rows(0).Item("AdFileName2"), String)
                End If

                ' Playback is gated on xCampaignName, so an AdName that is NULL or a single
                ' character suppresses the movie even when MediaType is ASP.
                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("AdName")) Then
                    xCampaignName = ""
                Else
                    xCampaignName = CType(ds.Tables("daCampaignView").Rows(0).Item("AdName"), String)
                End If

                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("AdName")) Then
                    xAdName = ""
                Else
                    xAdName = CType(ds.Tables("daCampaignView").Rows(0).Item("AdName"), String)
                End If

                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("MediaType")) Then
                    xMediaType = ""
                Else
                    xMediaType = CType(ds.Tables("daCampaignView").Rows(0).Item("MediaType"), String)
                End If

                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("Template")) Then
                    xTemplate = ""
                Else
                    xTemplate = CType(ds.Tables("daCampaignView").Rows(0).Item("Template"), String)
                End If

                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("Layout")) Then
                    xLayout = ""
                Else
                    xLayout = CType(ds.Tables("daCampaignView").Rows(0).Item("Layout"), String)
                End If

                ' The only block with a non-empty default: a NULL colour becomes "#000000" so that
                ' BGColor is not handed an empty string.
                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("PanelA_BGColor")) Then
                    xPanelA_BGColor = "#000000"
                Else
                    xPanelA_BGColor = CType(ds.Tables("daCampaignView").Rows(0).Item("PanelA_BGColor"), String)
                End If

                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("Description")) Then
                    xDescription = ""
                Else
                    xDescription = CType(ds.Tables("daCampaignView").Rows(0).Item("Description"), String)
                End If

                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("Description2")) Then
                    xDescription2 = ""
                Else
                    xDescription2 = CType(ds.Tables("daCampaignView").Rows(0).Item("Description2"), String)
                End If

                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("Description3")) Then
                    xDescription3 = ""
                Else
                    xDescription3 = CType(ds.Tables("daCampaignView").Rows(0).Item("Description3"), String)
                End If

                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("BusinessName")) Then
                    xBusinessName = ""
                Else
                    xBusinessName = CType(ds.Tables("daCampaignView").Rows(0).Item("BusinessName"), String)
                End If

                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("Add1")) Then
                    xAdd1 = ""
                Else
                    xAdd1 = CType(ds.Tables("daCampaignView").Rows(0).Item("Add1"), String)
                End If

                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("Add2")) Then
                    xAdd2 = ""
                Else
                    xAdd2 = CType(ds.Tables("daCampaignView").Rows(0).Item("Add2"), String)
                End If


                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("City")) Then
                    xCity = ""
                Else
                    xCity = CType(ds.Tables("daCampaignView").Rows(0).Item("City"), String)
                End If

                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("State")) Then
                    xState = ""
                Else
                    xState = CType(ds.Tables("daCampaignView").Rows(0).Item("State"), String)
                End If

                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("Zip")) Then
                    xZip = ""
                Else
                    xZip = CType(ds.Tables("daCampaignView").Rows(0).Item("Zip"), String)
                End If

                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("Phone")) Then
                    xPhone = ""
                Else
                    xPhone = CType(ds.Tables("daCampaignView").Rows(0).Item("Phone"), String)
                End If

                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("Fax")) Then
                    xFax = ""
                Else
                    xFax = CType(ds.Tables("daCampaignView").Rows(0).Item("Fax"), String)
                End If

                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("Email")) Then
                    xEmail = ""
                Else
                    xEmail = CType(ds.Tables("daCampaignView").Rows(0).Item("Email"), String)
                End If

                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("Website")) Then
                    xWebsite = ""
                Else
                    xWebsite = CType(ds.Tables("daCampaignView").Rows(0).Item("Website"), String)
                End If

                ' Logo and Graphic are read as bare names here; the folder prefix is added only
                ' after every column has been read.
                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("Logo")) Then
                    xLogo = ""
                Else
                    xLogo = CType(ds.Tables("daCampaignView").Rows(0).Item("Logo"), String)
                End If

                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("Graphic")) Then
                    xGraphic = ""
                Else
                    xGraphic = CType(ds.Tables("daCampaignView").Rows(0).Item("Graphic"), String)
                End If

                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("PageTitle")) Then
                    xPageTitle = ""
                Else
                    xPageTitle = CType(ds.Tables("daCampaignView").Rows(0).Item("PageTitle"), String)
                End If

                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("Desc1")) Then
                    xDesc1 = ""
                Else
                    xDesc1 = CType(ds.Tables("daCampaignView").Rows(0).Item("Desc1"), String)
                End If

                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("Desc2")) Then
                    xDesc2 = ""
                Else
                    xDesc2 = CType(ds.Tables("daCampaignView").Rows(0).Item("Desc2"), String)
                End If

                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("Desc3")) Then
                    xDesc3 = ""
                Else
                    xDesc3 = CType(ds.Tables("daCampaignView").Rows(0).Item("Desc3"), String)
                End If

                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("Desc4")) Then
                    xDesc4 = ""
                Else
                    xDesc4 = CType(ds.Tables("daCampaignView").Rows(0).Item("Desc4"), String)
                End If

                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("Desc5")) Then
                    xDesc5 = ""
                Else
                    xDesc5 = CType(ds.Tables("daCampaignView").Rows(0).Item("Desc5"), String)
                End If

                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("Desc6")) Then
                    xDesc6 = ""
                Else
                    xDesc6 = CType(ds.Tables("daCampaignView").Rows(0).Item("Desc6"), String)
                End If

                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("Desc7")) Then
                    xDesc7 = ""
                Else
                    xDesc7 = CType(ds.Tables("daCampaignView").Rows(0).Item("Desc7"), String)
                End If

                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("Desc8")) Then
                    xDesc8 = ""
                Else
                    xDesc8 = CType(ds.Tables("daCampaignView").Rows(0).Item("Desc8"), String)
                End If

                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("Desc9")) Then
                    xDesc9 = ""
                Else
                    xDesc9 = CType(ds.Tables("daCampaignView").Rows(0).Item("Desc9"), String)
                End If

                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("Desc10")) Then
                    xDesc10 = ""
                Else
                    xDesc10 = CType(ds.Tables("daCampaignView").Rows(0).Item("Desc10"), String)
                End If

                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("Price1")) Then
                    xPrice1 = ""
                Else
                    xPrice1 = CType(ds.Tables("daCampaignView").Rows(0).Item("Price1"), String)
                End If

                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("Price2")) Then
                    xPrice2 = ""
                Else
                    xPrice2 = CType(ds.Tables("daCampaignView").Rows(0).Item("Price2"), String)
                End If

                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("Price3")) Then
                    xPrice3 = ""
                Else
                    xPrice3 = CType(ds.Tables("daCampaignView").Rows(0).Item("Price3"), String)
                End If

                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("Price4")) Then
                    xPrice4 = ""
                Else
                    xPrice4 = CType(ds.Tables("daCampaignView").Rows(0).Item("Price4"), String)
                End If

                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("Price5")) Then
                    xPrice5 = ""
                Else
                    xPrice5 = CType(ds.Tables("daCampaignView").Rows(0).Item("Price5"), String)
                End If

                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("Price6")) Then
                    xPrice6 = ""
                Else
                    xPrice6 = CType(ds.Tables("daCampaignView").Rows(0).Item("Price6"), String)
                End If

                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("Price7")) Then
                    xPrice7 = ""
                Else
                    xPrice7 = CType(ds.Tables("daCampaignView").Rows(0).Item("Price7"), String)
                End If

                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("Price8")) Then
                    xPrice8 = ""
                Else
                    xPrice8 = CType(ds.Tables("daCampaignView").Rows(0).Item("Price8"), String)
                End If

                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("Price9")) Then
                    xPrice9 = ""
                Else
                    xPrice9 = CType(ds.Tables("daCampaignView").Rows(0).Item("Price9"), String)
                End If

                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("Price10")) Then
                    xPrice10 = ""
                Else
                    xPrice10 = CType(ds.Tables("daCampaignView").Rows(0).Item("Price10"), String)
                End If

                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("Product1")) Then
                    xProduct1 = ""
                Else
                    xProduct1 = CType(ds.Tables("daCampaignView").Rows(0).Item("Product1"), String)
                End If

                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("Product2")) Then
                    xProduct2 = ""
                Else
                    xProduct2 = CType(ds.Tables("daCampaignView").Rows(0).Item("Product2"), String)
                End If

                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("Product3")) Then
                    xProduct3 = ""
                Else
                    xProduct3 = CType(ds.Tables("daCampaignView").Rows(0).Item("Product3"), String)
                End If

                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("Product4")) Then
                    xProduct4 = ""
                Else
                    xProduct4 = CType(ds.Tables("daCampaignView").Rows(0).Item("Product4"), String)
                End If

                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("Product5")) Then
                    xProduct5 = ""
                Else
                    xProduct5 = CType(ds.Tables("daCampaignView").Rows(0).Item("Product5"), String)
                End If

                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("Product6")) Then
                    xProduct6 = ""
                Else
                    xProduct6 = CType(ds.Tables("daCampaignView").Rows(0).Item("Product6"), String)
                End If

                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("Product7")) Then
                    xProduct7 = ""
                Else
                    xProduct7 = CType(ds.Tables("daCampaignView").Rows(0).Item("Product7"), String)
                End If

                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("Product8")) Then
                    xProduct8 = ""
                Else
                    xProduct8 = CType(ds.Tables("daCampaignView").Rows(0).Item("Product8"), String)
                End If

                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("Product9")) Then
                    xProduct9 = ""
                Else
                    xProduct9 = CType(ds.Tables("daCampaignView").Rows(0).Item("Product9"), String)
                End If

                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("Product10")) Then
                    xProduct10 = ""
                Else
                    xProduct10 = CType(ds.Tables("daCampaignView").Rows(0).Item("Product10"), String)
                End If

                ' Image1 to Image10 are read the same way; an empty value still gets the folder
                ' prefix below.
                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("Image1")) Then
                    xImage1 = ""
                Else
                    xImage1 = CType(ds.Tables("daCampaignView").Rows(0).Item("Image1"), String)
                End If

                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("Image2")) Then
                    xImage2 = ""
                Else
                    xImage2 = CType(ds.Tables("daCampaignView").Rows(0).Item("Image2"), String)
                End If

                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("Image3")) Then
                    xImage3 = ""
                Else
                    xImage3 = CType(ds.Tables("daCampaignView").Rows(0).Item("Image3"), String)
                End If

                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("Image4")) Then
                    xImage4 = ""
                Else
                    xImage4 = CType(ds.Tables("daCampaignView").Rows(0).Item("Image4"), String)
                End If

                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("Image5")) Then
                    xImage5 = ""
                Else
                    xImage5 = CType(ds.Tables("daCampaignView").Rows(0).Item("Image5"), String)
                End If

                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("Image6")) Then
                    xImage6 = ""
                Else
                    xImage6 = CType(ds.Tables("daCampaignView").Rows(0).Item("Image6"), String)
                End If

                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("Image7")) Then
                    xImage7 = ""
                Else
                    xImage7 = CType(ds.Tables("daCampaignView").Rows(0).Item("Image7"), String)
                End If

                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("Image8")) Then
                    xImage8 = ""
                Else
                    xImage8 = CType(ds.Tables("daCampaignView").Rows(0).Item("Image8"), String)
                End If

                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("Image9")) Then
                    xImage9 = ""
                Else
                    xImage9 = CType(ds.Tables("daCampaignView").Rows(0).Item("Image9"), String)
                End If

                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("Image10")) Then
                    xImage10 = ""
                Else
                    xImage10 = CType(ds.Tables("daCampaignView").Rows(0).Item("Image10"), String)
                End If
                'Image files are located in folder Images
                xLogo = xMapPath & "\Manager\Images\" & xLogo
                ' The prefix is added whether or not the name is empty. With a startup folder of
                ' C:\App, a Graphic of banner.jpg becomes C:\App\Manager\Images\banner.jpg, while
                ' an empty Graphic becomes just C:\App\Manager\Images\.
                xGraphic = xMapPath & "\Manager\Images\" & xGraphic
                xImage1 = xMapPath & "\Manager\Images\" & xImage1
                xImage2 = xMapPath & "\Manager\Images\" & xImage2
                xImage3 = xMapPath & "\Manager\Images\" & xImage3
                xImage4 = xMapPath & "\Manager\Images\" & xImage4
                xImage5 = xMapPath & "\Manager\Images\" & xImage5
                xImage6 = xMapPath & "\Manager\Images\" & xImage6
                xImage7 = xMapPath & "\Manager\Images\" & xImage7
                xImage8 = xMapPath & "\Manager\Images\" & xImage8
                xImage9 = xMapPath & "\Manager\Images\" & xImage9
                xImage10 = xMapPath & "\Manager\Images\" & xImage10
            End If
        Catch ex As Exception
            ' A read failure is written to the console and to the status log under the tag
            ' CSF_ShowCampaign0, which separates it from playback failures logged as
            ' CSF_ShowCampaign. Execution then falls through to the playback test.
            Console.WriteLine(ex.Message)
            xFunctionName = "CSF_ShowCampaign0"
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

        ' Playback gate: the campaign name must be longer than one character and the media type
        ' must equal "ASP". An AdName of "X" or a MediaType of "SWF" skips this block silently.
        ' And evaluates both sides, which does no harm here because neither side has side effects.
        If Len(xCampaignName) > 1 And xMediaType = "ASP" Then

            Try
                ' The movie is expected under Manager\Flash beside the executable; an empty
                ' AdFileName points at the folder itself.
                Dim xPathAdFileName As String = xMapPath & "\Manager\Flash\" & xAdFileName
                Dim xFileLength As Long

                ' Reading Length makes a missing movie file, or a path that names only the folder,
                ' throw here before the control is touched. The error then goes to the log instead
                ' of reaching the Movie assignment.
                xFileLength = My.Computer.FileSystem.GetFileInfo(xPathAdFileName).Length 'file size

                AxShockwaveFlash1.BGColor = xPanelA_BGColor

                ' Stop halts whatever the control was playing, and then Movie is pointed at the
                ' full file path. The variables below are set only after Movie is assigned, and
                ' Play comes last, once all of them are in place.
                AxShockwaveFlash1.Stop()
                AxShockwaveFlash1.Movie = xPathAdFileName
                ' Each call writes one named movie variable from a field. The names mostly match
                ' the columns, but Address takes Add1, Image takes Graphic and Description1 takes
                ' Description.
                AxShockwaveFlash1.SetVariable("BusinessName", xBusinessName)
                AxShockwaveFlash1.SetVariable("Email", xEmail)
                AxShockwaveFlash1.SetVariable("Logo", xLogo)
                AxShockwaveFlash1.SetVariable("Address", xAdd1)
                AxShockwaveFlash1.SetVariable("Image", xGraphic)
                AxShockwaveFlash1.SetVariable("City", xCity)
                AxShockwaveFlash1.SetVariable("State", xState)
                AxShockwaveFlash1.SetVariable("Zip", xZip)
                AxShockwaveFlash1.SetVariable("Phone", xPhone)
                AxShockwaveFlash1.SetVariable("Website", xWebsite)
                AxShockwaveFlash1.SetVariable("Description1", xDescription)
                AxShockwaveFlash1.SetVariable("Description2", xDescription2)
                AxShockwaveFlash1.SetVariable("Description3", xDescription3)
                AxShockwaveFlash1.SetVariable("PageTitle", xPageTitle)

                ' Desc, Price, Product and Image variables 1 to 10 are passed in numbered order,
                ' one call per slot; the image values are full paths, not bare names.
                AxShockwaveFlash1.SetVariable("Desc1", xDesc1)

                AxShockwaveFlash1.SetVariable("Desc2", xDesc2)
                AxShockwaveFlash1.SetVariable("Desc3", xDesc3)
                AxShockwaveFlash1.SetVariable("Desc4", xDesc4)
                AxShockwaveFlash1.SetVariable("Desc5", xDesc5)
                AxShockwaveFlash1.SetVariable("Desc6", xDesc6)
                AxShockwaveFlash1.SetVariable("Desc7", xDesc7)
                AxShockwaveFlash1.SetVariable("Desc8", xDesc8)
                AxShockwaveFlash1.SetVariable("Desc9", xDesc9)
                AxShockwaveFlash1.SetVariable("Desc10", xDesc10)

                AxShockwaveFlash1.SetVariable("Price1", xPrice1)
                AxShockwaveFlash1.SetVariable("Price2", xPrice2)
                AxShockwaveFlash1.SetVariable("Price3", xPrice3)
                AxShockwaveFlash1.SetVariable("Price4", xPrice4)
                AxShockwaveFlash1.SetVariable("Price5", xPrice5)
                AxShockwaveFlash1.SetVariable("Price6", xPrice6)
                AxShockwaveFlash1.SetVariable("Price7", xPrice7)
                AxShockwaveFlash1.SetVariable("Price8", xPrice8)
                AxShockwaveFlash1.SetVariable("Price9", xPrice9)
                AxShockwaveFlash1.SetVariable("Price10", xPrice10)

                AxShockwaveFlash1.SetVariable("Product1", xProduct1)
                AxShockwaveFlash1.SetVariable("Product2", xProduct2)
                AxShockwaveFlash1.SetVariable("Product3", xProduct3)
                AxShockwaveFlash1.SetVariable("Product4", xProduct4)
                AxShockwaveFlash1.SetVariable("Product5", xProduct5)
                AxShockwaveFlash1.SetVariable("Product6", xProduct6)
                AxShockwaveFlash1.SetVariable("Product7", xProduct7)
                AxShockwaveFlash1.SetVariable("Product8", xProduct8)
                AxShockwaveFlash1.SetVariable("Product9", xProduct9)
                AxShockwaveFlash1.SetVariable("Product10", xProduct10)

                AxShockwaveFlash1.SetVariable("Image1", xImage1)
                AxShockwaveFlash1.SetVariable("Image2", xImage2)
                AxShockwaveFlash1.SetVariable("Image3", xImage3)
                AxShockwaveFlash1.SetVariable("Image4", xImage4)
                AxShockwaveFlash1.SetVariable("Image5", xImage5)
                AxShockwaveFlash1.SetVariable("Image6", xImage6)
                AxShockwaveFlash1.SetVariable("Image7", xImage7)
                AxShockwaveFlash1.SetVariable("Image8", xImage8)
                AxShockwaveFlash1.SetVariable("Image9", xImage9)
                AxShockwaveFlash1.SetVariable("Image10", xImage10)

                ' Playback starts only after every SetVariable call has succeeded; an exception
                ' from any earlier call skips Play.
                AxShockwaveFlash1.Play()
            Catch ex As Exception
                ' Playback failures, including a missing movie file, are logged under
                ' CSF_ShowCampaign and leave the form open, with the control in whatever state the
                ' failed call left it.
                Console.WriteLine(ex.Message)
                xFunctionName = "CSF_ShowCampaign"
                xValue = "Error: " & ex.Message
                Main.UpdateStatusLog(xFunctionName, xValue)
            End Try
        End If 'campaign name > 1

    End Sub 'ShowFlash
End Class
