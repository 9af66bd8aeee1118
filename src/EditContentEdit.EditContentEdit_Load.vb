Imports System.Data.SqlClient

Imports System.Drawing.Drawing2D
Imports constants
Imports System.Threading
Imports System.Globalization
Imports Microsoft.Win32
Imports System.Net.Mail
Imports Dart.PowerTCP.Ftp
Partial Public Class EditContentEdit
    Inherits System.Windows.Forms.Form



    ''' <summary>
    ''' Runs when the form opens. It loads the template lists, forces en-US formatting and reads the
    ''' campaign ID from EditContent. It then reads the licence row, copies every Campaign column
    ''' into the shared x* fields, and applies layout and title. Each stage has its own Try, so a
    ''' failure is logged and the next stage still runs on whatever the shared fields already hold.
    ''' </summary>
    Private Sub EditContentEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        ' The template lists are filled first. If this fails, the bound lists stay empty, but the
        ' licence and campaign loads below still run.
        Try

            ' Both fills share one Try, so if this templates fill throws, the category fill below
            ' never runs. If the category fill is the one that throws, the templates stay loaded
            ' and only the categories are empty.
            Me.TemplatesTableAdapter.Fill(Me.DsTemplatesDataSet.Templates)
            ' The categories go into their own dataset, DsTemplateCategoryDataSet, kept apart from
            ' the templates dataset. No DataRelation can link the two tables here, so matching a
            ' template to a category needs code of its own.
            Me.TemplateCategoryTableAdapter.Fill(Me.DsTemplateCategoryDataSet.TemplateCategory)

        Catch ex As Exception
            ' Each stage logs under its own tag: ECE_Start0 for templates, ECE_Start for the
            ' licence, EC_GetContent for the campaign. The status log therefore shows which stage
            ' failed. xFunctionName and xValue are shared and are overwritten by every log call.
            xFunctionName = "ECE_Start0"
            ' The exception text gets the prefix "Error: ", which every status-log message in this
            ' handler uses. An entry from these stages can therefore be found by that prefix plus
            ' its tag.
            xValue = "Error: " & ex.Message

            ' This call sits inside the Catch block, so an exception thrown by UpdateStatusLog
            ' itself is not caught here. It would leave the Load handler and skip the culture,
            ' licence, campaign and layout stages.
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try


        ' Only CurrentCulture changes, not CurrentUICulture. It is set before the campaign values
        ' are copied, so any number-to-text conversion in those assignments and in
        ' SetLayoutParameters uses en-US rules, e.g. 12.5 rather than 12,5. The setting belongs to
        ' the thread, so other forms on this thread also keep en-US after this form closes.
        If curCulture.ToString <> "en-US" Then
            ' The test reads curCulture, not the thread's live culture, so the result depends on
            ' what curCulture held when it was assigned. New CultureInfo("en-US") also picks up
            ' the user's own Windows overrides when the user's locale is en-US.
            Thread.CurrentThread.CurrentCulture = New CultureInfo("en-US")
        End If

        ' This Try covers only the read of the ID. If the EditContent label cannot be read, the
        ' licence and campaign stages still run.
        Try
            ' The campaign ID is taken from a label on the EditContent form, which must be filled
            ' before this form loads. If reading it fails, the error goes only to the console and
            ' xCampaignID keeps its earlier value, so the query below loads whichever campaign
            ' that value names.
            xCampaignID = EditContent.lblEditContentCampiagnID.Text.ToString

            ' The ID text is echoed to the console, which records the exact string the campaign
            ' query will receive, e.g. 42.
            Console.WriteLine(xCampaignID)
        Catch ex As Exception

            ' Only the message is printed and no status-log entry is made for this stage. A failed
            ' ID read can show up in the log at most indirectly, through the campaign stage.
            Console.WriteLine(ex.Message)
        End Try


        ' This block reads licence data only, and its success or failure has no effect on whether
        ' the campaign block runs.
        Try
            Dim sConnection As SqlConnection
            ' The campaign query below uses the same string. Fill opens a closed connection itself
            ' and closes it again afterwards, so there is no explicit Open here.
            Dim tmpconnectString As String = My.Settings.ixsaVexConnectionString
            sConnection = New SqlClient.SqlConnection(tmpconnectString)

            ' Licence data always comes from the Location row whose ID is '1'. No other location
            ' is read.
            Dim sqlString As String = "SELECT Licensed, AccountType FROM Location WHERE LocationID = '1'"

            ' The adapter's select command is built from the SQL text and the connection alone. It
            ' takes no parameters because the LocationID is fixed in the text.
            Dim sqlDA As SqlDataAdapter = New SqlDataAdapter(sqlString, sConnection)
            ' "daDriveForFolders" only names the DataTable inside daDS. It must match the name
            ' used in the two lookups below.
            Dim daDS As DataSet = New DataSet
            ' populate the temp location table
            sqlDA.Fill(daDS, "daDriveForFolders")

            ' Rows(0) throws when the Location row does not exist. The exception is logged under
            ' ECE_Start, and xLicensed and xAccountType keep their previous values. These two
            ' values are assigned as stored, without the DBNull mapping used for the campaign
            ' fields.
            xLicensed = daDS.Tables("daDriveForFolders").Rows(0).Item("Licensed")
            ' Item returns an Object that is assigned straight to the shared field, so any
            ' conversion to the field's type happens on this line. If Licensed was assigned and
            ' this line throws, xLicensed holds the new value while xAccountType keeps its old
            ' one.
            xAccountType = daDS.Tables("daDriveForFolders").Rows(0).Item("AccountType")

        Catch ex As Exception

            ' One tag covers the connection, the query and both reads. A missing row, a failed
            ' query and a failed conversion all log as ECE_Start, and only the message text tells
            ' them apart.
            xFunctionName = "ECE_Start"
            xValue = "Error: " & ex.Message

            ' After logging, control falls through to the campaign stage, and nothing marks the
            ' licence values as stale.
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

        ' This stage is the only one that can end the Load handler early, through the Exit Sub
        ' taken on an empty result.
        Try
            Dim sConnection As SqlConnection
            Dim tmpconnectString As String = My.Settings.ixsaVexConnectionString
            ' A new connection object is created here because the licence stage's connection was
            ' declared inside that Try block and is out of scope.
            sConnection = New SqlClient.SqlConnection(tmpconnectString)

            ' With SELECT *, every column read by name below must exist in Campaign. A column that
            ' is absent throws at its Item lookup and ends the copy at that point.
            Dim sqlString As String = "SELECT * FROM Campaign WHERE CampaignID = @CampaignID"

            ' The query text is fixed, and the ID enters only through the @CampaignID parameter
            ' added below, never by joining strings.
            Dim sqlDA As SqlDataAdapter = New SqlDataAdapter(sqlString, sConnection)
            ' AddWithValue takes the parameter type from the runtime type of xCampaignID. That
            ' value comes from label text, so it is a string. If the stored ID column is numeric,
            ' text that does not convert fails inside Fill and is logged under EC_GetContent.
            sqlDA.SelectCommand.Parameters.AddWithValue("@CampaignID", xCampaignID)
            Dim daDS As DataSet = New DataSet
            ' Fill names the result table daCampaign, and every Tables(...) lookup below uses that
            ' name. Renaming it here means renaming it in each of those calls.
            sqlDA.Fill(daDS, "daCampaign")

            ' Rows.Count is the only check on the result: 0 takes the early exit and any higher
            ' count takes the copy path.
            Dim intResults As Integer = daDS.Tables("daCampaign").Rows.Count

            ' When no campaign matches, a console message is written and the status log gets an
            ' entry under EC_GetContent. Exit Sub skips every assignment below and the layout and
            ' title steps, so the values of the campaign opened last are not applied to this one.
            If intResults = 0 Then
                ' Suppose the label held 42 and no Campaign row has that ID. The console then
                ' shows No Content Found, the log gets EC_GetContent with Error: No Content Found,
                ' and the form opens with its template lists filled but no layout or title
                ' applied.
                Console.WriteLine("No Content Found")
                xFunctionName = "EC_GetContent"
                ' This message is fixed text rather than an exception message, so the entry reads
                ' the same for every missing ID. The ID itself appears only in the earlier console
                ' output, and only if reading it succeeded.
                xValue = "Error: No Content Found"
                ' This call is inside the Try, unlike the Catch-block calls. If UpdateStatusLog
                ' throws here, this stage's Catch logs the error under the same tag, Exit Sub is
                ' never reached, and the layout stage still runs.
                Main.UpdateStatusLog(xFunctionName, xValue)
                ' Exit Sub inside the Try leaves the whole Load handler, and with no Finally block
                ' nothing after this point runs.
                Exit Sub
            Else


                ' Only Rows(0) is read; any further matching rows are ignored. Copying CampaignID
                ' back replaces the label's text with the value as the database holds it, and
                ' later code sees that form.
                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("CampaignID")) Then
                    xCampaignID = 0
                Else
                    ' With a numeric column, label text 42 comes back as the number 42, so from
                    ' here on xCampaignID holds the value in the column's form.
                    xCampaignID = daDS.Tables("daCampaign").Rows(0).Item("CampaignID")
                End If


                ' Every field below follows one rule: DBNull becomes "" for text and 0 for file
                ' sizes, so later code never sees DBNull. A NULL and a stored empty string look
                ' the same afterwards. The fields are copied in order, and a throw partway leaves
                ' the earlier fields with this campaign's data and the later ones with older
                ' values.
                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("AdType")) Then
                    ' IsDBNull is tested before each assignment because assigning DBNull.Value
                    ' itself would not convert to a string or a number; Visual Basic raises an
                    ' invalid-cast error for that conversion.
                    xAdType = ""
                Else
                    ' Each branch looks the column up by name twice, once for the test and once
                    ' for the value. DataRow.Item(String) searches by name each time and falls
                    ' back to a case-insensitive match when no exact-case name exists.
                    xAdType = daDS.Tables("daCampaign").Rows(0).Item("AdType")
                End If


                ' AdType2 follows the same NULL rule as AdType, and its field is assigned whether
                ' or not the campaign uses a second slot.
                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("AdType2")) Then
                    xAdType2 = ""
                Else
                    ' The slots are independent: xAdType2 can hold text while xAdType is "",
                    ' because each slot is tested on its own.
                    xAdType2 = daDS.Tables("daCampaign").Rows(0).Item("AdType2")
                End If

                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("AdType3")) Then
                    xAdType3 = ""
                Else
                    xAdType3 = daDS.Tables("daCampaign").Rows(0).Item("AdType3")
                End If


                ' AdType4 is the last ad-type slot read; no fifth slot exists in this copy.
                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("AdType4")) Then
                    xAdType4 = ""
                Else
                    xAdType4 = daDS.Tables("daCampaign").Rows(0).Item("AdType4")
                End If


                ' AdvertiserTitle is a single value per campaign, not per slot.
                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("AdvertiserTitle")) Then
                    ' AdvertiserTitle is read between AdType4 and AdFileName. A throw on it leaves
                    ' the four ad types holding this campaign's values and every file name still
                    ' holding the old ones.
                    xAdvertiserTitle = ""
                Else
                    xAdvertiserTitle = daDS.Tables("daCampaign").Rows(0).Item("AdvertiserTitle")
                End If

                ' AdFileName to AdFileName4 run parallel to the four AdType slots and to FileSize
                ' to FileSize4 further down. A slot's name and size come from separate columns and
                ' are not compared with each other here.
                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("AdFileName")) Then
                    xAdFileName = ""
                Else
                    ' The file name is copied as a value only, and nothing here opens the file or
                    ' checks that it exists.
                    xAdFileName = daDS.Tables("daCampaign").Rows(0).Item("AdFileName")
                End If

                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("AdFileName2")) Then
                    xAdFileName2 = ""
                Else
                    xAdFileName2 = daDS.Tables("daCampaign").Rows(0).Item("AdFileName2")
                End If


                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("AdFileName3")) Then
                    xAdFileName3 = ""
                Else
                    xAdFileName3 = daDS.Tables("daCampaign").Rows(0).Item("AdFileName3")
                End If


                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("AdFileName4")) Then
                    xAdFileName4 = ""
                Else
                    xAdFileName4 = daDS.Tables("daCampaign").Rows(0).Item("AdFileName4")
                End If

                ' AdName is also the value placed in tbTitle at the end of Load, so this field
                ' carries the campaign row into the form title.
                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("AdName")) Then
                    xAdName = ""
                Else
                    xAdName = daDS.Tables("daCampaign").Rows(0).Item("AdName")
                End If

                ' MediaType to MediaType4 form the third set of four per-slot columns, after
                ' AdType and AdFileName.
                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("MediaType")) Then
                    xMediaType = ""
                Else
                    xMediaType = daDS.Tables("daCampaign").Rows(0).Item("MediaType")
                End If


                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("MediaType2")) Then
                    xMediaType2 = ""
                Else
                    xMediaType2 = daDS.Tables("daCampaign").Rows(0).Item("MediaType2")
                End If


                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("MediaType3")) Then
                    xMediaType3 = ""
                Else
                    xMediaType3 = daDS.Tables("daCampaign").Rows(0).Item("MediaType3")
                End If


                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("MediaType4")) Then
                    xMediaType4 = ""
                Else
                    ' MediaType4 ends the per-slot sets, and the layout fields follow it.
                    xMediaType4 = daDS.Tables("daCampaign").Rows(0).Item("MediaType4")
                End If


                ' The layout settings are kept as text. A NULL LayoutBorderThick becomes "" rather
                ' than 0, so code that parses it has to accept "".
                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Layout")) Then
                    ' All layout and panel fields are assigned before SetLayoutParameters runs at
                    ' the end of Load. That call sees this campaign's layout values only if the
                    ' copy got at least this far.
                    xLayout = ""
                Else
                    xLayout = daDS.Tables("daCampaign").Rows(0).Item("Layout")
                End If


                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("LayoutBGColor")) Then
                    xLayoutBGColor = ""
                Else
                    ' LayoutBGColor is a layout-wide value, and the four panel colours below are
                    ' separate fields. A NULL here is not filled from any panel colour, and a NULL
                    ' panel colour is not filled from this one.
                    xLayoutBGColor = daDS.Tables("daCampaign").Rows(0).Item("LayoutBGColor")
                End If


                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("LayoutBorderThick")) Then
                    ' On NULL this branch assigns 0, not "". LayoutBorderThick therefore joins
                    ' CampaignID and the file sizes as the fields whose NULL default is 0.
                    xLayoutBorderThick = 0
                Else
                    xLayoutBorderThick = daDS.Tables("daCampaign").Rows(0).Item("LayoutBorderThick")
                End If


                ' There is one background colour per panel, A to D. A NULL colour becomes "",
                ' which later code has to treat as no colour set.
                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("PanelA_BGColor")) Then
                    xPanelA_BGColor = ""
                Else
                    ' Each panel colour stands alone. With PanelA set and PanelB NULL, for
                    ' example, xPanelA_BGColor gets the stored value and xPanelB_BGColor gets "".
                    xPanelA_BGColor = daDS.Tables("daCampaign").Rows(0).Item("PanelA_BGColor")
                End If


                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("PanelB_BGColor")) Then
                    xPanelB_BGColor = ""
                Else
                    xPanelB_BGColor = daDS.Tables("daCampaign").Rows(0).Item("PanelB_BGColor")
                End If

                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("PanelC_BGColor")) Then
                    xPanelC_BGColor = ""
                Else
                    xPanelC_BGColor = daDS.Tables("daCampaign").Rows(0).Item("PanelC_BGColor")
                End If


                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("PanelD_BGColor")) Then
                    xPanelD_BGColor = ""
                Else
                    ' PanelD is the last of four panels. The count of four matches the ad slots
                    ' and content groups, but nothing in this code ties a panel to a slot or
                    ' group.
                    xPanelD_BGColor = daDS.Tables("daCampaign").Rows(0).Item("PanelD_BGColor")
                End If

                ' File sizes are the only fields mapped to 0 on NULL. Afterwards a missing size
                ' and a stored size of 0 cannot be told apart.
                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("FileSize")) Then
                    ' Because NULL maps to 0, sizes can be added without a DBNull check. For
                    ' example, stored sizes NULL, 1200, NULL and 800 become 0, 1200, 0 and 800,
                    ' which sum to 2000.
                    xFileSize = 0
                Else
                    ' The size is assigned as the column returns it, so any conversion to the
                    ' field's type happens here. A value that does not fit that type throws and
                    ' ends the copy at FileSize.
                    xFileSize = daDS.Tables("daCampaign").Rows(0).Item("FileSize")
                End If

                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("FileSize2")) Then
                    xFileSize2 = 0
                Else
                    xFileSize2 = daDS.Tables("daCampaign").Rows(0).Item("FileSize2")
                End If

                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("FileSize3")) Then
                    xFileSize3 = 0
                Else
                    xFileSize3 = daDS.Tables("daCampaign").Rows(0).Item("FileSize3")
                End If

                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("FileSize4")) Then
                    xFileSize4 = 0
                Else
                    xFileSize4 = daDS.Tables("daCampaign").Rows(0).Item("FileSize4")
                End If

                ' Content group 1 starts here. Its columns have no suffix or a plain number:
                ' Description, Description2, Description3, Add1, Add2, Desc1 to Desc10, Price1 to
                ' Price10, Product1 to Product10, Image1 to Image10 and Audio1. The digit in names
                ' such as Description2, Add2, Desc2 or Price2 is the item number within group 1,
                ' not group 2. Group 2's columns carry an underscore, e.g. Description2_1.
                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Description")) Then
                    ' The column is named Description but the field is xDescription1. It is the
                    ' only group-1 description whose field name adds a digit that the column name
                    ' lacks.
                    xDescription1 = ""
                Else
                    xDescription1 = daDS.Tables("daCampaign").Rows(0).Item("Description")
                End If

                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Description2")) Then
                    xDescription2 = ""
                Else
                    ' xDescription2 is group 1's second description. Group 2's first description
                    ' is the separate field xDescription2_1.
                    xDescription2 = daDS.Tables("daCampaign").Rows(0).Item("Description2")
                End If

                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Description3")) Then
                    xDescription3 = ""
                Else
                    xDescription3 = daDS.Tables("daCampaign").Rows(0).Item("Description3")
                End If

                ' The contact block of group 1 has no fax column. Only groups 2 to 4 read a fax
                ' field, Fax2 to Fax4.
                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("BusinessName")) Then
                    ' BusinessName starts group 1's contact block, which runs in this order: Add1,
                    ' Add2, City, State, Zip, Phone, Email, Website, Logo, Graphic, PageTitle.
                    xBusinessName = ""
                Else
                    xBusinessName = daDS.Tables("daCampaign").Rows(0).Item("BusinessName")
                End If

                ' Add1 and Add2 are the two address lines of group 1. Group 2's first address line
                ' is Add2_1 further down.
                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Add1")) Then
                    xAdd1 = ""
                Else
                    xAdd1 = daDS.Tables("daCampaign").Rows(0).Item("Add1")
                End If


                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Add2")) Then
                    xAdd2 = ""
                Else
                    xAdd2 = daDS.Tables("daCampaign").Rows(0).Item("Add2")
                End If


                ' City, State and Zip pass through as stored, and no format is checked here.
                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("City")) Then
                    xCity = ""
                Else
                    xCity = daDS.Tables("daCampaign").Rows(0).Item("City")
                End If

                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("State")) Then
                    xState = ""
                Else
                    xState = daDS.Tables("daCampaign").Rows(0).Item("State")
                End If

                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Zip")) Then
                    xZip = ""
                Else
                    xZip = daDS.Tables("daCampaign").Rows(0).Item("Zip")
                End If

                ' In groups 2 to 4 the fax column is read right after the phone column. Here Email
                ' follows Phone directly.
                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Phone")) Then
                    xPhone = ""
                Else
                    xPhone = daDS.Tables("daCampaign").Rows(0).Item("Phone")
                End If

                ' Email and Website are copied unchanged, and nothing here checks their form.
                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Email")) Then
                    xEmail = ""
                Else
                    xEmail = daDS.Tables("daCampaign").Rows(0).Item("Email")
                End If

                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Website")) Then
                    xWebsite = ""
                Else
                    xWebsite = daDS.Tables("daCampaign").Rows(0).Item("Website")
                End If

                ' Logo and Graphic are taken as values from the row, and no file is opened or
                ' checked here.
                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Logo")) Then
                    xLogo = ""
                Else
                    xLogo = daDS.Tables("daCampaign").Rows(0).Item("Logo")
                End If

                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Graphic")) Then
                    xGraphic = ""
                Else
                    xGraphic = daDS.Tables("daCampaign").Rows(0).Item("Graphic")
                End If

                ' PageTitle is group 1's page title. Groups 2 to 4 read PageTitle2 to PageTitle4
                ' in the same position, right after their Graphic column.
                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("PageTitle")) Then
                    xPageTitle = ""
                Else
                    xPageTitle = daDS.Tables("daCampaign").Rows(0).Item("PageTitle")
                End If

                ' Group 1 has ten slots for each of Desc, Price, Product and Image, numbered 1 to
                ' 10.
                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Desc1")) Then
                    ' Desc1 to Desc10 are separate from Description to Description3 above; the two
                    ' sets use different columns and different fields.
                    xDesc1 = ""
                Else
                    xDesc1 = daDS.Tables("daCampaign").Rows(0).Item("Desc1")
                End If


                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Desc2")) Then
                    xDesc2 = ""
                Else
                    xDesc2 = daDS.Tables("daCampaign").Rows(0).Item("Desc2")
                End If


                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Desc3")) Then
                    xDesc3 = ""
                Else
                    xDesc3 = daDS.Tables("daCampaign").Rows(0).Item("Desc3")
                End If


                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Desc4")) Then
                    xDesc4 = ""
                Else
                    xDesc4 = daDS.Tables("daCampaign").Rows(0).Item("Desc4")
                End If


                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Desc5")) Then
                    xDesc5 = ""
                Else
                    xDesc5 = daDS.Tables("daCampaign").Rows(0).Item("Desc5")
                End If


                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Desc6")) Then
                    xDesc6 = ""
                Else
                    xDesc6 = daDS.Tables("daCampaign").Rows(0).Item("Desc6")
                End If

                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Desc7")) Then
                    xDesc7 = ""
                Else
                    xDesc7 = daDS.Tables("daCampaign").Rows(0).Item("Desc7")
                End If

                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Desc8")) Then
                    xDesc8 = ""
                Else
                    xDesc8 = daDS.Tables("daCampaign").Rows(0).Item("Desc8")
                End If

                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Desc9")) Then
                    xDesc9 = ""
                Else
                    xDesc9 = daDS.Tables("daCampaign").Rows(0).Item("Desc9")
                End If

                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Desc10")) Then
                    xDesc10 = ""
                Else
                    ' Desc10 is group 1's last Desc slot, and the ten prices follow it.
                    xDesc10 = daDS.Tables("daCampaign").Rows(0).Item("Desc10")
                End If


                ' A NULL price becomes "", not 0, so prices are held as text. Where a numeric
                ' column value is turned into text, the en-US culture set earlier applies.
                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Price1")) Then
                    ' For example, a NULL Price1 sets xPrice1 to "", so code that parses or totals
                    ' prices has to skip "" rather than read it as 0.
                    xPrice1 = ""
                Else
                    xPrice1 = daDS.Tables("daCampaign").Rows(0).Item("Price1")
                End If


                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Price2")) Then
                    xPrice2 = ""
                Else
                    xPrice2 = daDS.Tables("daCampaign").Rows(0).Item("Price2")
                End If


                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Price3")) Then
                    xPrice3 = ""
                Else
                    xPrice3 = daDS.Tables("daCampaign").Rows(0).Item("Price3")
                End If


                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Price4")) Then
                    xPrice4 = ""
                Else
                    xPrice4 = daDS.Tables("daCampaign").Rows(0).Item("Price4")
                End If


                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Price5")) Then
                    xPrice5 = ""
                Else
                    xPrice5 = daDS.Tables("daCampaign").Rows(0).Item("Price5")
                End If


                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Price6")) Then
                    xPrice6 = ""
                Else
                    xPrice6 = daDS.Tables("daCampaign").Rows(0).Item("Price6")
                End If


                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Price7")) Then
                    xPrice7 = ""
                Else
                    xPrice7 = daDS.Tables("daCampaign").Rows(0).Item("Price7")
                End If


                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Price8")) Then
                    xPrice8 = ""
                Else
                    xPrice8 = daDS.Tables("daCampaign").Rows(0).Item("Price8")
                End If

                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Price9")) Then
                    xPrice9 = ""
                Else
                    xPrice9 = daDS.Tables("daCampaign").Rows(0).Item("Price9")
                End If


                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Price10")) Then
                    xPrice10 = ""
                Else
                    xPrice10 = daDS.Tables("daCampaign").Rows(0).Item("Price10")
                End If

                ' Product1 to Product10 share their numbering with Desc1 to Desc10, Price1 to
                ' Price10 and Image1 to Image10. Item n of group 1 is spread over Descn, Pricen,
                ' Productn and Imagen.
                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Product1")) Then
                    xProduct1 = ""
                Else
                    xProduct1 = daDS.Tables("daCampaign").Rows(0).Item("Product1")
                End If


                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Product2")) Then
                    xProduct2 = ""
                Else
                    xProduct2 = daDS.Tables("daCampaign").Rows(0).Item("Product2")
                End If

                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Product3")) Then
                    xProduct3 = ""
                Else
                    xProduct3 = daDS.Tables("daCampaign").Rows(0).Item("Product3")
                End If

                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Product4")) Then
                    xProduct4 = ""
                Else
                    xProduct4 = daDS.Tables("daCampaign").Rows(0).Item("Product4")
                End If

                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Product5")) Then
                    xProduct5 = ""
                Else
                    xProduct5 = daDS.Tables("daCampaign").Rows(0).Item("Product5")
                End If

                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Product6")) Then
                    xProduct6 = ""
                Else
                    xProduct6 = daDS.Tables("daCampaign").Rows(0).Item("Product6")
                End If

                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Product7")) Then
                    xProduct7 = ""
                Else
                    xProduct7 = daDS.Tables("daCampaign").Rows(0).Item("Product7")
                End If

                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Product8")) Then
                    xProduct8 = ""
                Else
                    xProduct8 = daDS.Tables("daCampaign").Rows(0).Item("Product8")
                End If

                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Product9")) Then
                    xProduct9 = ""
                Else
                    xProduct9 = daDS.Tables("daCampaign").Rows(0).Item("Product9")
                End If


                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Product10")) Then
                    xProduct10 = ""
                Else
                    xProduct10 = daDS.Tables("daCampaign").Rows(0).Item("Product10")
                End If

                ' Image1 to Image10 are copied as stored values, and nothing here loads an image.
                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Image1")) Then
                    xImage1 = ""
                Else
                    xImage1 = daDS.Tables("daCampaign").Rows(0).Item("Image1")
                End If


                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Image2")) Then
                    xImage2 = ""
                Else
                    xImage2 = daDS.Tables("daCampaign").Rows(0).Item("Image2")
                End If


                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Image3")) Then
                    xImage3 = ""
                Else
                    xImage3 = daDS.Tables("daCampaign").Rows(0).Item("Image3")
                End If


                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Image4")) Then
                    xImage4 = ""
                Else
                    xImage4 = daDS.Tables("daCampaign").Rows(0).Item("Image4")
                End If


                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Image5")) Then
                    xImage5 = ""
                Else
                    xImage5 = daDS.Tables("daCampaign").Rows(0).Item("Image5")
                End If


                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Image6")) Then
                    xImage6 = ""
                Else
                    xImage6 = daDS.Tables("daCampaign").Rows(0).Item("Image6")
                End If


                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Image7")) Then
                    xImage7 = ""
                Else
                    xImage7 = daDS.Tables("daCampaign").Rows(0).Item("Image7")
                End If


                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Image8")) Then
                    xImage8 = ""
                Else
                    xImage8 = daDS.Tables("daCampaign").Rows(0).Item("Image8")
                End If

                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Image9")) Then
                    xImage9 = ""
                Else
                    xImage9 = daDS.Tables("daCampaign").Rows(0).Item("Image9")
                End If


                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Image10")) Then
                    xImage10 = ""
                Else
                    xImage10 = daDS.Tables("daCampaign").Rows(0).Item("Image10")
                End If

                ' Audio1 is the only audio field of group 1. Audio2, Audio3 and Audio4 each close
                ' their own group.
                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Audio1")) Then
                    ' Audio1 closes group 1. Once the copy passes this point, every group-1 field
                    ' holds this campaign's values.
                    xAudio1 = ""
                Else
                    xAudio1 = daDS.Tables("daCampaign").Rows(0).Item("Audio1")
                End If


                ' Content group 2 starts here. Every column ends in 2 or 2_n: Description2_1 to
                ' 2_3, BusinessName2, Add2_1 and Add2_2, City2 and so on through Audio2. Its shape
                ' is the same as group 1 plus Fax2.
                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Description2_1")) Then
                    ' Description2_1 to Description2_3 are group 2's counterparts of Description
                    ' to Description3, and every group-2 item field uses the 2_n form.
                    xDescription2_1 = ""
                Else
                    xDescription2_1 = daDS.Tables("daCampaign").Rows(0).Item("Description2_1")
                End If


                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Description2_2")) Then
                    xDescription2_2 = ""
                Else
                    xDescription2_2 = daDS.Tables("daCampaign").Rows(0).Item("Description2_2")
                End If


                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Description2_3")) Then
                    xDescription2_3 = ""
                Else
                    xDescription2_3 = daDS.Tables("daCampaign").Rows(0).Item("Description2_3")
                End If


                ' BusinessName2 opens group 2's contact block, which keeps group 1's order but
                ' adds Fax2 between Phone2 and Email2.
                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("BusinessName2")) Then
                    xBusinessName2 = ""
                Else
                    xBusinessName2 = daDS.Tables("daCampaign").Rows(0).Item("BusinessName2")
                End If


                ' Add2_1 and Add2_2 are group 2's two address lines, unlike Add2, which is group
                ' 1's second line.
                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Add2_1")) Then
                    xAdd2_1 = ""
                Else
                    xAdd2_1 = daDS.Tables("daCampaign").Rows(0).Item("Add2_1")
                End If


                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Add2_2")) Then
                    xAdd2_2 = ""
                Else
                    xAdd2_2 = daDS.Tables("daCampaign").Rows(0).Item("Add2_2")
                End If

                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("City2")) Then
                    xCity2 = ""
                Else
                    xCity2 = daDS.Tables("daCampaign").Rows(0).Item("City2")
                End If

                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("State2")) Then
                    xState2 = ""
                Else
                    xState2 = daDS.Tables("daCampaign").Rows(0).Item("State2")
                End If

                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Zip2")) Then
                    xZip2 = ""
                Else
                    xZip2 = daDS.Tables("daCampaign").Rows(0).Item("Zip2")
                End If

                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Phone2")) Then
                    xPhone2 = ""
                Else
                    xPhone2 = daDS.Tables("daCampaign").Rows(0).Item("Phone2")
                End If

                ' Fax is read only for groups 2 to 4.
                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Fax2")) Then
                    ' No matching fax field is assigned for group 1, so a value for Fax2 has no
                    ' group-1 counterpart to compare with.
                    xFax2 = ""
                Else
                    xFax2 = daDS.Tables("daCampaign").Rows(0).Item("Fax2")
                End If

                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Email2")) Then
                    xEmail2 = ""
                Else
                    xEmail2 = daDS.Tables("daCampaign").Rows(0).Item("Email2")
                End If

                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Website2")) Then
                    xWebsite2 = ""
                Else
                    xWebsite2 = daDS.Tables("daCampaign").Rows(0).Item("Website2")
                End If

                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Logo2")) Then
                    xLogo2 = ""
                Else
                    xLogo2 = daDS.Tables("daCampaign").Rows(0).Item("Logo2")
                End If

                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Graphic2")) Then
                    xGraphic2 = ""
                Else
                    xGraphic2 = daDS.Tables("daCampaign").Rows(0).Item("Graphic2")
                End If

                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("PageTitle2")) Then
                    xPageTitle2 = ""
                Else
                    xPageTitle2 = daDS.Tables("daCampaign").Rows(0).Item("PageTitle2")
                End If


                ' Desc2_1 to Desc2_10 are group 2's ten item descriptions, separate from Desc2,
                ' which is group 1's item 2.
                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Desc2_1")) Then
                    xDesc2_1 = ""
                Else
                    xDesc2_1 = daDS.Tables("daCampaign").Rows(0).Item("Desc2_1")
                End If


                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Desc2_2")) Then
                    xDesc2_2 = ""
                Else
                    xDesc2_2 = daDS.Tables("daCampaign").Rows(0).Item("Desc2_2")
                End If


                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Desc2_3")) Then
                    xDesc2_3 = ""
                Else
                    xDesc2_3 = daDS.Tables("daCampaign").Rows(0).Item("Desc2_3")
                End If

                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Desc2_4")) Then
                    xDesc2_4 = ""
                Else
                    xDesc2_4 = daDS.Tables("daCampaign").Rows(0).Item("Desc2_4")
                End If

                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Desc2_5")) Then
                    xDesc2_5 = ""
                Else
                    xDesc2_5 = daDS.Tables("daCampaign").Rows(0).Item("Desc2_5")
                End If


                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Desc2_6")) Then
                    xDesc2_6 = ""
                Else
                    xDesc2_6 = daDS.Tables("daCampaign").Rows(0).Item("Desc2_6")
                End If


                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Desc2_7")) Then
                    xDesc2_7 = ""
                Else
                    xDesc2_7 = daDS.Tables("daCampaign").Rows(0).Item("Desc2_7")
                End If

                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Desc2_8")) Then
                    xDesc2_8 = ""
                Else
                    xDesc2_8 = daDS.Tables("daCampaign").Rows(0).Item("Desc2_8")
                End If

                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Desc2_9")) Then
                    xDesc2_9 = ""
                Else
                    xDesc2_9 = daDS.Tables("daCampaign").Rows(0).Item("Desc2_9")
                End If

                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Desc2_10")) Then
                    xDesc2_10 = ""
                Else
                    xDesc2_10 = daDS.Tables("daCampaign").Rows(0).Item("Desc2_10")
                End If

                ' Price2_1 to Price2_10 are group 2's prices. They are separate from Price2, which
                ' is item 2 of group 1.
                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Price2_1")) Then
                    xPrice2_1 = ""
                Else
                    xPrice2_1 = daDS.Tables("daCampaign").Rows(0).Item("Price2_1")
                End If


                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Price2_2")) Then
                    xPrice2_2 = ""
                Else
                    xPrice2_2 = daDS.Tables("daCampaign").Rows(0).Item("Price2_2")
                End If

                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Price2_3")) Then
                    xPrice2_3 = ""
                Else
                    xPrice2_3 = daDS.Tables("daCampaign").Rows(0).Item("Price2_3")
                End If

                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Price2_4")) Then
                    xPrice2_4 = ""
                Else
                    xPrice2_4 = daDS.Tables("daCampaign").Rows(0).Item("Price2_4")
                End If

                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Price2_5")) Then
                    xPrice2_5 = ""
                Else
                    xPrice2_5 = daDS.Tables("daCampaign").Rows(0).Item("Price2_5")
                End If

                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Price2_6")) Then
                    xPrice2_6 = ""
                Else
                    xPrice2_6 = daDS.Tables("daCampaign").Rows(0).Item("Price2_6")
                End If


                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Price2_7")) Then
                    xPrice2_7 = ""
                Else
                    xPrice2_7 = daDS.Tables("daCampaign").Rows(0).Item("Price2_7")
                End If

                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Price2_8")) Then
                    xPrice2_8 = ""
                Else
                    xPrice2_8 = daDS.Tables("daCampaign").Rows(0).Item("Price2_8")
                End If

                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Price2_9")) Then
                    xPrice2_9 = ""
                Else
                    xPrice2_9 = daDS.Tables("daCampaign").Rows(0).Item("Price2_9")
                End If

                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Price2_10")) Then
                    xPrice2_10 = ""
                Else
                    xPrice2_10 = daDS.Tables("daCampaign").Rows(0).Item("Price2_10")
                End If

                ' Product2_1 to Product2_10 use the same slot numbering as Desc2_n and Price2_n.
                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Product2_1")) Then
                    xProduct2_1 = ""
                Else
                    xProduct2_1 = daDS.Tables("daCampaign").Rows(0).Item("Product2_1")
                End If


                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Product2_2")) Then
                    xProduct2_2 = ""
                Else
                    xProduct2_2 = daDS.Tables("daCampaign").Rows(0).Item("Product2_2")
                End If

                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Product2_3")) Then
                    xProduct2_3 = ""
                Else
                    xProduct2_3 = daDS.Tables("daCampaign").Rows(0).Item("Product2_3")
                End If

                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Product2_4")) Then
                    xProduct2_4 = ""
                Else
                    xProduct2_4 = daDS.Tables("daCampaign").Rows(0).Item("Product2_4")
                End If

                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Product2_5")) Then
                    xProduct2_5 = ""
                Else
                    xProduct2_5 = daDS.Tables("daCampaign").Rows(0).Item("Product2_5")
                End If

                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Product2_6")) Then
                    xProduct2_6 = ""
                Else
                    xProduct2_6 = daDS.Tables("daCampaign").Rows(0).Item("Product2_6")
                End If


                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Product2_7")) Then
                    xProduct2_7 = ""
                Else
                    xProduct2_7 = daDS.Tables("daCampaign").Rows(0).Item("Product2_7")
                End If

                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Product2_8")) Then
                    xProduct2_8 = ""
                Else
                    xProduct2_8 = daDS.Tables("daCampaign").Rows(0).Item("Product2_8")
                End If

                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Product2_9")) Then
                    xProduct2_9 = ""
                Else
                    xProduct2_9 = daDS.Tables("daCampaign").Rows(0).Item("Product2_9")
                End If

                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Product2_10")) Then
                    xProduct2_10 = ""
                Else
                    xProduct2_10 = daDS.Tables("daCampaign").Rows(0).Item("Product2_10")
                End If

                ' Image2_1 to Image2_10 are group 2's ten item images, unrelated to the group-1
                ' field Image2.
                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Image2_1")) Then
                    xImage2_1 = ""
                Else
                    xImage2_1 = daDS.Tables("daCampaign").Rows(0).Item("Image2_1")
                End If


                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Image2_2")) Then
                    xImage2_2 = ""
                Else
                    xImage2_2 = daDS.Tables("daCampaign").Rows(0).Item("Image2_2")
                End If


                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Image2_3")) Then
                    xImage2_3 = ""
                Else
                    xImage2_3 = daDS.Tables("daCampaign").Rows(0).Item("Image2_3")
                End If

                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Image2_4")) Then
                    xImage2_4 = ""
                Else
                    xImage2_4 = daDS.Tables("daCampaign").Rows(0).Item("Image2_4")
                End If

                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Image2_5")) Then
                    xImage2_5 = ""
                Else
                    xImage2_5 = daDS.Tables("daCampaign").Rows(0).Item("Image2_5")
                End If

                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Image2_6")) Then
                    xImage2_6 = ""
                Else
                    xImage2_6 = daDS.Tables("daCampaign").Rows(0).Item("Image2_6")
                End If


                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Image2_7")) Then
                    xImage2_7 = ""
                Else
                    xImage2_7 = daDS.Tables("daCampaign").Rows(0).Item("Image2_7")
                End If

                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Image2_8")) Then
                    xImage2_8 = ""
                Else
                    xImage2_8 = daDS.Tables("daCampaign").Rows(0).Item("Image2_8")
                End If

                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Image2_9")) Then
                    xImage2_9 = ""
                Else
                    xImage2_9 = daDS.Tables("daCampaign").Rows(0).Item("Image2_9")
                End If

                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Image2_10")) Then
                    xImage2_10 = ""
                Else
                    xImage2_10 = daDS.Tables("daCampaign").Rows(0).Item("Image2_10")
                End If

                ' Audio2 closes group 2. If the Audio2 column were absent from Campaign, the throw
                ' here would leave group 1 and group 2 up to Image2_10 with new values, and groups
                ' 3 and 4 with old ones.
                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Audio2")) Then
                    xAudio2 = ""
                Else
                    xAudio2 = daDS.Tables("daCampaign").Rows(0).Item("Audio2")
                End If


                ' Content group 3 starts here. Its columns end in 3 or 3_n, and its shape matches
                ' group 2, including Fax3.
                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Description3_1")) Then
                    ' Description3_1 is group 3's first description and differs from Description3,
                    ' which is group 1's third.
                    xDescription3_1 = ""
                Else
                    xDescription3_1 = daDS.Tables("daCampaign").Rows(0).Item("Description3_1")
                End If


                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Description3_2")) Then
                    xDescription3_2 = ""
                Else
                    xDescription3_2 = daDS.Tables("daCampaign").Rows(0).Item("Description3_2")
                End If


                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Description3_3")) Then
                    xDescription3_3 = ""
                Else
                    xDescription3_3 = daDS.Tables("daCampaign").Rows(0).Item("Description3_3")
                End If


                ' BusinessName3 opens group 3's contact block, in the same order as group 2's.
                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("BusinessName3")) Then
                    xBusinessName3 = ""
                Else
                    xBusinessName3 = daDS.Tables("daCampaign").Rows(0).Item("BusinessName3")
                End If


                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Add3_1")) Then
                    xAdd3_1 = ""
                Else
                    xAdd3_1 = daDS.Tables("daCampaign").Rows(0).Item("Add3_1")
                End If


                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Add3_2")) Then
                    xAdd3_2 = ""
                Else
                    xAdd3_2 = daDS.Tables("daCampaign").Rows(0).Item("Add3_2")
                End If

                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("City3")) Then
                    xCity3 = ""
                Else
                    xCity3 = daDS.Tables("daCampaign").Rows(0).Item("City3")
                End If

                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("State3")) Then
                    xState3 = ""
                Else
                    xState3 = daDS.Tables("daCampaign").Rows(0).Item("State3")
                End If

                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Zip3")) Then
                    xZip3 = ""
                Else
                    xZip3 = daDS.Tables("daCampaign").Rows(0).Item("Zip3")
                End If

                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Phone3")) Then
                    xPhone3 = ""
                Else
                    xPhone3 = daDS.Tables("daCampaign").Rows(0).Item("Phone3")
                End If

                ' For example, if the Fax3 column were missing, the copy would stop here. Fields
                ' from Description3_1 through Phone3 would hold this campaign and Fax3 through
                ' Audio4 their earlier values, and the layout and title stage would still run.
                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Fax3")) Then
                    xFax3 = ""
                Else
                    xFax3 = daDS.Tables("daCampaign").Rows(0).Item("Fax3")
                End If

                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Email3")) Then
                    xEmail3 = ""
                Else
                    xEmail3 = daDS.Tables("daCampaign").Rows(0).Item("Email3")
                End If

                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Website3")) Then
                    xWebsite3 = ""
                Else
                    xWebsite3 = daDS.Tables("daCampaign").Rows(0).Item("Website3")
                End If

                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Logo3")) Then
                    xLogo3 = ""
                Else
                    xLogo3 = daDS.Tables("daCampaign").Rows(0).Item("Logo3")
                End If

                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Graphic3")) Then
                    xGraphic3 = ""
                Else
                    xGraphic3 = daDS.Tables("daCampaign").Rows(0).Item("Graphic3")
                End If

                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("PageTitle3")) Then
                    xPageTitle3 = ""
                Else
                    xPageTitle3 = daDS.Tables("daCampaign").Rows(0).Item("PageTitle3")
                End If


                ' Desc3_1 is group 3's first item description, distinct from Desc3, which is group
                ' 1's item 3.
                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Desc3_1")) Then
                    xDesc3_1 = ""
                Else
                    xDesc3_1 = daDS.Tables("daCampaign").Rows(0).Item("Desc3_1")
                End If


                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Desc3_2")) Then
                    xDesc3_2 = ""
                Else
                    xDesc3_2 = daDS.Tables("daCampaign").Rows(0).Item("Desc3_2")
                End If


                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Desc3_3")) Then
                    xDesc3_3 = ""
                Else
                    xDesc3_3 = daDS.Tables("daCampaign").Rows(0).Item("Desc3_3")
                End If


                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Desc3_4")) Then
                    xDesc3_4 = ""
                Else
                    xDesc3_4 = daDS.Tables("daCampaign").Rows(0).Item("Desc3_4")
                End If

                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Desc3_5")) Then
                    xDesc3_5 = ""
                Else
                    xDesc3_5 = daDS.Tables("daCampaign").Rows(0).Item("Desc3_5")
                End If

                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Desc3_6")) Then
                    xDesc3_6 = ""
                Else
                    xDesc3_6 = daDS.Tables("daCampaign").Rows(0).Item("Desc3_6")
                End If

                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Desc3_7")) Then
                    xDesc3_7 = ""
                Else
                    xDesc3_7 = daDS.Tables("daCampaign").Rows(0).Item("Desc3_7")
                End If

                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Desc3_8")) Then
                    xDesc3_8 = ""
                Else
                    xDesc3_8 = daDS.Tables("daCampaign").Rows(0).Item("Desc3_8")
                End If

                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Desc3_9")) Then
                    xDesc3_9 = ""
                Else
                    xDesc3_9 = daDS.Tables("daCampaign").Rows(0).Item("Desc3_9")
                End If

                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Desc3_10")) Then
                    xDesc3_10 = ""
                Else
                    xDesc3_10 = daDS.Tables("daCampaign").Rows(0).Item("Desc3_10")
                End If


                ' Price3_1 to Price3_10 are group 3's prices; Price3 alone is group 1's item 3.
                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Price3_1")) Then
                    xPrice3_1 = ""
                Else
                    xPrice3_1 = daDS.Tables("daCampaign").Rows(0).Item("Price3_1")
                End If


                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Price3_2")) Then
                    xPrice3_2 = ""
                Else
                    xPrice3_2 = daDS.Tables("daCampaign").Rows(0).Item("Price3_2")
                End If

                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Price3_3")) Then
                    xPrice3_3 = ""
                Else
                    xPrice3_3 = daDS.Tables("daCampaign").Rows(0).Item("Price3_3")
                End If

                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Price3_4")) Then
                    xPrice3_4 = ""
                Else
                    xPrice3_4 = daDS.Tables("daCampaign").Rows(0).Item("Price3_4")
                End If

                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Price3_5")) Then
                    xPrice3_5 = ""
                Else
                    xPrice3_5 = daDS.Tables("daCampaign").Rows(0).Item("Price3_5")
                End If

                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Price3_6")) Then
                    xPrice3_6 = ""
                Else
                    xPrice3_6 = daDS.Tables("daCampaign").Rows(0).Item("Price3_6")
                End If


                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Price3_7")) Then
                    xPrice3_7 = ""
                Else
                    xPrice3_7 = daDS.Tables("daCampaign").Rows(0).Item("Price3_7")
                End If

                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Price3_8")) Then
                    xPrice3_8 = ""
                Else
                    xPrice3_8 = daDS.Tables("daCampaign").Rows(0).Item("Price3_8")
                End If

                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Price3_9")) Then
                    xPrice3_9 = ""
                Else
                    xPrice3_9 = daDS.Tables("daCampaign").Rows(0).Item("Price3_9")
                End If

                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Price3_10")) Then
                    xPrice3_10 = ""
                Else
                    xPrice3_10 = daDS.Tables("daCampaign").Rows(0).Item("Price3_10")
                End If

                ' Product3_1 to Product3_10 belong to group 3; Product3 alone is group 1's item 3.
                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Product3_1")) Then
                    xProduct3_1 = ""
                Else
                    xProduct3_1 = daDS.Tables("daCampaign").Rows(0).Item("Product3_1")
                End If

                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Product3_2")) Then
                    xProduct3_2 = ""
                Else
                    xProduct3_2 = daDS.Tables("daCampaign").Rows(0).Item("Product3_2")
                End If


                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Product3_3")) Then
                    xProduct3_3 = ""
                Else
                    xProduct3_3 = daDS.Tables("daCampaign").Rows(0).Item("Product3_3")
                End If

                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Product3_4")) Then
                    xProduct3_4 = ""
                Else
                    xProduct3_4 = daDS.Tables("daCampaign").Rows(0).Item("Product3_4")
                End If

                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Product3_5")) Then
                    xProduct3_5 = ""
                Else
                    xProduct3_5 = daDS.Tables("daCampaign").Rows(0).Item("Product3_5")
                End If

                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Product3_6")) Then
                    xProduct3_6 = ""
                Else
                    xProduct3_6 = daDS.Tables("daCampaign").Rows(0).Item("Product3_6")
                End If


                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Product3_7")) Then
                    xProduct3_7 = ""
                Else
                    xProduct3_7 = daDS.Tables("daCampaign").Rows(0).Item("Product3_7")
                End If

                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Product3_8")) Then
                    xProduct3_8 = ""
                Else
                    xProduct3_8 = daDS.Tables("daCampaign").Rows(0).Item("Product3_8")
                End If

                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Product3_9")) Then
                    xProduct3_9 = ""
                Else
                    xProduct3_9 = daDS.Tables("daCampaign").Rows(0).Item("Product3_9")
                End If

                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Product3_10")) Then
                    xProduct3_10 = ""
                Else
                    xProduct3_10 = daDS.Tables("daCampaign").Rows(0).Item("Product3_10")
                End If

                ' Image3_1 to Image3_10 belong to group 3; Image3 alone is group 1's item 3.
                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Image3_1")) Then
                    xImage3_1 = ""
                Else
                    xImage3_1 = daDS.Tables("daCampaign").Rows(0).Item("Image3_1")
                End If

                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Image3_2")) Then
                    xImage3_2 = ""
                Else
                    xImage3_2 = daDS.Tables("daCampaign").Rows(0).Item("Image3_2")
                End If


                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Image3_3")) Then
                    xImage3_3 = ""
                Else
                    xImage3_3 = daDS.Tables("daCampaign").Rows(0).Item("Image3_3")
                End If

                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Image3_4")) Then
                    xImage3_4 = ""
                Else
                    xImage3_4 = daDS.Tables("daCampaign").Rows(0).Item("Image3_4")
                End If

                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Image3_5")) Then
                    xImage3_5 = ""
                Else
                    xImage3_5 = daDS.Tables("daCampaign").Rows(0).Item("Image3_5")
                End If

                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Image3_6")) Then
                    xImage3_6 = ""
                Else
                    xImage3_6 = daDS.Tables("daCampaign").Rows(0).Item("Image3_6")
                End If


                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Image3_7")) Then
                    xImage3_7 = ""
                Else
                    xImage3_7 = daDS.Tables("daCampaign").Rows(0).Item("Image3_7")
                End If

                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Image3_8")) Then
                    xImage3_8 = ""
                Else
                    xImage3_8 = daDS.Tables("daCampaign").Rows(0).Item("Image3_8")
                End If

                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Image3_9")) Then
                    xImage3_9 = ""
                Else
                    xImage3_9 = daDS.Tables("daCampaign").Rows(0).Item("Image3_9")
                End If

                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Image3_10")) Then
                    xImage3_10 = ""
                Else
                    xImage3_10 = daDS.Tables("daCampaign").Rows(0).Item("Image3_10")
                End If

                ' Audio3 is the only audio field of group 3 and ends that group.
                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Audio3")) Then
                    xAudio3 = ""
                Else
                    xAudio3 = daDS.Tables("daCampaign").Rows(0).Item("Audio3")
                End If


                ' Content group 4 is the last group read. Its columns end in 4 or 4_n, and its
                ' shape matches groups 2 and 3.
                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Description4_1")) Then
                    ' Description4_1 is group 4's first description. No column named Description4
                    ' is read, since group 1 stops at Description3.
                    xDescription4_1 = ""
                Else
                    xDescription4_1 = daDS.Tables("daCampaign").Rows(0).Item("Description4_1")
                End If


                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Description4_2")) Then
                    xDescription4_2 = ""
                Else
                    xDescription4_2 = daDS.Tables("daCampaign").Rows(0).Item("Description4_2")
                End If


                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Description4_3")) Then
                    xDescription4_3 = ""
                Else
                    xDescription4_3 = daDS.Tables("daCampaign").Rows(0).Item("Description4_3")
                End If


                ' BusinessName4 opens the last contact block, in the same order as groups 2 and 3,
                ' with Fax4 after Phone4.
                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("BusinessName4")) Then
                    xBusinessName4 = ""
                Else
                    xBusinessName4 = daDS.Tables("daCampaign").Rows(0).Item("BusinessName4")
                End If


                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Add4_1")) Then
                    xAdd4_1 = ""
                Else
                    xAdd4_1 = daDS.Tables("daCampaign").Rows(0).Item("Add4_1")
                End If


                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Add4_2")) Then
                    xAdd4_2 = ""
                Else
                    xAdd4_2 = daDS.Tables("daCampaign").Rows(0).Item("Add4_2")
                End If

                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("City4")) Then
                    xCity4 = ""
                Else
                    xCity4 = daDS.Tables("daCampaign").Rows(0).Item("City4")
                End If

                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("State4")) Then
                    xState4 = ""
                Else
                    xState4 = daDS.Tables("daCampaign").Rows(0).Item("State4")
                End If

                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Zip4")) Then
                    xZip4 = ""
                Else
                    xZip4 = daDS.Tables("daCampaign").Rows(0).Item("Zip4")
                End If

                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Phone4")) Then
                    xPhone4 = ""
                Else
                    xPhone4 = daDS.Tables("daCampaign").Rows(0).Item("Phone4")
                End If

                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Fax4")) Then
                    xFax4 = ""
                Else
                    xFax4 = daDS.Tables("daCampaign").Rows(0).Item("Fax4")
                End If

                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Email4")) Then
                    xEmail4 = ""
                Else
                    xEmail4 = daDS.Tables("daCampaign").Rows(0).Item("Email4")
                End If

                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Website4")) Then
                    xWebsite4 = ""
                Else
                    xWebsite4 = daDS.Tables("daCampaign").Rows(0).Item("Website4")
                End If

                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Logo4")) Then
                    xLogo4 = ""
                Else
                    xLogo4 = daDS.Tables("daCampaign").Rows(0).Item("Logo4")
                End If

                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Graphic4")) Then
                    xGraphic4 = ""
                Else
                    xGraphic4 = daDS.Tables("daCampaign").Rows(0).Item("Graphic4")
                End If

                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("PageTitle4")) Then
                    xPageTitle4 = ""
                Else
                    xPageTitle4 = daDS.Tables("daCampaign").Rows(0).Item("PageTitle4")
                End If


                ' Desc4_1 is group 4's first item description, distinct from Desc4, which is group
                ' 1's item 4.
                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Desc4_1")) Then
                    xDesc4_1 = ""
                Else
                    xDesc4_1 = daDS.Tables("daCampaign").Rows(0).Item("Desc4_1")
                End If


                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Desc4_2")) Then
                    xDesc4_2 = ""
                Else
                    xDesc4_2 = daDS.Tables("daCampaign").Rows(0).Item("Desc4_2")
                End If


                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Desc4_3")) Then
                    xDesc4_3 = ""
                Else
                    xDesc4_3 = daDS.Tables("daCampaign").Rows(0).Item("Desc4_3")
                End If

                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Desc4_4")) Then
                    xDesc4_4 = ""
                Else
                    xDesc4_4 = daDS.Tables("daCampaign").Rows(0).Item("Desc4_4")
                End If

                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Desc4_5")) Then
                    xDesc4_5 = ""
                Else
                    xDesc4_5 = daDS.Tables("daCampaign").Rows(0).Item("Desc4_5")
                End If

                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Desc4_6")) Then
                    xDesc4_6 = ""
                Else
                    xDesc4_6 = daDS.Tables("daCampaign").Rows(0).Item("Desc4_6")
                End If

                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Desc4_7")) Then
                    xDesc4_7 = ""
                Else
                    xDesc4_7 = daDS.Tables("daCampaign").Rows(0).Item("Desc4_7")
                End If

                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Desc4_8")) Then
                    xDesc4_8 = ""
                Else
                    xDesc4_8 = daDS.Tables("daCampaign").Rows(0).Item("Desc4_8")
                End If

                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Desc4_9")) Then
                    xDesc4_9 = ""
                Else
                    xDesc4_9 = daDS.Tables("daCampaign").Rows(0).Item("Desc4_9")
                End If

                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Desc4_10")) Then
                    xDesc4_10 = ""
                Else
                    xDesc4_10 = daDS.Tables("daCampaign").Rows(0).Item("Desc4_10")
                End If


                ' Price4_1 to Price4_10 are group 4's prices; Price4 alone is group 1's item 4.
                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Price4_1")) Then
                    xPrice4_1 = ""
                Else
                    xPrice4_1 = daDS.Tables("daCampaign").Rows(0).Item("Price4_1")
                End If


                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Price4_2")) Then
                    xPrice4_2 = ""
                Else
                    xPrice4_2 = daDS.Tables("daCampaign").Rows(0).Item("Price4_2")
                End If

                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Price4_3")) Then
                    xPrice4_3 = ""
                Else
                    xPrice4_3 = daDS.Tables("daCampaign").Rows(0).Item("Price4_3")
                End If

                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Price4_4")) Then
                    xPrice4_4 = ""
                Else
                    xPrice4_4 = daDS.Tables("daCampaign").Rows(0).Item("Price4_4")
                End If

                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Price4_5")) Then
                    xPrice4_5 = ""
                Else
                    xPrice4_5 = daDS.Tables("daCampaign").Rows(0).Item("Price4_5")
                End If

                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Price4_6")) Then
                    xPrice4_6 = ""
                Else
                    xPrice4_6 = daDS.Tables("daCampaign").Rows(0).Item("Price4_6")
                End If


                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Price4_7")) Then
                    xPrice4_7 = ""
                Else
                    xPrice4_7 = daDS.Tables("daCampaign").Rows(0).Item("Price4_7")
                End If

                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Price4_8")) Then
                    xPrice4_8 = ""
                Else
                    xPrice4_8 = daDS.Tables("daCampaign").Rows(0).Item("Price4_8")
                End If

                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Price4_9")) Then
                    xPrice4_9 = ""
                Else
                    xPrice4_9 = daDS.Tables("daCampaign").Rows(0).Item("Price4_9")
                End If

                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Price4_10")) Then
                    xPrice4_10 = ""
                Else
                    xPrice4_10 = daDS.Tables("daCampaign").Rows(0).Item("Price4_10")
                End If

                ' Product4_1 to Product4_10 belong to group 4; Product4 alone is group 1's item 4.
                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Product4_1")) Then
                    xProduct4_1 = ""
                Else
                    xProduct4_1 = daDS.Tables("daCampaign").Rows(0).Item("Product4_1")
                End If

                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Product4_2")) Then
                    xProduct4_2 = ""
                Else
                    xProduct4_2 = daDS.Tables("daCampaign").Rows(0).Item("Product4_2")
                End If


                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Product4_3")) Then
                    xProduct4_3 = ""
                Else
                    xProduct4_3 = daDS.Tables("daCampaign").Rows(0).Item("Product4_3")
                End If

                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Product4_4")) Then
                    xProduct4_4 = ""
                Else
                    xProduct4_4 = daDS.Tables("daCampaign").Rows(0).Item("Product4_4")
                End If

                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Product4_5")) Then
                    xProduct4_5 = ""
                Else
                    xProduct4_5 = daDS.Tables("daCampaign").Rows(0).Item("Product4_5")
                End If

                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Product4_6")) Then
                    xProduct4_6 = ""
                Else
                    xProduct4_6 = daDS.Tables("daCampaign").Rows(0).Item("Product4_6")
                End If


                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Product4_7")) Then
                    xProduct4_7 = ""
                Else
                    xProduct4_7 = daDS.Tables("daCampaign").Rows(0).Item("Product4_7")
                End If

                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Product4_8")) Then
                    xProduct4_8 = ""
                Else
                    xProduct4_8 = daDS.Tables("daCampaign").Rows(0).Item("Product4_8")
                End If

                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Product4_9")) Then
                    xProduct4_9 = ""
                Else
                    xProduct4_9 = daDS.Tables("daCampaign").Rows(0).Item("Product4_9")
                End If

                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Product4_10")) Then
                    xProduct4_10 = ""
                Else
                    xProduct4_10 = daDS.Tables("daCampaign").Rows(0).Item("Product4_10")
                End If

                ' Image4_1 to Image4_10 belong to group 4; Image4 alone is group 1's item 4.
                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Image4_1")) Then
                    xImage4_1 = ""
                Else
                    xImage4_1 = daDS.Tables("daCampaign").Rows(0).Item("Image4_1")
                End If

                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Image4_2")) Then
                    xImage4_2 = ""
                Else
                    xImage4_2 = daDS.Tables("daCampaign").Rows(0).Item("Image4_2")
                End If


                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Image4_3")) Then
                    xImage4_3 = ""
                Else
                    xImage4_3 = daDS.Tables("daCampaign").Rows(0).Item("Image4_3")
                End If

                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Image4_4")) Then
                    xImage4_4 = ""
                Else
                    xImage4_4 = daDS.Tables("daCampaign").Rows(0).Item("Image4_4")
                End If

                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Image4_5")) Then
                    xImage4_5 = ""
                Else
                    xImage4_5 = daDS.Tables("daCampaign").Rows(0).Item("Image4_5")
                End If

                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Image4_6")) Then
                    xImage4_6 = ""
                Else
                    xImage4_6 = daDS.Tables("daCampaign").Rows(0).Item("Image4_6")
                End If


                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Image4_7")) Then
                    xImage4_7 = ""
                Else
                    xImage4_7 = daDS.Tables("daCampaign").Rows(0).Item("Image4_7")
                End If

                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Image4_8")) Then
                    xImage4_8 = ""
                Else
                    xImage4_8 = daDS.Tables("daCampaign").Rows(0).Item("Image4_8")
                End If

                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Image4_9")) Then
                    xImage4_9 = ""
                Else
                    xImage4_9 = daDS.Tables("daCampaign").Rows(0).Item("Image4_9")
                End If

                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Image4_10")) Then
                    xImage4_10 = ""
                Else
                    xImage4_10 = daDS.Tables("daCampaign").Rows(0).Item("Image4_10")
                End If

                ' Audio4 is the last column read. When this assignment completes, every shared
                ' campaign field holds a value from this row, and control moves on to the layout
                ' stage.
                If IsDBNull(daDS.Tables("daCampaign").Rows(0).Item("Audio4")) Then
                    xAudio4 = ""
                Else
                    xAudio4 = daDS.Tables("daCampaign").Rows(0).Item("Audio4")
                End If

            End If
        Catch ex As Exception

            ' Any throw during the query or the copy lands here. The fields copied before the
            ' failure hold the new campaign and those after it hold older values. The message goes
            ' to both the console and the status log.
            Console.WriteLine(ex.Message)
            ' This is the same tag the no-row case uses, so the message text is what tells the two
            ' apart: Error: No Content Found for an empty result, or Error: followed by the
            ' exception text for a throw.
            xFunctionName = "EC_GetContent"
            ' Only ex.Message is logged. A missing column can be identified because the
            ' DataTable's message for an unknown column name includes that name.
            xValue = "Error: " & ex.Message

            ' As in the other Catch blocks, an exception thrown by UpdateStatusLog here is not
            ' caught. It would leave Load before the layout stage.
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try
        ' This Try is separate from the campaign one. It runs after a caught campaign failure, but
        ' not after the Exit Sub taken for an empty result.
        Try

            ' This runs even when the campaign load failed, so the layout is
            ' applied from whatever the shared fields hold at this point.
            Call SetLayoutParameters()

            ' The title is set only if SetLayoutParameters did not throw, and it is empty when
            ' AdName is NULL. Errors in this block go only to the console, not to the status log.
            tbTitle.Text = xAdName
            ' ShowStoredLayout runs after the title is set, so if it throws, the title is already
            ' in place and the error goes to the console.
            ShowStoredLayout()
        Catch ex As Exception
            ' Only the message is printed, and Load then ends normally with whatever layout state
            ' was reached.
            Console.WriteLine(ex.Message)
        End Try
    End Sub


End Class
