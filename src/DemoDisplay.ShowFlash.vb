' Shows a campaign's Flash ad in the embedded Shockwave Flash control. The control is sized first,
' then one Campaign row is read by xCampaignID and each column is copied into a form-level field.
' Image and audio names then get folder paths under xMapPath added, and the movie is loaded, given
' the fields as Flash variables and played. All state passes through fields of the partial
' DemoDisplay class, so xCampaignID, xMapPath, xDisplayFill and the panel sizes must be set before
' ShowFlash runs. Failures are caught at two levels and each level logs through
' Main.UpdateStatusLog under its own tag.
Imports System.Management
Imports System.IO
Imports System.Data
Imports System.Data.SqlClient
Imports WMPLib

Partial Public Class DemoDisplay
	Inherits System.Windows.Forms.Form

#Region "Video"

	''' <summary>
	''' Returns nothing; its results are the updated fields and the state of the control. When no
	''' row matches, no field is touched, and the control keeps whatever movie it already had.
	''' </summary>
	Private Sub ShowFlash()
		'Load Ads
		Try

			' The control is shown before the query runs, so it stays visible even when the lookup
			' fails or finds no campaign.
			AxShockwaveFlash1.Show()

			' With fill on, docking lets the parent size the control. Otherwise it gets a fixed
			' panel size at the top-left corner. For example, W=800 and H=600 give an 800x600
			' control at (0,0).
			If xDisplayFill = True Then
				AxShockwaveFlash1.Dock = DockStyle.Fill
			Else
				AxShockwaveFlash1.Dock = DockStyle.None
				' Docking is reset to None first, because a docked control would ignore the
				' explicit Size and Location.
				AxShockwaveFlash1.Size = New System.Drawing.Size(xDisplayPanelA_W, xDisplayPanelA_H)
				AxShockwaveFlash1.Location = New Point(0, 0)
			End If

			'Get Campaign Information
			Dim xConn As SqlConnection
			Dim xConnStr As String
			' The connection string comes from application settings, so the target database
			' changes without a rebuild.
			xConnStr = My.Settings.ixsaVexConnectionString

			' The connection is never opened here. SqlDataAdapter.Fill opens a closed connection
			' itself and closes it again when it finishes.
			xConn = New SqlConnection(xConnStr)
			Dim xSQL As String
			' The campaign id is bound as a parameter rather than joined into the SQL text, so its
			' value cannot change the statement.
			xSQL = "SELECT * FROM Campaign WHERE CampaignID = @CampaignID"

			Dim xDA As New SqlClient.SqlDataAdapter(xSQL, xConn)
			' CStr turns the id into text before binding, so the parameter's type is inferred as a
			' string, not a number.
			xDA.SelectCommand.Parameters.AddWithValue("@CampaignID", CStr(xCampaignID))
			Dim xDS As New DataSet
			Dim xNumRows As Integer

			' Fill creates the result table under the name "daCampaignView". Every lookup below
			' uses that same literal, so a rename must change all of them.
			xDA.Fill(xDS, "daCampaignView")
			xNumRows = xDS.Tables("daCampaignView").Rows.Count
			' Only row 0 is read, and any further matching rows are ignored. With zero rows the
			' whole branch is skipped and the earlier field values remain.
			If xNumRows > 0 Then
				' Each line follows the same pattern: DBNull becomes an empty string, and
				' otherwise the value is assigned with an implicit conversion. A column name
				' missing from the result makes Item throw. The outer handler then logs it, but
				' fields already assigned keep their new values.
				If IsDBNull(xDS.Tables("daCampaignView").Rows(0).Item("AdvertiserTitle")) = True Then xAdvertiserTitle = "" Else xAdvertiserTitle = xDS.Tables("daCampaignView").Rows(0).Item("AdvertiserTitle")
				If IsDBNull(xDS.Tables("daCampaignView").Rows(0).Item("AdFileName")) = True Then xAdFileName = "" Else xAdFileName = xDS.Tables("daCampaignView").Rows(0).Item("AdFileName")
				If IsDBNull(xDS.Tables("daCampaignView").Rows(0).Item("AdFileName2")) = True Then xAdFileName2 = "" Else xAdFileName2 = xDS.Tables("daCampaignView").Rows(0).Item("AdFileName2")
				' The AdName column feeds two fields, xCampaignName here and xAdName on the next
				' line.
				If IsDBNull(xDS.Tables("daCampaignView").Rows(0).Item("AdName")) = True Then xCampaignName = "" Else xCampaignName = xDS.Tables("daCampaignView").Rows(0).Item("AdName")
				If IsDBNull(xDS.Tables("daCampaignView").Rows(0).Item("AdName")) = True Then xAdName = "" Else xAdName = xDS.Tables("daCampaignView").Rows(0).Item("AdName")
				If IsDBNull(xDS.Tables("daCampaignView").Rows(0).Item("MediaType")) = True Then xMediaType = "" Else xMediaType = xDS.Tables("daCampaignView").Rows(0).Item("MediaType")
				If IsDBNull(xDS.Tables("daCampaignView").Rows(0).Item("Template")) = True Then xTemplate = "" Else xTemplate = xDS.Tables("daCampaignView").Rows(0).Item("Template")
				If IsDBNull(xDS.Tables("daCampaignView").Rows(0).Item("Layout")) = True Then xLayout = "" Else xLayout = xDS.Tables("daCampaignView").Rows(0).Item("Layout")
				' The default here is "#000000" instead of an empty string, because this value is
				' later handed straight to the control's BGColor.
				If IsDBNull(xDS.Tables("daCampaignView").Rows(0).Item("PanelA_BGColor")) = True Then xPanelA_BGColor = "#000000" Else xPanelA_BGColor = xDS.Tables("daCampaignView").Rows(0).Item("PanelA_BGColor")
				If IsDBNull(xDS.Tables("daCampaignView").Rows(0).Item("Description")) = True Then xDescription = "" Else xDescription = xDS.Tables("daCampaignView").Rows(0).Item("Description")
				If IsDBNull(xDS.Tables("daCampaignView").Rows(0).Item("Description2")) = True Then xDescription2 = "" Else xDescription2 = xDS.Tables("daCampaignView").Rows(0).Item("Description2")
				If IsDBNull(xDS.Tables("daCampaignView").Rows(0).Item("Description3")) = True Then xDescription3 = "" Else xDescription3 = xDS.Tables("daCampaignView").Rows(0).Item("Description3")

				' Business contact fields. Only some of them are later sent to the movie.
				If IsDBNull(xDS.Tables("daCampaignView").Rows(0).Item("BusinessName")) = True Then xBusinessName = "" Else xBusinessName = xDS.Tables("daCampaignView").Rows(0).Item("BusinessName")
				If IsDBNull(xDS.Tables("daCampaignView").Rows(0).Item("Add1")) = True Then xAdd1 = "" Else xAdd1 = xDS.Tables("daCampaignView").Rows(0).Item("Add1")
				If IsDBNull(xDS.Tables("daCampaignView").Rows(0).Item("Add2")) = True Then xAdd2 = "" Else xAdd2 = xDS.Tables("daCampaignView").Rows(0).Item("Add2")
				If IsDBNull(xDS.Tables("daCampaignView").Rows(0).Item("City")) = True Then xCity = "" Else xCity = xDS.Tables("daCampaignView").Rows(0).Item("City")
				If IsDBNull(xDS.Tables("daCampaignView").Rows(0).Item("State")) = True Then xState = "" Else xState = xDS.Tables("daCampaignView").Rows(0).Item("State")

				If IsDBNull(xDS.Tables("daCampaignView").Rows(0).Item("Zip")) = True Then xZip = "" Else xZip = xDS.Tables("daCampaignView").Rows(0).Item("Zip")
				If IsDBNull(xDS.Tables("daCampaignView").Rows(0).Item("Phone")) = True Then xPhone = "" Else xPhone = xDS.Tables("daCampaignView").Rows(0).Item("Phone")
				If IsDBNull(xDS.Tables("daCampaignView").Rows(0).Item("Fax")) = True Then xFax = "" Else xFax = xDS.Tables("daCampaignView").Rows(0).Item("Fax")
				If IsDBNull(xDS.Tables("daCampaignView").Rows(0).Item("Email")) = True Then xEmail = "" Else xEmail = xDS.Tables("daCampaignView").Rows(0).Item("Email")
				If IsDBNull(xDS.Tables("daCampaignView").Rows(0).Item("Website")) = True Then xWebsite = "" Else xWebsite = xDS.Tables("daCampaignView").Rows(0).Item("Website")
				If IsDBNull(xDS.Tables("daCampaignView").Rows(0).Item("Logo")) = True Then xLogo = "" Else xLogo = xDS.Tables("daCampaignView").Rows(0).Item("Logo")
				If IsDBNull(xDS.Tables("daCampaignView").Rows(0).Item("Graphic")) = True Then xGraphic = "" Else xGraphic = xDS.Tables("daCampaignView").Rows(0).Item("Graphic")
				If IsDBNull(xDS.Tables("daCampaignView").Rows(0).Item("PageTitle")) = True Then xPageTitle = "" Else xPageTitle = xDS.Tables("daCampaignView").Rows(0).Item("PageTitle")
				' Desc, Price and Product each come as ten numbered columns. The numbers match one
				' to one with the Flash variables of the same name set further down.
				If IsDBNull(xDS.Tables("daCampaignView").Rows(0).Item("Desc1")) = True Then xDesc1 = "" Else xDesc1 = xDS.Tables("daCampaignView").Rows(0).Item("Desc1")
				If IsDBNull(xDS.Tables("daCampaignView").Rows(0).Item("Desc2")) = True Then xDesc2 = "" Else xDesc2 = xDS.Tables("daCampaignView").Rows(0).Item("Desc2")
				If IsDBNull(xDS.Tables("daCampaignView").Rows(0).Item("Desc3")) = True Then xDesc3 = "" Else xDesc3 = xDS.Tables("daCampaignView").Rows(0).Item("Desc3")
				If IsDBNull(xDS.Tables("daCampaignView").Rows(0).Item("Desc4")) = True Then xDesc4 = "" Else xDesc4 = xDS.Tables("daCampaignView").Rows(0).Item("Desc4")
				If IsDBNull(xDS.Tables("daCampaignView").Rows(0).Item("Desc5")) = True Then xDesc5 = "" Else xDesc5 = xDS.Tables("daCampaignView").Rows(0).Item("Desc5")
				If IsDBNull(xDS.Tables("daCampaignView").Rows(0).Item("Desc6")) = True Then xDesc6 = "" Else xDesc6 = xDS.Tables("daCampaignView").Rows(0).Item("Desc6")
				If IsDBNull(xDS.Tables("daCampaignView").Rows(0).Item("Desc7")) = True Then xDesc7 = "" Else xDesc7 = xDS.Tables("daCampaignView").Rows(0).Item("Desc7")
				If IsDBNull(xDS.Tables("daCampaignView").Rows(0).Item("Desc8")) = True Then xDesc8 = "" Else xDesc8 = xDS.Tables("daCampaignView").Rows(0).Item("Desc8")
				If IsDBNull(xDS.Tables("daCampaignView").Rows(0).Item("Desc9")) = True Then xDesc9 = "" Else xDesc9 = xDS.Tables("daCampaignView").Rows(0).Item("Desc9")

				If IsDBNull(xDS.Tables("daCampaignView").Rows(0).Item("Desc10")) = True Then xDesc10 = "" Else xDesc10 = xDS.Tables("daCampaignView").Rows(0).Item("Desc10")
				If IsDBNull(xDS.Tables("daCampaignView").Rows(0).Item("Price1")) = True Then xPrice1 = "" Else xPrice1 = xDS.Tables("daCampaignView").Rows(0).Item("Price1")
				If IsDBNull(xDS.Tables("daCampaignView").Rows(0).Item("Price2")) = True Then xPrice2 = "" Else xPrice2 = xDS.Tables("daCampaignView").Rows(0).Item("Price2")
				If IsDBNull(xDS.Tables("daCampaignView").Rows(0).Item("Price3")) = True Then xPrice3 = "" Else xPrice3 = xDS.Tables("daCampaignView").Rows(0).Item("Price3")
				If IsDBNull(xDS.Tables("daCampaignView").Rows(0).Item("Price4")) = True Then xPrice4 = "" Else xPrice4 = xDS.Tables("daCampaignView").Rows(0).Item("Price4")
				If IsDBNull(xDS.Tables("daCampaignView").Rows(0).Item("Price5")) = True Then xPrice5 = "" Else xPrice5 = xDS.Tables("daCampaignView").Rows(0).Item("Price5")
				If IsDBNull(xDS.Tables("daCampaignView").Rows(0).Item("Price6")) = True Then xPrice6 = "" Else xPrice6 = xDS.Tables("daCampaignView").Rows(0).Item("Price6")
				If IsDBNull(xDS.Tables("daCampaignView").Rows(0).Item("Price7")) = True Then xPrice7 = "" Else xPrice7 = xDS.Tables("daCampaignView").Rows(0).Item("Price7")
				If IsDBNull(xDS.Tables("daCampaignView").Rows(0).Item("Price8")) = True Then xPrice8 = "" Else xPrice8 = xDS.Tables("daCampaignView").Rows(0).Item("Price8")
				If IsDBNull(xDS.Tables("daCampaignView").Rows(0).Item("Price9")) = True Then xPrice9 = "" Else xPrice9 = xDS.Tables("daCampaignView").Rows(0).Item("Price9")
				If IsDBNull(xDS.Tables("daCampaignView").Rows(0).Item("Price10")) = True Then xPrice10 = "" Else xPrice10 = xDS.Tables("daCampaignView").Rows(0).Item("Price10")
				If IsDBNull(xDS.Tables("daCampaignView").Rows(0).Item("Product1")) = True Then xProduct1 = "" Else xProduct1 = xDS.Tables("daCampaignView").Rows(0).Item("Product1")
				If IsDBNull(xDS.Tables("daCampaignView").Rows(0).Item("Product2")) = True Then xProduct2 = "" Else xProduct2 = xDS.Tables("daCampaignView").Rows(0).Item("Product2")
				If IsDBNull(xDS.Tables("daCampaignView").Rows(0).Item("Product3")) = True Then xProduct3 = "" Else xProduct3 = xDS.Tables("daCampaignView").Rows(0).Item("Product3")
				If IsDBNull(xDS.Tables("daCampaignView").Rows(0).Item("Product4")) = True Then xProduct4 = "" Else xProduct4 = xDS.Tables("daCampaignView").Rows(0).Item("Product4")
				If IsDBNull(xDS.Tables("daCampaignView").Rows(0).Item("Product5")) = True Then xProduct5 = "" Else xProduct5 = xDS.Tables("daCampaignView").Rows(0).Item("Product5")
				If IsDBNull(xDS.Tables("daCampaignView").Rows(0).Item("Product6")) = True Then xProduct6 = "" Else xProduct6 = xDS.Tables("daCampaignView").Rows(0).Item("Product6")
				If IsDBNull(xDS.Tables("daCampaignView").Rows(0).Item("Product7")) = True Then xProduct7 = "" Else xProduct7 = xDS.Tables("daCampaignView").Rows(0).Item("Product7")
				If IsDBNull(xDS.Tables("daCampaignView").Rows(0).Item("Product8")) = True Then xProduct8 = "" Else xProduct8 = xDS.Tables("daCampaignView").Rows(0).Item("Product8")
				If IsDBNull(xDS.Tables("daCampaignView").Rows(0).Item("Product9")) = True Then xProduct9 = "" Else xProduct9 = xDS.Tables("daCampaignView").Rows(0).Item("Product9")
				If IsDBNull(xDS.Tables("daCampaignView").Rows(0).Item("Product10")) = True Then xProduct10 = "" Else xProduct10 = xDS.Tables("daCampaignView").Rows(0).Item("Product10")
				' Image1 to Image10 and Audio1 hold bare file names here. The block below turns
				' them into full paths.
				If IsDBNull(xDS.Tables("daCampaignView").Rows(0).Item("Image1")) = True Then xImage1 = "" Else xImage1 = xDS.Tables("daCampaignView").Rows(0).Item("Image1")
				If IsDBNull(xDS.Tables("daCampaignView").Rows(0).Item("Image2")) = True Then xImage2 = "" Else xImage2 = xDS.Tables("daCampaignView").Rows(0).Item("Image2")
				If IsDBNull(xDS.Tables("daCampaignView").Rows(0).Item("Image3")) = True Then xImage3 = "" Else xImage3 = xDS.Tables("daCampaignView").Rows(0).Item("Image3")
				If IsDBNull(xDS.Tables("daCampaignView").Rows(0).Item("Image4")) = True Then xImage4 = "" Else xImage4 = xDS.Tables("daCampaignView").Rows(0).Item("Image4")
				If IsDBNull(xDS.Tables("daCampaignView").Rows(0).Item("Image5")) = True Then xImage5 = "" Else xImage5 = xDS.Tables("daCampaignView").Rows(0).Item("Image5")

				If IsDBNull(xDS.Tables("daCampaignView").Rows(0).Item("Image6")) = True Then xImage6 = "" Else xImage6 = xDS.Tables("daCampaignView").Rows(0).Item("Image6")
				If IsDBNull(xDS.Tables("daCampaignView").Rows(0).Item("Image7")) = True Then xImage7 = "" Else xImage7 = xDS.Tables("daCampaignView").Rows(0).Item("Image7")
				If IsDBNull(xDS.Tables("daCampaignView").Rows(0).Item("Image8")) = True Then xImage8 = "" Else xImage8 = xDS.Tables("daCampaignView").Rows(0).Item("Image8")
				If IsDBNull(xDS.Tables("daCampaignView").Rows(0).Item("Image9")) = True Then xImage9 = "" Else xImage9 = xDS.Tables("daCampaignView").Rows(0).Item("Image9")
				If IsDBNull(xDS.Tables("daCampaignView").Rows(0).Item("Image10")) = True Then xImage10 = "" Else xImage10 = xDS.Tables("daCampaignView").Rows(0).Item("Image10")
				If IsDBNull(xDS.Tables("daCampaignView").Rows(0).Item("Audio1")) = True Then xAudio1 = "" Else xAudio1 = xDS.Tables("daCampaignView").Rows(0).Item("Audio1")

				'Update Managing Images
				xLogo = xMapPath & "\Manager\Images\" & xLogo
				' The folder prefix is added with no check, so an empty name becomes the folder
				' path itself. For example, xMapPath "C:\App" with an empty xImage3 gives
				' "C:\App\Manager\Images\". Prefixing happens only right after fresh assignment in
				' this branch, so repeated calls do not stack prefixes.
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
				' Audio gets a path only when the name is longer than three characters. For
				' example, "a.mp3" (length 5) becomes "...\Manager\Audio\a.mp3", while an empty
				' value (length 0) stays empty, so the movie receives an empty Audio1.
				If Len(xAudio1) > 3 Then xAudio1 = xMapPath & "\Manager\Audio\" & xAudio1

				' The inner Try separates playback failures from data failures. Errors here are
				' logged as Demo_Template_1, and the outer handler uses Demo_Template_2.
				Try
					Dim file As String
					' The movie path is built without checking the name. An empty AdFileName
					' points the control at the Flash folder itself.
					file = xMapPath & "\Manager\Flash\" & xAdFileName
					' BGColor takes a "#RRGGBB" text value, which is why the null default above is
					' a color string.
					AxShockwaveFlash1.BGColor = xPanelA_BGColor
					' The running movie is stopped before Movie is replaced.
					AxShockwaveFlash1.Stop()
					' The variables below are set after Movie is assigned, so they target the
					' newly loaded movie. Setting them before this line would aim them at the
					' previous one.
					AxShockwaveFlash1.Movie = file


					' Some Flash variable names differ from the column names: Add1 goes out as
					' "Address", Graphic as "Image" and Description as "Description1". The movie's
					' names must be kept if columns are renamed.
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
					' The three Description fields go out as Description1 to Description3,
					' separate from the Desc1 to Desc10 set below.
					AxShockwaveFlash1.SetVariable("Description1", xDescription)
					AxShockwaveFlash1.SetVariable("Description2", xDescription2)
					AxShockwaveFlash1.SetVariable("Description3", xDescription3)
					AxShockwaveFlash1.SetVariable("PageTitle", xPageTitle)

					' Desc1 to Desc10 are passed as is, with empty strings standing in for null
					' columns.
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

					' Prices are sent as the text read from the database, with no formatting
					' applied.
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

					' Product1 to Product10 match Price1 to Price10 by number.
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


					' These are the full paths built above, not the bare names stored in the
					' database.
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

					' Audio1 is empty when no usable audio name was stored, otherwise a full path
					' under Manager\Audio.
					AxShockwaveFlash1.SetVariable("Audio1", xAudio1)


					' Play comes last, so the movie starts only after every variable has been set.
					AxShockwaveFlash1.Play()
				Catch ex As Exception
					' The message goes to the console and also to the status log below.
					Console.WriteLine(ex.Message)
					' xFunctionName and xValue are form-level fields filled just before the log
					' call. The tag marks a failure while loading or feeding the movie.
					xFunctionName = "Demo_Template_1"
					xValue = "Error: " & ex.Message
					' Control of the method ends here after logging. The control may be left
					' stopped or partly loaded.
					Main.UpdateStatusLog(xFunctionName, xValue)
				End Try
			End If
		Catch ex As Exception
			' The outer handler covers sizing, the connection, the query and the column reads.
			Console.WriteLine(ex.Message)
			' This tag marks failures before the movie was touched, such as a bad connection
			' string, a query error or a missing column.
			xFunctionName = "Demo_Template_2"
			xValue = "Error: " & ex.Message
			' Nothing is rethrown, so callers cannot tell whether the ad was shown except through
			' this log.
			Main.UpdateStatusLog(xFunctionName, xValue)
		End Try
	End Sub

#End Region
End Class
