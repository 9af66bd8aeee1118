' Loads one campaign record, for the campaign ID shown on the PlaylistSetup form, and plays its
' Flash movie in an embedded Shockwave Flash control. On load, the ID is parsed from a label.
' ShowFlash then queries the Campaign table through a parameterized adapter and copies each column
' it needs into a form-level string field, turning database nulls into empty strings. Logo,
' graphic and image fields are then rewritten as paths under the application's Manager\Images
' folder. The movie is loaded, fed those fields through SetVariable and started only when the
' copied name has more than one character and the media type equals "ASP". Failures in either
' stage are written to the console and to Main.UpdateStatusLog.
Imports System.Data.SqlClient

''' <summary>
''' The form's fields act as a staging area. The first half of ShowFlash fills them from the
''' database row, and the second half reads them back when pushing values into AxShockwaveFlash1, so
''' both halves depend on the same instance state.
''' </summary>
Public Class PlaylistShowFlash
    Dim xCampaignID As Integer
    ''' <summary>
    ''' xFunctionName and xValue are the two arguments handed to Main.UpdateStatusLog in the catch
    ''' blocks; the function tag records which stage of ShowFlash failed.
    ''' </summary>
    Dim xFunctionName As String
    Dim xValue As String
    ''' <summary>
    ''' Base folder for the Manager\Images paths built for the logo, graphic and image fields, and
    ''' for the Manager\Flash path of the movie file. For example, a StartupPath of C:\App gives
    ''' C:\App\Manager\Images\ and C:\App\Manager\Flash\.
    ''' </summary>
    Dim xMapPath As String = Application.StartupPath

    Dim xAdvertiserTitle As String = ""
    ''' <summary>
    ''' Bare movie file name from the row; ShowFlash appends it to the Manager\Flash folder to build
    ''' the value assigned to the Movie property.
    ''' </summary>
    Dim xAdFileName As String = ""
    Dim xAdFileName2 As String = ""
    ''' <summary>
    ''' Filled from the AdName column, just like xAdName, and used as the gate in ShowFlash: the
    ''' movie is shown only when this holds two or more characters.
    ''' </summary>
    Dim xCampaignName As String = ""
    Dim xAdName As String = ""
    ''' <summary>
    ''' Compared with = against "ASP" after the data stage to decide whether the Flash movie is
    ''' loaded at all.
    ''' </summary>
    Dim xMediaType As String = ""
    Dim xTemplate As String = ""
    Dim xLayout As String = ""
    ''' <summary>
    ''' Starts as an empty string, but becomes "#000000" when the row's PanelA_BGColor column is
    ''' null, so any found row supplies a non-empty background colour to the Flash control.
    ''' </summary>
    Dim xPanelA_BGColor As String = ""
    Dim xPanelB_BGColor As String = ""

    ''' <summary>
    ''' Each of these fields starts empty and is overwritten only when the query returns a row; a
    ''' null column also leaves it as an empty string, so SetVariable always receives a string.
    ''' </summary>
    Dim xDescription As String = ""
    Dim xDescription2 As String = ""
    Dim xDescription3 As String = ""
    Dim xBusinessName As String = ""
    Dim xAdd1 As String = ""
    Dim xAdd2 As String = ""
    Dim xCity As String = ""
    Dim xState As String = ""
    Dim xZip As String = ""
    Dim xPhone As String = ""
    Dim xFax As String = ""
    Dim xEmail As String = ""
    Dim xWebsite As String = ""
    ''' <summary>
    ''' xLogo and xGraphic first hold file names from the row and are later rewritten in place as
    ''' full paths under Manager\Images; xGraphic is what the movie receives as its "Image"
    ''' variable.
    ''' </summary>
    Dim xLogo As String = ""
    Dim xGraphic As String = ""
    Dim xPageTitle As String = ""
    Dim xDesc1 As String = ""
    Dim xDesc2 As String = ""
    Dim xDesc3 As String = ""
    Dim xDesc4 As String = ""
    Dim xDesc5 As String = ""
    Dim xDesc6 As String = ""
    Dim xDesc7 As String = ""
    Dim xDesc8 As String = ""
    Dim xDesc9 As String = ""
    Dim xDesc10 As String = ""
    Dim xPrice1 As String = ""
    Dim xPrice2 As String = ""
    Dim xPrice3 As String = ""
    Dim xPrice4 As String = ""
    Dim xPrice5 As String = ""
    Dim xPrice6 As String = ""
    Dim xPrice7 As String = ""
    Dim xPrice8 As String = ""
    Dim xPrice9 As String = ""
    Dim xPrice10 As String = ""
    Dim xProduct1 As String = ""
    Dim xProduct2 As String = ""
    Dim xProduct3 As String = ""
    Dim xProduct4 As String = ""
    Dim xProduct5 As String = ""
    Dim xProduct6 As String = ""
    Dim xProduct7 As String = ""
    Dim xProduct8 As String = ""
    Dim xProduct9 As String = ""
    Dim xProduct10 As String = ""
    ''' <summary>
    ''' Like xLogo, each xImageN holds a bare file name until ShowFlash prefixes it with the
    ''' Manager\Images folder.
    ''' </summary>
    Dim xImage1 As String = ""
    Dim xImage2 As String = ""
    Dim xImage3 As String = ""
    Dim xImage4 As String = ""
    Dim xImage5 As String = ""
    Dim xImage6 As String = ""
    Dim xImage7 As String = ""
    Dim xImage8 As String = ""
    Dim xImage9 As String = ""
    Dim xImage10 As String = ""

    ''' <summary>
    ''' Sets the dialog result to Cancel, makes the PlaylistSetup form visible again and closes this
    ''' form, so a caller using ShowDialog sees Cancel.
    ''' </summary>
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        ' PlaylistSetup here is the form's default instance, the same one whose label supplied the
        ' campaign ID in the Load handler.
        PlaylistSetup.Visible = True
        Me.Close()
    End Sub

    Private Sub PlaylistShowFlash_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The label text must be an integer string. CInt throws on anything else, and that
        ' exception is raised before ShowFlash and outside its try blocks.
        xCampaignID = CInt(PlaylistSetup.lblPlaylistCampaignID.Text.ToString())
        ' ShowFlash runs synchronously inside Load, so the query and the movie setup finish before
        ' the form is first displayed.
        ShowFlash()
    End Sub

    ''' <summary>
    ''' Works in two independent stages, each in its own try block: first the campaign row is read
    ''' into fields, then the movie is loaded. A failure in the first stage is logged but does not
    ''' stop the second, which runs with whatever values the fields held when the exception
    ''' occurred.
    ''' </summary>
    Private Sub ShowFlash()
        ' Show the ad from the Manager - for layout referencing only

        Try
            Dim myCon As SqlClient.SqlConnection
            ' The connection string comes from application settings. The connection is not opened
            ' here because SqlDataAdapter.Fill opens a closed connection itself and closes it
            ' again when done.
            Dim myConString As String = My.Settings.ixsaVexConnectionString
            myCon = New SqlClient.SqlConnection(myConString)

            'Select records
            Dim mySelectQuery As String = "SELECT * FROM Campaign " & _
                "WHERE CampaignID = @CampaignID"
            ' SELECT * returns every Campaign column. The code below reads columns by name, so
            ' column order does not matter, but each name it reads must exist in the result.
            Dim myDataAdapter As New SqlClient.SqlDataAdapter(mySelectQuery, myCon)
            ' The ID travels as a parameter rather than being concatenated into the SQL text.
            myDataAdapter.SelectCommand.Parameters.AddWithValue("@CampaignID", xCampaignID)
            Dim myDataSet As New DataSet()

            ' Fill creates a table named "daCampaignView" in the data set; every later read
            ' addresses it by that name, so the two names must stay in step.
            myDataAdapter.Fill(myDataSet, "daCampaignView")
            ' myCount serves only to check whether at least one row came back.
            Dim myCount As Integer = myDataSet.Tables("daCampaignView").Rows.Count()

            ' If no row matches, nothing below runs and the fields keep their empty defaults; the
            ' gate after the try then skips the movie because xCampaignName is empty. Only Rows(0)
            ' is read, so if several rows share the ID, the first one is used.
            If myCount > 0 Then
                ' Every column follows the same pattern: DBNull becomes an empty string, and
                ' anything else is converted to String with CType. Reading a column name that is
                ' not in the result throws, which jumps to the catch and leaves every later field
                ' unread.
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("AdvertiserTitle")) Then
                    xAdvertiserTitle = ""
                Else
                    xAdvertiserTitle = CType(myDataSet.Tables("daCampaignView").Rows(0).Item("AdvertiserTitle"), String)
                End If
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("AdFileName")) Then
                    xAdFileName = ""
                Else
                    xAdFileName = CType(myDataSet.Tables("daCampaignView").Rows(0).Item("AdFileName"), String)
                End If
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("AdFileName2")) Then
                    xAdFileName2 = ""
                Else
                    xAdFileName2 = CType(myDataSet.Tables("daCampaignView").Rows(0).Item("AdFileName2"), String)
                End If
                ' xCampaignName and xAdName are both read from the same AdName column.
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("AdName")) Then
                    xCampaignName = ""
                Else
                    xCampaignName = CType(myDataSet.Tables("daCampaignView").Rows(0).Item("AdName"), String)
                End If
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("AdName")) Then
                    xAdName = ""
                Else
                    xAdName = CType(myDataSet.Tables("daCampaignView").Rows(0).Item("AdName"), String)
                End If
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("MediaType")) Then
                    xMediaType = ""
                Else
                    xMediaType = CType(myDataSet.Tables("daCampaignView").Rows(0).Item("MediaType"), String)
                End If
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("Template")) Then
                    xTemplate = ""
                Else
                    xTemplate = CType(myDataSet.Tables("daCampaignView").Rows(0).Item("Template"), String)
                End If
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("Layout")) Then
                    xLayout = ""
                Else
                    xLayout = CType(myDataSet.Tables("daCampaignView").Rows(0).Item("Layout"), String)
                End If
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("PanelA_BGColor")) Then
                    ' This is the only null fallback that is not an empty string: a null panel
                    ' colour becomes "#000000".
                    xPanelA_BGColor = "#000000"
                Else
                    xPanelA_BGColor = CType(myDataSet.Tables("daCampaignView").Rows(0).Item("PanelA_BGColor"), String)
                End If

                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("Description")) Then
                    xDescription = ""
                Else
                    xDescription = CType(myDataSet.Tables("daCampaignView").Rows(0).Item("Description"), String)
                End If
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("Description2")) Then
                    xDescription2 = ""
                Else
                    xDescription2 = CType(myDataSet.Tables("daCampaignView").Rows(0).Item("Description2"), String)
                End If
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("Description3")) Then
                    xDescription3 = ""
                Else
                    xDescription3 = CType(myDataSet.Tables("daCampaignView").Rows(0).Item("Description3"), String)
                End If
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("BusinessName")) Then
                    xBusinessName = ""
                Else
                    xBusinessName = CType(myDataSet.Tables("daCampaignView").Rows(0).Item("BusinessName"), String)
                End If
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("Add1")) Then
                    xAdd1 = ""
                Else
                    xAdd1 = CType(myDataSet.Tables("daCampaignView").Rows(0).Item("Add1"), String)
                End If
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("Add2")) Then
                    xAdd2 = ""
                Else
                    xAdd2 = CType(myDataSet.Tables("daCampaignView").Rows(0).Item("Add2"), String)
                End If
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("City")) Then
                    xCity = ""
                Else
                    xCity = CType(myDataSet.Tables("daCampaignView").Rows(0).Item("City"), String)
                End If
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("State")) Then
                    xState = ""
                Else
                    xState = CType(myDataSet.Tables("daCampaignView").Rows(0).Item("State"), String)
                End If
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("Zip")) Then
                    xZip = ""
                Else
                    xZip = CType(myDataSet.Tables("daCampaignView").Rows(0).Item("Zip"), String)
                End If
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("Phone")) Then
                    xPhone = ""
                Else
                    xPhone = CType(myDataSet.Tables("daCampaignView").Rows(0).Item("Phone"), String)
                End If
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("Fax")) Then
                    xFax = ""
                Else
                    xFax = CType(myDataSet.Tables("daCampaignView").Rows(0).Item("Fax"), String)
                End If
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("Email")) Then
                    xEmail = ""
                Else
                    xEmail = CType(myDataSet.Tables("daCampaignView").Rows(0).Item("Email"), String)
                End If
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("Website")) Then
                    xWebsite = ""
                Else
                    xWebsite = CType(myDataSet.Tables("daCampaignView").Rows(0).Item("Website"), String)
                End If
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("Logo")) Then
                    xLogo = ""
                Else
                    xLogo = CType(myDataSet.Tables("daCampaignView").Rows(0).Item("Logo"), String)
                End If
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("Graphic")) Then
                    xGraphic = ""
                Else
                    xGraphic = CType(myDataSet.Tables("daCampaignView").Rows(0).Item("Graphic"), String)
                End If
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("PageTitle")) Then
                    xPageTitle = ""
                Else
                    xPageTitle = CType(myDataSet.Tables("daCampaignView").Rows(0).Item("PageTitle"), String)
                End If
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("Desc1")) Then
                    xDesc1 = ""
                Else
                    xDesc1 = CType(myDataSet.Tables("daCampaignView").Rows(0).Item("Desc1"), String)
                End If
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("Desc2")) Then
                    xDesc2 = ""
                Else
                    xDesc2 = CType(myDataSet.Tables("daCampaignView").Rows(0).Item("Desc2"), String)
                End If
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("Desc3")) Then
                    xDesc3 = ""
                Else
                    xDesc3 = CType(myDataSet.Tables("daCampaignView").Rows(0).Item("Desc3"), String)
                End If
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("Desc4")) Then
                    xDesc4 = ""
                Else
                    xDesc4 = CType(myDataSet.Tables("daCampaignView").Rows(0).Item("Desc4"), String)
                End If
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("Desc5")) Then
                    xDesc5 = ""
                Else
                    xDesc5 = CType(myDataSet.Tables("daCampaignView").Rows(0).Item("Desc5"), String)
                End If
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("Desc6")) Then
                    xDesc6 = ""
                Else
                    xDesc6 = CType(myDataSet.Tables("daCampaignView").Rows(0).Item("Desc6"), String)
                End If
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("Desc7")) Then
                    xDesc7 = ""
                Else
                    xDesc7 = CType(myDataSet.Tables("daCampaignView").Rows(0).Item("Desc7"), String)
                End If
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("Desc8")) Then
                    xDesc8 = ""
                Else
                    xDesc8 = CType(myDataSet.Tables("daCampaignView").Rows(0).Item("Desc8"), String)
                End If
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("Desc9")) Then
                    xDesc9 = ""
                Else
                    xDesc9 = CType(myDataSet.Tables("daCampaignView").Rows(0).Item("Desc9"), String)
                End If
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("Desc10")) Then
                    xDesc10 = ""
                Else
                    xDesc10 = CType(myDataSet.Tables("daCampaignView").Rows(0).Item("Desc10"), String)
                End If
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("Price1")) Then
                    xPrice1 = ""
                Else
                    xPrice1 = CType(myDataSet.Tables("daCampaignView").Rows(0).Item("Price1"), String)
                End If
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("Price2")) Then
                    xPrice2 = ""
                Else
                    xPrice2 = CType(myDataSet.Tables("daCampaignView").Rows(0).Item("Price2"), String)
                End If
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("Price3")) Then
                    xPrice3 = ""
                Else
                    xPrice3 = CType(myDataSet.Tables("daCampaignView").Rows(0).Item("Price3"), String)
                End If
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("Price4")) Then
                    xPrice4 = ""
                Else
                    xPrice4 = CType(myDataSet.Tables("daCampaignView").Rows(0).Item("Price4"), String)
                End If
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("Price5")) Then
                    xPrice5 = ""
                Else
                    xPrice5 = CType(myDataSet.Tables("daCampaignView").Rows(0).Item("Price5"), String)
                End If
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("Price6")) Then
                    xPrice6 = ""
                Else
                    xPrice6 = CType(myDataSet.Tables("daCampaignView").Rows(0).Item("Price6"), String)
                End If
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("Price7")) Then
                    xPrice7 = ""
                Else
                    xPrice7 = CType(myDataSet.Tables("daCampaignView").Rows(0).Item("Price7"), String)
                End If
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("Price8")) Then
                    xPrice8 = ""
                Else
                    xPrice8 = CType(myDataSet.Tables("daCampaignView").Rows(0).Item("Price8"), String)
                End If
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("Price9")) Then
                    xPrice9 = ""
                Else
                    xPrice9 = CType(myDataSet.Tables("daCampaignView").Rows(0).Item("Price9"), String)
                End If
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("Price10")) Then
                    xPrice10 = ""
                Else
                    xPrice10 = CType(myDataSet.Tables("daCampaignView").Rows(0).Item("Price10"), String)
                End If
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("Product1")) Then
                    xProduct1 = ""
                Else
                    xProduct1 = CType(myDataSet.Tables("daCampaignView").Rows(0).Item("Product1"), String)
                End If
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("Product2")) Then
                    xProduct2 = ""
                Else
                    xProduct2 = CType(myDataSet.Tables("daCampaignView").Rows(0).Item("Product2"), String)
                End If
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("Product3")) Then
                    xProduct3 = ""
                Else
                    xProduct3 = CType(myDataSet.Tables("daCampaignView").Rows(0).Item("Product3"), String)
                End If
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("Product4")) Then
                    xProduct4 = ""
                Else
                    xProduct4 = CType(myDataSet.Tables("daCampaignView").Rows(0).Item("Product4"), String)
                End If
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("Product5")) Then
                    xProduct5 = ""
                Else
                    xProduct5 = CType(myDataSet.Tables("daCampaignView").Rows(0).Item("Product5"), String)
                End If
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("Product6")) Then
                    xProduct6 = ""
                Else
                    xProduct6 = CType(myDataSet.Tables("daCampaignView").Rows(0).Item("Product6"), String)
                End If
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("Product7")) Then
                    xProduct7 = ""
                Else
                    xProduct7 = CType(myDataSet.Tables("daCampaignView").Rows(0).Item("Product7"), String)
                End If
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("Product8")) Then
                    xProduct8 = ""
                Else
                    xProduct8 = CType(myDataSet.Tables("daCampaignView").Rows(0).Item("Product8"), String)
                End If
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("Product9")) Then
                    xProduct9 = ""
                Else
                    xProduct9 = CType(myDataSet.Tables("daCampaignView").Rows(0).Item("Product9"), String)
                End If
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("Product10")) Then
                    xProduct10 = ""
                Else
                    xProduct10 = CType(myDataSet.Tables("daCampaignView").Rows(0).Item("Product10"), String)
                End If
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("Image1")) Then
                    xImage1 = ""
                Else
                    xImage1 = CType(myDataSet.Tables("daCampaignView").Rows(0).Item("Image1"), String)
                End If
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("Image2")) Then
                    xImage2 = ""
                Else
                    xImage2 = CType(myDataSet.Tables("daCampaignView").Rows(0).Item("Image2"), String)
                End If
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("Image3")) Then
                    xImage3 = ""
                Else
                    xImage3 = CType(myDataSet.Tables("daCampaignView").Rows(0).Item("Image3"), String)
                End If
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("Image4")) Then
                    xImage4 = ""
                Else
                    xImage4 = CType(myDataSet.Tables("daCampaignView").Rows(0).Item("Image4"), String)
                End If
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("Image5")) Then
                    xImage5 = ""
                Else
                    xImage5 = CType(myDataSet.Tables("daCampaignView").Rows(0).Item("Image5"), String)
                End If
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("Image6")) Then
                    xImage6 = ""
                Else
                    xImage6 = CType(myDataSet.Tables("daCampaignView").Rows(0).Item("Image6"), String)
                End If
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("Image7")) Then
                    xImage7 = ""
                Else
                    xImage7 = CType(myDataSet.Tables("daCampaignView").Rows(0).Item("Image7"), String)
                End If
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("Image8")) Then
                    xImage8 = ""
                Else
                    xImage8 = CType(myDataSet.Tables("daCampaignView").Rows(0).Item("Image8"), String)
                End If
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("Image9")) Then
                    xImage9 = ""
                Else
                    xImage9 = CType(myDataSet.Tables("daCampaignView").Rows(0).Item("Image9"), String)
                End If
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("Image10")) Then
                    xImage10 = ""
                Else
                    xImage10 = CType(myDataSet.Tables("daCampaignView").Rows(0).Item("Image10"), String)
                End If

                ' The prefix is added even when the name is empty. With StartupPath C:\App, a null
                ' Logo becomes "C:\App\Manager\Images\" and a Logo of "logo.png" becomes
                ' "C:\App\Manager\Images\logo.png".
                xLogo = xMapPath & "\Manager\Images\" & xLogo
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
            ' Logs to the console and to the status log with the tag "PSF_ShowCampaign0", then
            ' falls through to the movie stage instead of returning.
            Console.WriteLine(ex.Message)
            xFunctionName = "PSF_ShowCampaign0"
            xValue = "Error: " & ex.Message
            ' The message reaches the log prefixed with "Error: ", so an exception message "x" is
            ' logged as "Error: x".
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

        ' Two conditions must hold. Len must exceed 1, so a one-character name is treated like an
        ' empty one: "A" fails and "AB" passes. xMediaType must also equal "ASP". VB's And
        ' evaluates both sides, which does no harm here because neither side can throw.
        If Len(xCampaignName) > 1 And xMediaType = "ASP" Then
            Try
                ' The movie file sits under Manager\Flash in the startup folder; an empty
                ' AdFileName leaves xPath as the folder path itself.
                Dim xPath As String = xMapPath & "\Manager\Flash\" & xAdFileName

                ' Order matters: the background colour is set and current playback stopped before
                ' the Movie property is replaced, and Play comes last, so the movie starts only
                ' after every variable has been sent.
                AxShockwaveFlash1.BGColor = xPanelA_BGColor
                ' Halts whatever the control is currently playing before the new Movie path is
                ' assigned.
                AxShockwaveFlash1.Stop()
                ' Assigning Movie loads the file at xPath; every SetVariable call below is made
                ' after this assignment.
                AxShockwaveFlash1.Movie = xPath

                ' These names are what the movie sees, and some differ from the field names:
                ' Address receives xAdd1, Image receives xGraphic, and Description1 receives
                ' xDescription. Every value is a string, with an empty string standing for a null
                ' column.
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
                ' The three description columns go out as Description1 to Description3, so the
                ' column named Description maps to number 1.
                AxShockwaveFlash1.SetVariable("Description1", xDescription)
                AxShockwaveFlash1.SetVariable("Description2", xDescription2)
                AxShockwaveFlash1.SetVariable("Description3", xDescription3)
                AxShockwaveFlash1.SetVariable("PageTitle", xPageTitle)
                ' Desc1 to Desc10, Price1 to Price10 and Product1 to Product10 are passed one to
                ' one, under the same names and numbers as their columns.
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
                ' Image1 to Image10 receive the full Manager\Images paths built in the data stage,
                ' not bare file names.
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
                ' Playback starts only here, once all variables have been pushed.
                AxShockwaveFlash1.Play()

            Catch ex As Exception
                Console.WriteLine(ex.Message)
                ' The tag "PSF_ShowCampaign", without the trailing 0, marks a failure in the Flash
                ' stage and sets it apart from the data-stage log entry.
                xFunctionName = "PSF_ShowCampaign"
                xValue = "Error: " & ex.Message
                Main.UpdateStatusLog(xFunctionName, xValue)
            End Try

        End If

    End Sub

End Class
