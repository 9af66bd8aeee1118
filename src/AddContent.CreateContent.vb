' Inserts one new row into the Campaign table from values the form has already gathered into class
' fields. AddContent switches the thread culture to en-US and reads the highest CampaignID to
' derive the next one. If a layout has been chosen, it builds a parameterized INSERT with one @p
' placeholder per value, runs it, and logs the outcome through Main.UpdateStatusLog. It reads the
' x-prefixed fields set elsewhere in the class and writes xContentCreated, xFunctionName and
' xValue. The original culture is put back on the early return, on a failed ID lookup and at the
' end of the method.
Imports System.Drawing.Color
Imports System.ComponentModel
Imports System.Threading
Imports System.Globalization
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.Management

Partial Public Class AddContent
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Called by Finish once the title and layout are set: runs the insert below.
    ''' </summary>
    Private Sub CreateContent()
        Me.AddContent()
    End Sub

    ''' <summary>
    ''' Results reach the caller only through xContentCreated and the status log, because insert
    ''' errors are caught and logged here rather than rethrown.
    ''' </summary>
    Private Sub AddContent()

        ' curCulture holds the culture to put back later. Any new exit path from this method must
        ' restore it the same way the existing ones do.
        If Not curCulture.ToString = "en-US" Then
            'convert date string into expected format for SQL string (mm/dd/yyyy)
            Thread.CurrentThread.CurrentCulture = New CultureInfo("en-US")
        End If

        Dim objConnection As SqlClient.SqlConnection
        Dim strConnection As String

        Dim daCampaignID As SqlClient.SqlDataAdapter
        Dim dsCampaignID As DataSet
        Dim strSQLCampaignID As String

        Dim intCampaignID As Integer
        Dim intCountCampaignID As Integer

        Dim strStatus As String = "Active"
        Dim strMediaLocation As String
        Dim strName As String
        Dim arrCurrentDateTime As Date
        Dim intTemplateWidth As Integer
        Dim intTemplateHeight As Integer
        Dim bolMonday As Boolean
        Dim bolTuesday As Boolean
        Dim bolWednesday As Boolean
        Dim bolThursday As Boolean
        Dim bolFriday As Boolean
        Dim bolSaturday As Boolean
        Dim bolSunday As Boolean

        ' FormatDateTime returns a string that is parsed back into a Date. This drops the time of
        ' day, so the value is midnight today, and CStr later writes it in en-US m/d/yyyy form.
        arrCurrentDateTime = FormatDateTime(Now(), DateFormat.ShortDate)  'convert date into proper format
        strMediaLocation = "Local"
        strName = tbTitle.Text.ToString  'typed Name of ad

        intTemplateWidth = xTemplateWidth
        intTemplateHeight = xTemplateHeight

        ' All seven weekday flags are fixed to True here. CStr turns each one into the text "True"
        ' in the value list.
        bolMonday = True
        bolTuesday = True
        bolWednesday = True
        bolThursday = True
        bolFriday = True
        bolSaturday = True
        bolSunday = True


        'get campaign id number
        strConnection = My.Settings.ixsaVexConnectionString
        objConnection = New SqlClient.SqlConnection(strConnection)
        ' Ordering descending and taking TOP 1 returns the largest existing CampaignID, or no row
        ' when the table is empty.
        strSQLCampaignID = "SELECT TOP 1 CampaignID FROM Campaign ORDER BY CampaignID DESC"
        daCampaignID = New SqlClient.SqlDataAdapter(strSQLCampaignID, objConnection)  'contains CampaignID list
        dsCampaignID = New DataSet
        Try
            ' Fill opens and closes the connection itself. On failure the culture is restored
            ' before the exception is rethrown, so the caller's thread is not left in en-US.
            daCampaignID.Fill(dsCampaignID, "daCampaignID")
        Catch
            If Not curCulture.ToString = "en-US" Then
                Thread.CurrentThread.CurrentCulture = curCulture
            End If
            Throw
        End Try
        ' The count is 0 for an empty table and 1 otherwise.
        intCountCampaignID = dsCampaignID.Tables("daCampaignID").Rows.Count  'get number rows of returned data

        'get latest campaign id and increase by 1
        If intCountCampaignID > 0 Then  'if records exist, add to last record
            ' A NULL ID is handled the same way as an empty table: both fall back to 10000000.
            If IsDBNull(dsCampaignID.Tables("daCampaignID").Rows(0).Item("CampaignID")) = True Then
                intCampaignID = 10000000
            Else
                intCampaignID = dsCampaignID.Tables("daCampaignID").Rows(0).Item("CampaignID")
            End If
        Else  'no records for this event found
            intCampaignID = 10000000
        End If

        'end connection
        dsCampaignID.Clear()
        dsCampaignID.Dispose()
        objConnection.Close()

        ' Because the test is strictly less-than, the 10000000 fallback is still incremented. An
        ' empty table therefore yields 10000001, a stored maximum of 10000005 yields 10000006, and
        ' a stored 42 yields exactly 10000000.
        If intCampaignID < 10000000 Then
            intCampaignID = 10000000
        Else
            intCampaignID = intCampaignID + 1
        End If

        ' These lines only trace the four file name and media type pairs to the console and have
        ' no effect on the insert.
        Console.WriteLine(xAdFileName & " - " & xMediaType)
        Console.WriteLine(xAdFileName2 & " - " & xMediaType2)
        Console.WriteLine(xAdFileName3 & " - " & xMediaType3)
        Console.WriteLine(xAdFileName4 & " - " & xMediaType4)

        ' Len treats Nothing as length 0, so an unset or empty layout stops here. In that case no
        ' row is written and xContentCreated is set to False, even though the ID lookup has
        ' already run.
        If Len(xLayout) < 1 Then
            Console.WriteLine("Content was not created, due to insufficient information.")
            xContentCreated = False
            If Not curCulture.ToString = "en-US" Then
                Thread.CurrentThread.CurrentCulture = curCulture
            End If
            Exit Sub
        End If

        Try
            Dim objConnection1 As SqlClient.SqlConnection
            Dim strConnect1 As String

            strConnect1 = My.Settings.ixsaVexConnectionString
            objConnection1 = New SqlClient.SqlConnection(strConnect1)

            'by default insert all fields 
            Dim strSQL1 As String
            Dim objCommand1 As SqlClient.SqlCommand

            ' Values are matched to columns purely by position. Index i becomes @pi and fills the
            ' i-th column named in strSQL1; for example, strStatus at index 1 fills Status and
            ' strMediaLocation at index 6 fills Advertiser. Numbers, the date and the booleans are
            ' passed as strings, and SQL Server converts them to the column types.
            Dim arrValues() As String = {CStr(intCampaignID), strStatus, xAdType, xAdType2, xAdType3, xAdType4, strMediaLocation, xAdvertiserTitle, xAdFileName, xAdFileName2, xAdFileName3, xAdFileName4, strName, xMediaType, xMediaType2, xMediaType3, xMediaType4, xLayout, xLayoutBGColor, CStr(xLayoutBorderThick), xPanelA_BGColor, xPanelB_BGColor, xPanelC_BGColor, xPanelD_BGColor, CStr(xFileSize), CStr(xFileSize2), CStr(xFileSize3), CStr(xFileSize4), CStr(arrCurrentDateTime), xDescription1, xDescription2, xDescription3, xBusinessName, xAdd1, xAdd2, xCity, xState, xZip, xPhone, xEmail, xWebsite, xLogo, xGraphic, xPageTitle, xDesc1, xDesc2, xDesc3, xDesc4, xDesc5, xDesc6, xDesc7, xDesc8, xDesc9, xDesc10, xPrice1, xPrice2, xPrice3, xPrice4, xPrice5, xPrice6, xPrice7, xPrice8, xPrice9, xPrice10, xProduct1, xProduct2, xProduct3, xProduct4, xProduct5, xProduct6, xProduct7, xProduct8, xProduct9, xProduct10, xImage1, xImage2, xImage3, xImage4, xImage5, xImage6, xImage7, xImage8, xImage9, xImage10, xAudio1, xDescription2_1, xDescription2_2, xDescription2_3, xBusinessName2, xAdd2_1, xAdd2_2, xCity2, xState2, xZip2, xPhone2, xFax2, xEmail2, xWebsite2, xLogo2, xGraphic2, xPageTitle2, xDesc2_1, xDesc2_2, xDesc2_3, xDesc2_4, xDesc2_5, xDesc2_6, xDesc2_7, xDesc2_8, xDesc2_9, xDesc2_10, xPrice2_1, xPrice2_2, xPrice2_3, xPrice2_4, xPrice2_5, xPrice2_6, xPrice2_7, xPrice2_8, xPrice2_9, xPrice2_10, xProduct2_1, xProduct2_2, xProduct2_3, xProduct2_4, xProduct2_5, xProduct2_6, xProduct2_7, xProduct2_8, xProduct2_9, xProduct2_10, xImage2_1, xImage2_2, xImage2_3, xImage2_4, xImage2_5, xImage2_6, xImage2_7, xImage2_8, xImage2_9, xImage2_10, xAudio2, xDescription3_1, xDescription3_2, xDescription3_3, xBusinessName3, xAdd3_1, xAdd3_2, xCity3, xState3, xZip3, xPhone3, xFax3, xEmail3, xWebsite3, xLogo3, xGraphic3, xPageTitle3, xDesc3_1, xDesc3_2, xDesc3_3, xDesc3_4, xDesc3_5, xDesc3_6, xDesc3_7, xDesc3_8, xDesc3_9, xDesc3_10, xPrice3_1, xPrice3_2, xPrice3_3, xPrice3_4, xPrice3_5, xPrice3_6, xPrice3_7, xPrice3_8, xPrice3_9, xPrice3_10, xProduct3_1, xProduct3_2, xProduct3_3, xProduct3_4, xProduct3_5, xProduct3_6, xProduct3_7, xProduct3_8, xProduct3_9, xProduct3_10, xImage3_1, xImage3_2, xImage3_3, xImage3_4, xImage3_5, xImage3_6, xImage3_7, xImage3_8, xImage3_9, xImage3_10, xAudio3, xDescription4_1, xDescription4_2, xDescription4_3, xBusinessName4, xAdd4_1, xAdd4_2, xCity4, xState4, xZip4, xPhone4, xFax4, xEmail4, xWebsite4, xLogo4, xGraphic4, xPageTitle4, xDesc4_1, xDesc4_2, xDesc4_3, xDesc4_4, xDesc4_5, xDesc4_6, xDesc4_7, xDesc4_8, xDesc4_9, xDesc4_10, xPrice4_1, xPrice4_2, xPrice4_3, xPrice4_4, xPrice4_5, xPrice4_6, xPrice4_7, xPrice4_8, xPrice4_9, xPrice4_10, xProduct4_1, xProduct4_2, xProduct4_3, xProduct4_4, xProduct4_5, xProduct4_6, xProduct4_7, xProduct4_8, xProduct4_9, xProduct4_10, xImage4_1, xImage4_2, xImage4_3, xImage4_4, xImage4_5, xImage4_6, xImage4_7, xImage4_8, xImage4_9, xImage4_10, xAudio4, CStr(bolMonday), CStr(bolTuesday), CStr(bolWednesday), CStr(bolThursday), CStr(bolFriday), CStr(bolSaturday), CStr(bolSunday)}

            Dim strValues As String = ""
            ' Builds the comma-separated placeholder list. For three values the result would be
            ' "@p0,@p1,@p2", with no comma before the first entry.
            For intIndex As Integer = 0 To arrValues.Length - 1
                If intIndex > 0 Then strValues = strValues & ","
                strValues = strValues & "@p" & intIndex
            Next

            ' The column list must have exactly as many entries as arrValues, in the same order.
            ' Adding a field means inserting a column name and a value at matching positions.
            strSQL1 = "INSERT INTO Campaign (CampaignID,Status,AdType,AdType2,AdType3,AdType4,Advertiser,AdvertiserTitle,AdFileName,AdFileName2,AdFileName3,AdFileName4,AdName,MediaType,MediaType2,MediaType3,MediaType4,Layout,LayoutBGColor,LayoutBorderThick,PanelA_BGColor,PanelB_BGColor,PanelC_BGColor,PanelD_BGColor,FileSize,FileSize2,FileSize3,FileSize4,TodayDate,Description,Description2,Description3,BusinessName,Add1,Add2,City,State,Zip,Phone,Email,Website,Logo,Graphic,PageTitle,Desc1,Desc2,Desc3,Desc4,Desc5,Desc6,Desc7,Desc8,Desc9,Desc10,Price1,Price2,Price3,Price4,Price5,Price6,Price7,Price8,Price9,Price10,Product1,Product2,Product3,Product4,Product5,Product6,Product7,Product8,Product9,Product10,Image1,Image2,Image3,Image4,Image5,Image6,Image7,Image8,Image9,Image10,Audio1,Description2_1,Description2_2,Description2_3,BusinessName2,Add2_1,Add2_2,City2,State2,Zip2,Phone2,Fax2,Email2,Website2,Logo2,Graphic2,PageTitle2,Desc2_1,Desc2_2,Desc2_3,Desc2_4,Desc2_5,Desc2_6,Desc2_7,Desc2_8,Desc2_9,Desc2_10,Price2_1,Price2_2,Price2_3,Price2_4,Price2_5,Price2_6,Price2_7,Price2_8,Price2_9,Price2_10,Product2_1,Product2_2,Product2_3,Product2_4,Product2_5,Product2_6,Product2_7,Product2_8,Product2_9,Product2_10,Image2_1,Image2_2,Image2_3,Image2_4,Image2_5,Image2_6,Image2_7,Image2_8,Image2_9,Image2_10,Audio2,Description3_1,Description3_2,Description3_3,BusinessName3,Add3_1,Add3_2,City3,State3,Zip3,Phone3,Fax3,Email3,Website3,Logo3,Graphic3,PageTitle3,Desc3_1,Desc3_2,Desc3_3,Desc3_4,Desc3_5,Desc3_6,Desc3_7,Desc3_8,Desc3_9,Desc3_10,Price3_1,Price3_2,Price3_3,Price3_4,Price3_5,Price3_6,Price3_7,Price3_8,Price3_9,Price3_10,Product3_1,Product3_2,Product3_3,Product3_4,Product3_5,Product3_6,Product3_7,Product3_8,Product3_9,Product3_10,Image3_1,Image3_2,Image3_3,Image3_4,Image3_5,Image3_6,Image3_7,Image3_8,Image3_9,Image3_10,Audio3,Description4_1,Description4_2,Description4_3,BusinessName4,Add4_1,Add4_2,City4,State4,Zip4,Phone4,Fax4,Email4,Website4,Logo4,Graphic4,PageTitle4,Desc4_1,Desc4_2,Desc4_3,Desc4_4,Desc4_5,Desc4_6,Desc4_7,Desc4_8,Desc4_9,Desc4_10,Price4_1,Price4_2,Price4_3,Price4_4,Price4_5,Price4_6,Price4_7,Price4_8,Price4_9,Price4_10,Product4_1,Product4_2,Product4_3,Product4_4,Product4_5,Product4_6,Product4_7,Product4_8,Product4_9,Product4_10,Image4_1,Image4_2,Image4_3,Image4_4,Image4_5,Image4_6,Image4_7,Image4_8,Image4_9,Image4_10,Audio4,Monday,Tuesday,Wednesday,Thursday,Friday,Saturday,Sunday) VALUES(" & strValues & ")"
            ' Only placeholder names are printed here, not the parameter values.
            Console.WriteLine(strSQL1)

            objCommand1 = New SqlClient.SqlCommand(strSQL1)
            objCommand1.Connection = objConnection1
            For intIndex As Integer = 0 To arrValues.Length - 1
                ' If(x, "") sends an empty string in place of Nothing. SqlClient does not send a
                ' parameter whose value is Nothing, and the command would then fail with a missing
                ' parameter. AddWithValue infers a string type for every entry.
                objCommand1.Parameters.AddWithValue("@p" & intIndex, If(arrValues(intIndex), ""))
            Next
            ' The connection is opened only after all parameters are attached. The Finally block
            ' closes it even if ExecuteNonQuery throws, and that exception then reaches the outer
            ' Catch.
            objConnection1.Open()
            Try
                objCommand1.ExecuteNonQuery()
            Finally
                ' objCommand1.Connection is the same object as objConnection1, so this closes the
                ' connection opened above.
                objCommand1.Connection.Close()
            End Try

            'Flag ad as created
            xContentCreated = True

            'Record status
            xFunctionName = "AddContent"
            xValue = "Created content: " & strName
            ' A success entry records the typed ad name, not the new CampaignID.
            Main.UpdateStatusLog(xFunctionName, xValue)

        Catch ex As Exception
            'Record status
            xFunctionName = "AddContent"
            ' Only the exception message is logged and the exception is swallowed. Execution
            ' continues to the culture restore below.
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)

        End Try

        ' This restores the caller's culture after both a successful insert and a caught insert
        ' error.
        If Not curCulture.ToString = "en-US" Then
            Thread.CurrentThread.CurrentCulture = curCulture
        End If

    End Sub
End Class
