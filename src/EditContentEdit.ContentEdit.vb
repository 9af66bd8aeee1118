Imports System.Data.SqlClient
Imports System.Globalization


Partial Public Class EditContentEdit
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Saves the edited campaign by overwriting every content column of the one Campaign row whose
    ''' CampaignID equals xCampaignID, then writes an entry to the status log. Both the title box
    ''' and xLayout must be non-empty, or nothing is written. While it runs, the thread culture is
    ''' forced to en-US and set back to curCulture at the end.
    ''' </summary>
    Private Sub ContentEdit()

        ' Set culture so that data is in correct format for SQL server.
        If curCulture.ToString <> "en-US" Then
            ' Only the current thread's culture changes. Under en-US, CStr writes numbers with a
            ' period as the decimal separator and dates as month/day/year. For example, a value of
            ' 2.5 becomes "2.5", where a culture such as de-DE would give "2,5". The early exit,
            ' the Catch block and the final check each set the culture back under this same
            ' condition.
            System.Threading.Thread.CurrentThread.CurrentCulture = New CultureInfo("en-US")
        End If

        ' The connection string is read from the application settings only after the input check
        ' has passed, so the early exit never reads it.
        Dim sConnection As String
        ' A new connection is created on each call and opened inside the Try below. The Finally
        ' block closes it through oCommand.Connection, which by then refers to this same object.
        Dim oConnection As SqlConnection
        ' The command is built from the statement text alone. Its Connection property is set only
        ' after every parameter has been added.
        Dim oCommand As SqlCommand
        ' The statement is assembled only from string literals, so nothing typed on the form
        ' becomes part of the statement text. Every edited value travels as a parameter instead.
        Dim SQL As String

        ' The title is read once from the title box, so the length check, the AdName value and the
        ' log message all use the same text.
        Dim xTitle As String
        Dim xMediaKind As String
        ' This holds a Date rather than text. The assignment below relies on implicit conversion
        ' from the short date string under the culture in force at that moment.
        Dim xTodayDate As Date
        Dim xAdStatus As String

        xAdStatus = "Active"
        ' FormatDateTime returns only the short date as text, and assigning it to a Date parses it
        ' back under the culture set above. The result keeps today's date with the time at
        ' midnight.
        xTodayDate = FormatDateTime(Now, DateFormat.ShortDate)


        ' SET UP GENERIC VALUES
        xMediaKind = "Local"


        ' The title is stored as AdName and is also used in the status log text.
        xTitle = tbTitle.Text.ToString


        ' Len returns 0 for Nothing as well as for "", so an unset title or layout also stops the
        ' save. Or evaluates both sides, which is harmless here because Len cannot fail.
        If Len(xTitle) < 1 Or Len(xLayout) < 1 Then
            ' This path only writes to the console; the user sees no message.
            Console.WriteLine("Content was not edited, due to insufficient information.")
            ' This mirrors the condition used when switching, so the culture is put back only when
            ' this method replaced it. curCulture itself is read but never changed in this method.
            If curCulture.ToString <> "en-US" Then
                System.Threading.Thread.CurrentThread.CurrentCulture = curCulture
            End If
            ' The method leaves before any connection, command or parameter is created. The
            ' Campaign row stays as it was and no status log entry is written.
            Exit Sub
        Else

            ' Set connection
            sConnection = My.Settings.ixsaVexConnectionString


            ' The connection is opened only after the command is fully built.
            oConnection = New SqlConnection(sConnection)

            ' Every @name in this statement needs a matching AddWithValue below, or SQL Server
            ' rejects the whole update. Page 1 columns carry no page suffix and have no Fax
            ' column, while pages 2 to 4 use the suffix _2, _3 or _4, or a trailing digit. The
            ' last assignment has no comma because WHERE follows it. Adding a column means
            ' changing this text and the parameter list together.
            SQL = "UPDATE Campaign SET AdType = @AdType, " & _
                    "AdType2 = @AdType2, " & _
                    "AdType3 = @AdType3, " & _
                    "AdType4 = @AdType4, " & _
                    "AdvertiserTitle = @AdvertiserTitle, " & _
                    "AdFileName = @AdFileName, " & _
                    "AdFileName2 = @AdFileName2, " & _
                    "AdFileName3 = @AdFileName3, " & _
                    "AdFileName4 = @AdFileName4, " & _
                    "AdName = @AdName, " & _
                    "MediaType = @MediaType, " & _
                    "MediaType2 = @MediaType2, " & _
                    "MediaType3 = @MediaType3, " & _
                    "MediaType4 = @MediaType4, " & _
                    "Layout = @Layout, " & _
                    "LayoutBGColor = @LayoutBGColor, " & _
                    "LayoutBorderThick = @LayoutBorderThick, " & _
                    "PanelA_BGColor = @PanelA_BGColor, " & _
                    "PanelB_BGColor = @PanelB_BGColor, " & _
                    "PanelC_BGColor = @PanelC_BGColor, " & _
                    "PanelD_BGColor = @PanelD_BGColor, " & _
                    "FileSize = @FileSize, " & _
                    "FileSize2 = @FileSize2, " & _
                    "FileSize3 = @FileSize3, " & _
                    "FileSize4 = @FileSize4, " & _
                    "TodayDate = @TodayDate, " & _
                    "Description = @Description, " & _
                    "Description2 = @Description2, " & _
                    "Description3 = @Description3, " & _
                    "BusinessName = @BusinessName, " & _
                    "Add1 = @Add1, " & _
                    "Add2 = @Add2, " & _
                    "City = @City, " & _
                    "State = @State, " & _
                    "Zip = @Zip, " & _
                    "Phone = @Phone, " & _
                    "Email = @Email, " & _
                    "Website = @Website, " & _
                    "Logo = @Logo, " & _
                    "Graphic = @Graphic, " & _
                    "PageTitle = @PageTitle, " & _
                    "Desc1 = @Desc1, " & _
                    "Desc2 = @Desc2, " & _
                    "Desc3 = @Desc3, " & _
                    "Desc4 = @Desc4, " & _
                    "Desc5 = @Desc5, " & _
                    "Desc6 = @Desc6, " & _
                    "Desc7 = @Desc7, " & _
                    "Desc8 = @Desc8, " & _
                    "Desc9 = @Desc9, " & _
                    "Desc10 = @Desc10, " & _
                    "Price1 = @Price1, " & _
                    "Price2 = @Price2, " & _
                    "Price3 = @Price3, " & _
                    "Price4 = @Price4, " & _
                    "Price5 = @Price5, " & _
                    "Price6 = @Price6, " & _
                    "Price7 = @Price7, " & _
                    "Price8 = @Price8, " & _
                    "Price9 = @Price9, " & _
                    "Price10 = @Price10, " & _
                    "Product1 = @Product1, " & _
                    "Product2 = @Product2, " & _
                    "Product3 = @Product3, " & _
                    "Product4 = @Product4, " & _
                    "Product5 = @Product5, " & _
                    "Product6 = @Product6, " & _
                    "Product7 = @Product7, " & _
                    "Product8 = @Product8, " & _
                    "Product9 = @Product9, " & _
                    "Product10 = @Product10, " & _
                    "Image1 = @Image1, " & _
                    "Image2 = @Image2, " & _
                    "Image3 = @Image3, " & _
                    "Image4 = @Image4, " & _
                    "Image5 = @Image5, " & _
                    "Image6 = @Image6, " & _
                    "Image7 = @Image7, " & _
                    "Image8 = @Image8, " & _
                    "Image9 = @Image9, " & _
                    "Image10 = @Image10, " & _
                    "Audio1 = @Audio1, " & _
                    "Description2_1 = @Description2_1, " & _
                    "Description2_2 = @Description2_2, " & _
                    "Description2_3 = @Description2_3, " & _
                    "BusinessName2 = @BusinessName2, " & _
                    "Add2_1 = @Add2_1, " & _
                    "Add2_2 = @Add2_2, " & _
                    "City2 = @City2, " & _
                    "State2 = @State2, " & _
                    "Zip2 = @Zip2, " & _
                    "Phone2 = @Phone2, " & _
                    "Fax2 = @Fax2, " & _
                    "Email2 = @Email2, " & _
                    "Website2 = @Website2, " & _
                    "Logo2 = @Logo2, " & _
                    "Graphic2 = @Graphic2, " & _
                    "PageTitle2 = @PageTitle2, " & _
                    "Desc2_1 = @Desc2_1, " & _
                    "Desc2_2 = @Desc2_2, " & _
                    "Desc2_3 = @Desc2_3, " & _
                    "Desc2_4 = @Desc2_4, " & _
                    "Desc2_5 = @Desc2_5, " & _
                    "Desc2_6 = @Desc2_6, " & _
                    "Desc2_7 = @Desc2_7, " & _
                    "Desc2_8 = @Desc2_8, " & _
                    "Desc2_9 = @Desc2_9, " & _
                    "Desc2_10 = @Desc2_10, " & _
                    "Price2_1 = @Price2_1, " & _
                    "Price2_2 = @Price2_2, " & _
                    "Price2_3 = @Price2_3, " & _
                    "Price2_4 = @Price2_4, " & _
                    "Price2_5 = @Price2_5, " & _
                    "Price2_6 = @Price2_6, " & _
                    "Price2_7 = @Price2_7, " & _
                    "Price2_8 = @Price2_8, " & _
                    "Price2_9 = @Price2_9, " & _
                    "Price2_10 = @Price2_10, " & _
                    "Product2_1 = @Product2_1, " & _
                    "Product2_2 = @Product2_2, " & _
                    "Product2_3 = @Product2_3, " & _
                    "Product2_4 = @Product2_4, " & _
                    "Product2_5 = @Product2_5, " & _
                    "Product2_6 = @Product2_6, " & _
                    "Product2_7 = @Product2_7, " & _
                    "Product2_8 = @Product2_8, " & _
                    "Product2_9 = @Product2_9, " & _
                    "Product2_10 = @Product2_10, " & _
                    "Image2_1 = @Image2_1, " & _
                    "Image2_2 = @Image2_2, " & _
                    "Image2_3 = @Image2_3, " & _
                    "Image2_4 = @Image2_4, " & _
                    "Image2_5 = @Image2_5, " & _
                    "Image2_6 = @Image2_6, " & _
                    "Image2_7 = @Image2_7, " & _
                    "Image2_8 = @Image2_8, " & _
                    "Image2_9 = @Image2_9, " & _
                    "Image2_10 = @Image2_10, " & _
                    "Audio2 = @Audio2, " & _
                    "Description3_1 = @Description3_1, " & _
                    "Description3_2 = @Description3_2, " & _
                    "Description3_3 = @Description3_3, " & _
                    "BusinessName3 = @BusinessName3, " & _
                    "Add3_1 = @Add3_1, " & _
                    "Add3_2 = @Add3_2, " & _
                    "City3 = @City3, " & _
                    "State3 = @State3, " & _
                    "Zip3 = @Zip3, " & _
                    "Phone3 = @Phone3, " & _
                    "Fax3 = @Fax3, " & _
                    "Email3 = @Email3, " & _
                    "Website3 = @Website3, " & _
                    "Logo3 = @Logo3, " & _
                    "Graphic3 = @Graphic3, " & _
                    "PageTitle3 = @PageTitle3, " & _
                    "Desc3_1 = @Desc3_1, " & _
                    "Desc3_2 = @Desc3_2, " & _
                    "Desc3_3 = @Desc3_3, " & _
                    "Desc3_4 = @Desc3_4, " & _
                    "Desc3_5 = @Desc3_5, " & _
                    "Desc3_6 = @Desc3_6, " & _
                    "Desc3_7 = @Desc3_7, " & _
                    "Desc3_8 = @Desc3_8, " & _
                    "Desc3_9 = @Desc3_9, " & _
                    "Desc3_10 = @Desc3_10, " & _
                    "Price3_1 = @Price3_1, " & _
                    "Price3_2 = @Price3_2, " & _
                    "Price3_3 = @Price3_3, " & _
                    "Price3_4 = @Price3_4, " & _
                    "Price3_5 = @Price3_5, " & _
                    "Price3_6 = @Price3_6, " & _
                    "Price3_7 = @Price3_7, " & _
                    "Price3_8 = @Price3_8, " & _
                    "Price3_9 = @Price3_9, " & _
                    "Price3_10 = @Price3_10, " & _
                    "Product3_1 = @Product3_1, " & _
                    "Product3_2 = @Product3_2, " & _
                    "Product3_3 = @Product3_3, " & _
                    "Product3_4 = @Product3_4, " & _
                    "Product3_5 = @Product3_5, " & _
                    "Product3_6 = @Product3_6, " & _
                    "Product3_7 = @Product3_7, " & _
                    "Product3_8 = @Product3_8, " & _
                    "Product3_9 = @Product3_9, " & _
                    "Product3_10 = @Product3_10, " & _
                    "Image3_1 = @Image3_1, " & _
                    "Image3_2 = @Image3_2, " & _
                    "Image3_3 = @Image3_3, " & _
                    "Image3_4 = @Image3_4, " & _
                    "Image3_5 = @Image3_5, " & _
                    "Image3_6 = @Image3_6, " & _
                    "Image3_7 = @Image3_7, " & _
                    "Image3_8 = @Image3_8, " & _
                    "Image3_9 = @Image3_9, " & _
                    "Image3_10 = @Image3_10, " & _
                    "Audio3 = @Audio3, " & _
                    "Description4_1 = @Description4_1, " & _
                    "Description4_2 = @Description4_2, " & _
                    "Description4_3 = @Description4_3, " & _
                    "BusinessName4 = @BusinessName4, " & _
                    "Add4_1 = @Add4_1, " & _
                    "Add4_2 = @Add4_2, " & _
                    "City4 = @City4, " & _
                    "State4 = @State4, " & _
                    "Zip4 = @Zip4, " & _
                    "Phone4 = @Phone4, " & _
                    "Fax4 = @Fax4, " & _
                    "Email4 = @Email4, " & _
                    "Website4 = @Website4, " & _
                    "Logo4 = @Logo4, " & _
                    "Graphic4 = @Graphic4, " & _
                    "PageTitle4 = @PageTitle4, " & _
                    "Desc4_1 = @Desc4_1, " & _
                    "Desc4_2 = @Desc4_2, " & _
                    "Desc4_3 = @Desc4_3, " & _
                    "Desc4_4 = @Desc4_4, " & _
                    "Desc4_5 = @Desc4_5, " & _
                    "Desc4_6 = @Desc4_6, " & _
                    "Desc4_7 = @Desc4_7, " & _
                    "Desc4_8 = @Desc4_8, " & _
                    "Desc4_9 = @Desc4_9, " & _
                    "Desc4_10 = @Desc4_10, " & _
                    "Price4_1 = @Price4_1, " & _
                    "Price4_2 = @Price4_2, " & _
                    "Price4_3 = @Price4_3, " & _
                    "Price4_4 = @Price4_4, " & _
                    "Price4_5 = @Price4_5, " & _
                    "Price4_6 = @Price4_6, " & _
                    "Price4_7 = @Price4_7, " & _
                    "Price4_8 = @Price4_8, " & _
                    "Price4_9 = @Price4_9, " & _
                    "Price4_10 = @Price4_10, " & _
                    "Product4_1 = @Product4_1, " & _
                    "Product4_2 = @Product4_2, " & _
                    "Product4_3 = @Product4_3, " & _
                    "Product4_4 = @Product4_4, " & _
                    "Product4_5 = @Product4_5, " & _
                    "Product4_6 = @Product4_6, " & _
                    "Product4_7 = @Product4_7, " & _
                    "Product4_8 = @Product4_8, " & _
                    "Product4_9 = @Product4_9, " & _
                    "Product4_10 = @Product4_10, " & _
                    "Image4_1 = @Image4_1, " & _
                    "Image4_2 = @Image4_2, " & _
                    "Image4_3 = @Image4_3, " & _
                    "Image4_4 = @Image4_4, " & _
                    "Image4_5 = @Image4_5, " & _
                    "Image4_6 = @Image4_6, " & _
                    "Image4_7 = @Image4_7, " & _
                    "Image4_8 = @Image4_8, " & _
                    "Image4_9 = @Image4_9, " & _
                    "Image4_10 = @Image4_10, " & _
                    "Audio4 = @Audio4 " & _
                    "WHERE CampaignID = @CampaignID"

            ' Only the statement text with @names is printed; the parameter values never appear in
            ' this output.
            Console.WriteLine(SQL)
            ' The command is created without a connection; it is attached just before execution.
            oCommand = New SqlCommand(SQL)

            ' AddWithValue picks the SQL type from the .NET type of each value, so String
            ' variables go as nvarchar. Values wrapped in CStr are also sent as text and converted
            ' by SQL Server into the column type, which is why the en-US culture must be in force
            ' here.
            With oCommand.Parameters
                ' SqlClient binds these parameters by name, so the order of the AddWithValue calls
                ' does not have to follow the SET order in the statement. Every name must match
                ' exactly, including the @. The x fields are filled elsewhere in the class, and
                ' whatever they hold at the moment of this call is what gets saved. Page 1 takes
                ' the field without a suffix, and pages 2 to 4 take the fields ending in 2, 3 and
                ' 4.
                .AddWithValue("@AdType", xAdType)
                ' AdType2, AdType3 and AdType4 feed the ad type columns of pages 2, 3 and 4 in
                ' that order.
                .AddWithValue("@AdType2", xAdType2)
                .AddWithValue("@AdType3", xAdType3)
                .AddWithValue("@AdType4", xAdType4)
                ' There is a single advertiser title per row, with no page variants, unlike most
                ' of the fields around it.
                .AddWithValue("@AdvertiserTitle", xAdvertiserTitle)
                ' These are the file names for the four pages. A field that is Nothing still
                ' overwrites the stored name, with empty text, because of the replacement loop
                ' below.
                .AddWithValue("@AdFileName", xAdFileName)
                .AddWithValue("@AdFileName2", xAdFileName2)
                .AddWithValue("@AdFileName3", xAdFileName3)
                .AddWithValue("@AdFileName4", xAdFileName4)
                ' AdName takes the title box text, not a separate field.
                .AddWithValue("@AdName", xTitle)
                ' Media types follow the same page numbering as the ad types and file names above.
                .AddWithValue("@MediaType", xMediaType)
                .AddWithValue("@MediaType2", xMediaType2)
                .AddWithValue("@MediaType3", xMediaType3)
                .AddWithValue("@MediaType4", xMediaType4)
                ' xLayout has already passed the length check, so this method never overwrites the
                ' Layout column with empty text.
                .AddWithValue("@Layout", xLayout)
                ' The layout background colour and the four panel colours after it are passed with
                ' their own .NET type and no CStr, unlike the border thickness before and the file
                ' sizes after.
                .AddWithValue("@LayoutBGColor", xLayoutBGColor)
                ' CStr formats by the current culture, which is en-US at this point.
                .AddWithValue("@LayoutBorderThick", CStr(xLayoutBorderThick))
                ' Panel colours are lettered A to D instead of carrying page numbers, and each one
                ' goes to its own column.
                .AddWithValue("@PanelA_BGColor", xPanelA_BGColor)
                .AddWithValue("@PanelB_BGColor", xPanelB_BGColor)
                .AddWithValue("@PanelC_BGColor", xPanelC_BGColor)
                .AddWithValue("@PanelD_BGColor", xPanelD_BGColor)
                ' Each file size is turned into text under the en-US culture, so a fractional size
                ' is written with a period. SQL Server then converts the text to the type of the
                ' FileSize column. Text it cannot convert makes the whole update fail, and no
                ' column is changed.
                .AddWithValue("@FileSize", CStr(xFileSize))
                .AddWithValue("@FileSize2", CStr(xFileSize2))
                .AddWithValue("@FileSize3", CStr(xFileSize3))
                .AddWithValue("@FileSize4", CStr(xFileSize4))
                ' The Date has no time part, so CStr gives the short date alone in en-US order,
                ' month/day/year. SQL Server then converts that text under its own session date
                ' settings.
                .AddWithValue("@TodayDate", CStr(xTodayDate))
                ' The Description column is fed from xDescription1; the other page 1 descriptions
                ' follow without the 1.
                .AddWithValue("@Description", xDescription1)
                ' On page 1, Description2 and Description3 are the second and third descriptions
                ' of that page. They are separate from Description2_1 to Description2_3, which
                ' belong to page 2.
                .AddWithValue("@Description2", xDescription2)
                .AddWithValue("@Description3", xDescription3)
                ' This is the page 1 address and contact block, whose columns carry no page
                ' suffix.
                .AddWithValue("@BusinessName", xBusinessName)
                .AddWithValue("@Add1", xAdd1)
                ' Add2 here is the second address line of page 1, not an address on page 2. Page 2
                ' uses Add2_1 and Add2_2.
                .AddWithValue("@Add2", xAdd2)
                .AddWithValue("@City", xCity)
                .AddWithValue("@State", xState)
                .AddWithValue("@Zip", xZip)
                .AddWithValue("@Phone", xPhone)
                .AddWithValue("@Email", xEmail)
                .AddWithValue("@Website", xWebsite)
                .AddWithValue("@Logo", xLogo)
                .AddWithValue("@Graphic", xGraphic)
                .AddWithValue("@PageTitle", xPageTitle)
                ' These are the ten description slots of page 1. The Desc, Price, Product and
                ' Image groups each run from 1 to 10, and each group binds number n to field n.
                .AddWithValue("@Desc1", xDesc1)
                ' Desc2 is the second slot of page 1. The slots of page 2 are Desc2_1 to Desc2_10,
                ' so a slip of one underscore sends a value to the wrong page.
                .AddWithValue("@Desc2", xDesc2)
                .AddWithValue("@Desc3", xDesc3)
                .AddWithValue("@Desc4", xDesc4)
                .AddWithValue("@Desc5", xDesc5)
                .AddWithValue("@Desc6", xDesc6)
                .AddWithValue("@Desc7", xDesc7)
                .AddWithValue("@Desc8", xDesc8)
                .AddWithValue("@Desc9", xDesc9)
                .AddWithValue("@Desc10", xDesc10)
                ' Prices are passed without CStr, so AddWithValue infers their SQL type from the
                ' fields' own .NET type rather than from culture-formatted text.
                .AddWithValue("@Price1", xPrice1)
                .AddWithValue("@Price2", xPrice2)
                .AddWithValue("@Price3", xPrice3)
                .AddWithValue("@Price4", xPrice4)
                .AddWithValue("@Price5", xPrice5)
                .AddWithValue("@Price6", xPrice6)
                .AddWithValue("@Price7", xPrice7)
                .AddWithValue("@Price8", xPrice8)
                .AddWithValue("@Price9", xPrice9)
                .AddWithValue("@Price10", xPrice10)
                .AddWithValue("@Product1", xProduct1)
                .AddWithValue("@Product2", xProduct2)
                .AddWithValue("@Product3", xProduct3)
                .AddWithValue("@Product4", xProduct4)
                .AddWithValue("@Product5", xProduct5)
                .AddWithValue("@Product6", xProduct6)
                .AddWithValue("@Product7", xProduct7)
                .AddWithValue("@Product8", xProduct8)
                .AddWithValue("@Product9", xProduct9)
                .AddWithValue("@Product10", xProduct10)
                ' These are the image values for slots 1 to 10 of page 1, bound the same way as
                ' the descriptions, prices and products above.
                .AddWithValue("@Image1", xImage1)
                .AddWithValue("@Image2", xImage2)
                .AddWithValue("@Image3", xImage3)
                .AddWithValue("@Image4", xImage4)
                .AddWithValue("@Image5", xImage5)
                .AddWithValue("@Image6", xImage6)
                .AddWithValue("@Image7", xImage7)
                .AddWithValue("@Image8", xImage8)
                .AddWithValue("@Image9", xImage9)
                .AddWithValue("@Image10", xImage10)
                ' Audio1 is the last page 1 value. Everything from here to Audio4 repeats one page
                ' block three more times, with the suffix 2, 3 or 4.
                .AddWithValue("@Audio1", xAudio1)
                ' The page 2 block starts here. Inside a page block, the page number comes first
                ' and the line or slot number second, as in Description2_1 for the first
                ' description of page 2.
                .AddWithValue("@Description2_1", xDescription2_1)
                .AddWithValue("@Description2_2", xDescription2_2)
                .AddWithValue("@Description2_3", xDescription2_3)
                ' The page 2 contact block matches page 1's, with Fax2 added between Phone2 and
                ' Email2.
                .AddWithValue("@BusinessName2", xBusinessName2)
                .AddWithValue("@Add2_1", xAdd2_1)
                .AddWithValue("@Add2_2", xAdd2_2)
                .AddWithValue("@City2", xCity2)
                .AddWithValue("@State2", xState2)
                .AddWithValue("@Zip2", xZip2)
                .AddWithValue("@Phone2", xPhone2)
                .AddWithValue("@Fax2", xFax2)
                .AddWithValue("@Email2", xEmail2)
                .AddWithValue("@Website2", xWebsite2)
                .AddWithValue("@Logo2", xLogo2)
                .AddWithValue("@Graphic2", xGraphic2)
                .AddWithValue("@PageTitle2", xPageTitle2)
                ' Page 2 slots take the page number after Desc, then an underscore and the slot
                ' number from 1 to 10. The Price, Product and Image groups below follow the same
                ' pattern.
                .AddWithValue("@Desc2_1", xDesc2_1)
                .AddWithValue("@Desc2_2", xDesc2_2)
                .AddWithValue("@Desc2_3", xDesc2_3)
                .AddWithValue("@Desc2_4", xDesc2_4)
                .AddWithValue("@Desc2_5", xDesc2_5)
                .AddWithValue("@Desc2_6", xDesc2_6)
                .AddWithValue("@Desc2_7", xDesc2_7)
                .AddWithValue("@Desc2_8", xDesc2_8)
                .AddWithValue("@Desc2_9", xDesc2_9)
                .AddWithValue("@Desc2_10", xDesc2_10)
                .AddWithValue("@Price2_1", xPrice2_1)
                .AddWithValue("@Price2_2", xPrice2_2)
                .AddWithValue("@Price2_3", xPrice2_3)
                .AddWithValue("@Price2_4", xPrice2_4)
                .AddWithValue("@Price2_5", xPrice2_5)
                .AddWithValue("@Price2_6", xPrice2_6)
                .AddWithValue("@Price2_7", xPrice2_7)
                .AddWithValue("@Price2_8", xPrice2_8)
                .AddWithValue("@Price2_9", xPrice2_9)
                .AddWithValue("@Price2_10", xPrice2_10)
                .AddWithValue("@Product2_1", xProduct2_1)
                .AddWithValue("@Product2_2", xProduct2_2)
                .AddWithValue("@Product2_3", xProduct2_3)
                .AddWithValue("@Product2_4", xProduct2_4)
                .AddWithValue("@Product2_5", xProduct2_5)
                .AddWithValue("@Product2_6", xProduct2_6)
                .AddWithValue("@Product2_7", xProduct2_7)
                .AddWithValue("@Product2_8", xProduct2_8)
                .AddWithValue("@Product2_9", xProduct2_9)
                .AddWithValue("@Product2_10", xProduct2_10)
                .AddWithValue("@Image2_1", xImage2_1)
                .AddWithValue("@Image2_2", xImage2_2)
                .AddWithValue("@Image2_3", xImage2_3)
                .AddWithValue("@Image2_4", xImage2_4)
                .AddWithValue("@Image2_5", xImage2_5)
                .AddWithValue("@Image2_6", xImage2_6)
                .AddWithValue("@Image2_7", xImage2_7)
                .AddWithValue("@Image2_8", xImage2_8)
                .AddWithValue("@Image2_9", xImage2_9)
                .AddWithValue("@Image2_10", xImage2_10)
                ' Audio2 closes the page 2 block. Inside each page block the parameters follow the
                ' same sequence as the SET list, which makes a missing entry easier to spot when
                ' comparing the two.
                .AddWithValue("@Audio2", xAudio2)
                ' The page 3 block has the same layout as page 2, with the suffix 3.
                .AddWithValue("@Description3_1", xDescription3_1)
                .AddWithValue("@Description3_2", xDescription3_2)
                .AddWithValue("@Description3_3", xDescription3_3)
                .AddWithValue("@BusinessName3", xBusinessName3)
                .AddWithValue("@Add3_1", xAdd3_1)
                .AddWithValue("@Add3_2", xAdd3_2)
                .AddWithValue("@City3", xCity3)
                .AddWithValue("@State3", xState3)
                .AddWithValue("@Zip3", xZip3)
                .AddWithValue("@Phone3", xPhone3)
                .AddWithValue("@Fax3", xFax3)
                .AddWithValue("@Email3", xEmail3)
                .AddWithValue("@Website3", xWebsite3)
                .AddWithValue("@Logo3", xLogo3)
                .AddWithValue("@Graphic3", xGraphic3)
                .AddWithValue("@PageTitle3", xPageTitle3)
                .AddWithValue("@Desc3_1", xDesc3_1)
                .AddWithValue("@Desc3_2", xDesc3_2)
                .AddWithValue("@Desc3_3", xDesc3_3)
                .AddWithValue("@Desc3_4", xDesc3_4)
                .AddWithValue("@Desc3_5", xDesc3_5)
                .AddWithValue("@Desc3_6", xDesc3_6)
                .AddWithValue("@Desc3_7", xDesc3_7)
                .AddWithValue("@Desc3_8", xDesc3_8)
                .AddWithValue("@Desc3_9", xDesc3_9)
                .AddWithValue("@Desc3_10", xDesc3_10)
                .AddWithValue("@Price3_1", xPrice3_1)
                .AddWithValue("@Price3_2", xPrice3_2)
                .AddWithValue("@Price3_3", xPrice3_3)
                .AddWithValue("@Price3_4", xPrice3_4)
                .AddWithValue("@Price3_5", xPrice3_5)
                .AddWithValue("@Price3_6", xPrice3_6)
                .AddWithValue("@Price3_7", xPrice3_7)
                .AddWithValue("@Price3_8", xPrice3_8)
                .AddWithValue("@Price3_9", xPrice3_9)
                .AddWithValue("@Price3_10", xPrice3_10)
                .AddWithValue("@Product3_1", xProduct3_1)
                .AddWithValue("@Product3_2", xProduct3_2)
                .AddWithValue("@Product3_3", xProduct3_3)
                .AddWithValue("@Product3_4", xProduct3_4)
                .AddWithValue("@Product3_5", xProduct3_5)
                .AddWithValue("@Product3_6", xProduct3_6)
                .AddWithValue("@Product3_7", xProduct3_7)
                .AddWithValue("@Product3_8", xProduct3_8)
                .AddWithValue("@Product3_9", xProduct3_9)
                .AddWithValue("@Product3_10", xProduct3_10)
                .AddWithValue("@Image3_1", xImage3_1)
                .AddWithValue("@Image3_2", xImage3_2)
                .AddWithValue("@Image3_3", xImage3_3)
                .AddWithValue("@Image3_4", xImage3_4)
                .AddWithValue("@Image3_5", xImage3_5)
                .AddWithValue("@Image3_6", xImage3_6)
                .AddWithValue("@Image3_7", xImage3_7)
                .AddWithValue("@Image3_8", xImage3_8)
                .AddWithValue("@Image3_9", xImage3_9)
                .AddWithValue("@Image3_10", xImage3_10)
                .AddWithValue("@Audio3", xAudio3)
                ' The page 4 block has the same layout as pages 2 and 3, with the suffix 4.
                .AddWithValue("@Description4_1", xDescription4_1)
                .AddWithValue("@Description4_2", xDescription4_2)
                .AddWithValue("@Description4_3", xDescription4_3)
                .AddWithValue("@BusinessName4", xBusinessName4)
                .AddWithValue("@Add4_1", xAdd4_1)
                .AddWithValue("@Add4_2", xAdd4_2)
                .AddWithValue("@City4", xCity4)
                .AddWithValue("@State4", xState4)
                .AddWithValue("@Zip4", xZip4)
                .AddWithValue("@Phone4", xPhone4)
                .AddWithValue("@Fax4", xFax4)
                .AddWithValue("@Email4", xEmail4)
                .AddWithValue("@Website4", xWebsite4)
                .AddWithValue("@Logo4", xLogo4)
                .AddWithValue("@Graphic4", xGraphic4)
                .AddWithValue("@PageTitle4", xPageTitle4)
                .AddWithValue("@Desc4_1", xDesc4_1)
                .AddWithValue("@Desc4_2", xDesc4_2)
                .AddWithValue("@Desc4_3", xDesc4_3)
                .AddWithValue("@Desc4_4", xDesc4_4)
                .AddWithValue("@Desc4_5", xDesc4_5)
                .AddWithValue("@Desc4_6", xDesc4_6)
                .AddWithValue("@Desc4_7", xDesc4_7)
                .AddWithValue("@Desc4_8", xDesc4_8)
                .AddWithValue("@Desc4_9", xDesc4_9)
                .AddWithValue("@Desc4_10", xDesc4_10)
                .AddWithValue("@Price4_1", xPrice4_1)
                .AddWithValue("@Price4_2", xPrice4_2)
                .AddWithValue("@Price4_3", xPrice4_3)
                .AddWithValue("@Price4_4", xPrice4_4)
                .AddWithValue("@Price4_5", xPrice4_5)
                .AddWithValue("@Price4_6", xPrice4_6)
                .AddWithValue("@Price4_7", xPrice4_7)
                .AddWithValue("@Price4_8", xPrice4_8)
                .AddWithValue("@Price4_9", xPrice4_9)
                .AddWithValue("@Price4_10", xPrice4_10)
                .AddWithValue("@Product4_1", xProduct4_1)
                .AddWithValue("@Product4_2", xProduct4_2)
                .AddWithValue("@Product4_3", xProduct4_3)
                .AddWithValue("@Product4_4", xProduct4_4)
                .AddWithValue("@Product4_5", xProduct4_5)
                .AddWithValue("@Product4_6", xProduct4_6)
                .AddWithValue("@Product4_7", xProduct4_7)
                .AddWithValue("@Product4_8", xProduct4_8)
                .AddWithValue("@Product4_9", xProduct4_9)
                .AddWithValue("@Product4_10", xProduct4_10)
                .AddWithValue("@Image4_1", xImage4_1)
                .AddWithValue("@Image4_2", xImage4_2)
                .AddWithValue("@Image4_3", xImage4_3)
                .AddWithValue("@Image4_4", xImage4_4)
                .AddWithValue("@Image4_5", xImage4_5)
                .AddWithValue("@Image4_6", xImage4_6)
                .AddWithValue("@Image4_7", xImage4_7)
                .AddWithValue("@Image4_8", xImage4_8)
                .AddWithValue("@Image4_9", xImage4_9)
                .AddWithValue("@Image4_10", xImage4_10)
                ' Audio4 matches the final SET column, the one without a trailing comma in the
                ' statement.
                .AddWithValue("@Audio4", xAudio4)
                ' The row key is sent as text and converted by SQL Server for the WHERE
                ' comparison. If no row has this ID, the update changes nothing.
                .AddWithValue("@CampaignID", CStr(xCampaignID))
            End With

            ' Empty values are saved as empty text
            For Each oParameter As SqlParameter In oCommand.Parameters
                ' A parameter whose value is Nothing is not sent, and SQL Server then fails with a
                ' missing parameter error. Replacing Nothing with "" stores unset fields as empty
                ' text rather than NULL. DBNull values are not Nothing, so they are left
                ' unchanged.
                If oParameter.Value Is Nothing Then oParameter.Value = ""
            Next

            ' The connection is attached and opened only after every parameter is in place, so it
            ' stays open just for this single statement.
            oCommand.Connection = oConnection
            ' Only opening the connection and running the statement are inside the Try. The
            ' statement and parameters are built before it.
            Try
                ' Open throws if the server cannot be reached or the connection string is invalid,
                ' and that exception leads to the Catch block below.
                oConnection.Open()
                ' The number of affected rows is not checked, so an ID that matches no row gives no
                ' error. If this call throws, the log entry below is not written.
                oCommand.ExecuteNonQuery()
            Catch
                ' A Catch with no type takes every exception. It sets the thread culture back
                ' first and then lets the exception continue to the caller.
                If curCulture.ToString <> "en-US" Then
                    System.Threading.Thread.CurrentThread.CurrentCulture = curCulture
                End If
                ' Throw without an argument rethrows the same exception with its stack trace
                ' intact. The Finally block still runs after this, so the connection is closed on
                ' the failure path too.
                Throw
            Finally
                ' call Close method
                oCommand.Connection.Close()
            End Try

            ' The log entry is recorded under this fixed function name, whatever page layout was
            ' edited.
            xFunctionName = "EC_HorizontalTemplate"
            ' xFunctionName and xValue are not declared in this method, so these assignments
            ' change values the class keeps between calls. For a title of Spring Sale, the text
            ' becomes "Edited content: Spring Sale". Here + joins the two strings because both are
            ' String.
            xValue = "Edited content: " + xTitle
            ' This point is reached only after the update ran without an exception.
            Main.UpdateStatusLog(xFunctionName, xValue)

        End If

        ' This repeats the earlier check. On the success path the title is the same value that
        ' already passed it.
        If Len(xTitle) < 1 Or Len(xLayout) < 1 Then
            Console.WriteLine("Content was not edited, due to insufficient information.")
            Exit Sub
        Else
            ' curCulture must hold the thread culture from before this method ran. The culture is
            ' set back only when it was switched at the start.
            If curCulture.ToString <> "en-US" Then
                ' On the success path, this is where the culture set at the start is put back. The
                ' early exit and the Catch block restore it on their own paths.
                System.Threading.Thread.CurrentThread.CurrentCulture = curCulture
            End If
        End If

    End Sub

End Class
