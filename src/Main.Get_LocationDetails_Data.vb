Imports System.Data.OleDb
Imports System.Data.Sql
Imports System.Data.SqlClient
Imports System.Management


Partial Public Class Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fetches one screen location's settings from the central server by xLocUniqueID. A missing
    ''' (NULL) column gets a default, and the result is written to the local database through
    ''' UpdateLocationDetails. The outcome goes to the status log.
    ''' </summary>
    Public Sub Get_LocationDetails_Data(ByVal xLocationID As Integer, ByVal xLocUniqueID As String)


        ' Although it carries the x prefix, xShowTime is a local here, unlike the other show flags
        ' assigned below. It starts False and only carries the ShowTime column into the @ShowTime
        ' parameter, so its value is gone once the method returns.
        Dim xShowTime As Boolean = False

        ' Only IDs of 11 to 14 characters inclusive go on. A 10-character ID returns at once, and
        ' so does Nothing, because Len(Nothing) is 0. This exit happens before the status label
        ' changes and before any log entry, so a rejected ID leaves no trace.
        If Len(xLocUniqueID) < 11 Or Len(xLocUniqueID) > 14 Then
            ' Len counts characters and ignores their content, so any text of 11 to 14 characters
            ' reaches the query, whatever it holds; for example a 12-character ID of spaces passes
            ' this check and simply matches no row.
            Exit Sub
        End If


        ' The label is set before any server work and is not reset anywhere in this method.
        StatusLabel.Text = "Updating Screen Information"
        ' One Try spans the server read and every column mapping. The first exception anywhere
        ' before the local-save block jumps to the final catch and skips all later assignments, so
        ' class fields assigned before the failure hold this call's values while those after it
        ' keep the values from the previous call.
        Try
            ' The central server's connection string is the RemoteServiceConnectionString setting.
            condbixsaVex = New SqlConnection(My.Settings.RemoteServiceConnectionString)
            ' This Open runs inside the outer Try, so an unreachable server ends in the outer
            ' catch. That catch writes an "Error: ...-All" entry and skips the local save.
            condbixsaVex.Open()

            ' The query keeps only active locations whose AccountType is not 'N'. A row with a
            ' NULL AccountType is also left out, because NULL <> 'N' is not true in SQL. If
            ' nothing matches, the method returns quietly further down.
            Dim Qstr As String = "SELECT * " & _
                                "FROM Location " & _
                                "WHERE LocUniqueID = @LocUniqueID AND isActive = 1 AND AccountType <> 'N'"

            ' This prints the SQL text with its @LocUniqueID marker, not the ID being searched for.
            Console.WriteLine(Qstr)

            ' The connection, adapter and command builder are class fields and are replaced on
            ' every call.
            dadbixsaVex = New SqlDataAdapter(Qstr, condbixsaVex)
            ' SqlClient binds by name: "@LocUniqueID" must match the marker in the query text.
            dadbixsaVex.SelectCommand.Parameters.AddWithValue("@LocUniqueID", xLocUniqueID)
            cbdbixsaVex = New SqlCommandBuilder(dadbixsaVex)
            ' Fill adds to whatever dtLocationDetails already holds, so each call fills a new one. Every
            ' read below uses Rows(0), so that row must be the one fetched by this call.
            dtLocationDetails = New DataTable
            ' The connection was opened explicitly before Fill, so Fill leaves it open when it
            ' returns, which is why the explicit Close follows. Fill also creates the table's
            ' columns from the result set, so every name used in the Item lookups below must be a
            ' column the server's Location table returns for SELECT *.
            dadbixsaVex.Fill(dtLocationDetails)
            ' The connection is closed right after Fill. Every read below works on the
            ' disconnected DataTable, so a server failure can only surface during Open or Fill.
            condbixsaVex.Close()
            ' Once disposed, this connection is not reused: the field keeps referring to it until
            ' the next call assigns a new SqlConnection at the start of the Try.
            condbixsaVex.Dispose()

            ' When no row matches (unknown ID, inactive, or account type 'N'), the method ends
            ' here. The local database is not touched and no status log entry is written.
            MaxRows = dtLocationDetails.Rows.Count
            ' MaxRows is declared outside this method, so the count stays readable after the call.
            ' A count above 1 is not rejected; only Rows(0) is read, and with no ORDER BY in the
            ' query that is whichever matching row the server happens to return first.
            If MaxRows = 0 Then
                ' The server connection is already closed at this point, so returning here leaves
                ' nothing open; the status label still shows the updating text set before the Try.
                Exit Sub
            End If

            ' This console marker shows that a matching row was found and column mapping has
            ' begun.
            Console.WriteLine("===Get_LocationInfoDetails===")

            ' Every column is checked with IsDBNull before it is assigned, because assigning
            ' DBNull.Value to a String or Boolean throws InvalidCastException. A column name the
            ' server result does not contain throws ArgumentException, which the outer catch logs
            ' as "Error: Get_LocationDetails_Data-All". In that case nothing is saved locally.
            If IsDBNull(dtLocationDetails.Rows(0).Item("Login")) Then
                ' Variables starting with x are class-level and keep their values after this call.
                ' The other settings are locals whose only use is the stored-procedure call.
                xHost = ""
            Else
                ' The value goes from Object to String through Visual Basic's implicit conversion.
                ' A column holding a non-text type is stored as its text form.
                xHost = dtLocationDetails.Rows(0).Item("Login")
            End If
            Dim LocationName As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("LocationName")) Then
                LocationName = ""
            Else
                ' This read, like every Object-to-String assignment in this method, compiles only
                ' with Option Strict Off, because it narrows the Object returned by Item without
                ' an explicit conversion.
                LocationName = dtLocationDetails.Rows(0).Item("LocationName")
            End If
            If IsDBNull(dtLocationDetails.Rows(0).Item("Licensed")) Then
                ' A NULL Licensed column is stored locally exactly like an explicit false, so the
                ' procedure cannot tell the two apart.
                xLicensed = False
            Else
                xLicensed = dtLocationDetails.Rows(0).Item("Licensed")
            End If
            ' The query already requires AccountType <> 'N', which excludes NULL. So for any row
            ' that reaches here this branch never runs, and xAccountType is never "N".
            If IsDBNull(dtLocationDetails.Rows(0).Item("AccountType")) Then
                xAccountType = ""
            Else
                xAccountType = dtLocationDetails.Rows(0).Item("AccountType")
            End If
            Dim ExpiryDate As Date
            If IsDBNull(dtLocationDetails.Rows(0).Item("ExpiryDate")) Then
                ' A NULL ExpiryDate becomes the fixed literal here rather than DBNull, so
                ' @ExpiryDate always carries a real value. The literal lies inside SQL Server's
                ' datetime range, so binding it as DateTime does not overflow.
                ExpiryDate = #1/1/1900#
            Else
                ' The Object converts to Date by Visual Basic rules: a datetime column copies
                ' directly, while a text column must parse as a date under the current culture or
                ' the conversion throws into the outer catch.
                ExpiryDate = dtLocationDetails.Rows(0).Item("ExpiryDate")
            End If
            ' The query requires isActive = 1, so this column is never NULL here. xIsActive always
            ' takes the row's value.
            If IsDBNull(dtLocationDetails.Rows(0).Item("isActive")) Then
                xIsActive = False
            Else
                ' Because the query only returns rows with isActive = 1, the value read here is
                ' always the value that matched that filter, so @isActive never sends a false
                ' value from this method.
                xIsActive = dtLocationDetails.Rows(0).Item("isActive")
            End If
            If IsDBNull(dtLocationDetails.Rows(0).Item("UpdateAvailable")) Then
                xUpdateAvailable = False
            Else
                xUpdateAvailable = dtLocationDetails.Rows(0).Item("UpdateAvailable")
            End If
            If IsDBNull(dtLocationDetails.Rows(0).Item("SyncFrequency")) Then
                ' A NULL SyncFrequency becomes 0, which the procedure receives the same way as a
                ' stored 0.
                xSyncFrequency = 0
            Else
                xSyncFrequency = dtLocationDetails.Rows(0).Item("SyncFrequency")
            End If
            Dim Orientation As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Orientation")) Then
                Orientation = ""
            Else
                Orientation = dtLocationDetails.Rows(0).Item("Orientation")
            End If
            Dim BusinessName As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("BusinessName")) Then
                ' BusinessName is read here, before the local save, so it is available there as
                ' the replacement for an empty LocationName.
                BusinessName = ""
            Else
                BusinessName = dtLocationDetails.Rows(0).Item("BusinessName")
            End If
            Dim Address1 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Address1")) Then
                Address1 = ""
            Else
                Address1 = dtLocationDetails.Rows(0).Item("Address1")
            End If
            Dim Address2 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Address2")) Then
                Address2 = ""
            Else
                Address2 = dtLocationDetails.Rows(0).Item("Address2")
            End If
            Dim City As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("City")) Then
                City = ""
            Else
                City = dtLocationDetails.Rows(0).Item("City")
            End If
            Dim state As String
            ' The local is spelled in lower case, but Visual Basic names are case-insensitive, so
            ' this is the identifier later passed as @State.
            If IsDBNull(dtLocationDetails.Rows(0).Item("State")) Then
                state = ""
            Else
                state = dtLocationDetails.Rows(0).Item("State")
            End If
            Dim Zip As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Zip")) Then
                Zip = ""
            Else
                Zip = dtLocationDetails.Rows(0).Item("Zip")
            End If
            Dim Country As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Country")) Then
                Country = ""
            Else
                Country = dtLocationDetails.Rows(0).Item("Country")
            End If
            Dim Tel As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Tel")) Then
                Tel = ""
            Else
                Tel = dtLocationDetails.Rows(0).Item("Tel")
            End If

            Dim Fax As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Fax")) Then
                Fax = ""
            Else
                Fax = dtLocationDetails.Rows(0).Item("Fax")
            End If
            Dim Email As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Email")) Then
                Email = ""
            Else
                Email = dtLocationDetails.Rows(0).Item("Email")
            End If
            Dim ContactPerson As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("ContactPerson")) Then
                ContactPerson = ""
            Else
                ContactPerson = dtLocationDetails.Rows(0).Item("ContactPerson")
            End If
            ' A NULL ShowFeed turns the feed off. The same rule holds for ShowTime, ShowNews,
            ' ShowWeather, ShowHoroscope and ShowBanner below.
            If IsDBNull(dtLocationDetails.Rows(0).Item("ShowFeed")) Then
                xShowFeed = False
            Else
                xShowFeed = dtLocationDetails.Rows(0).Item("ShowFeed")
            End If
            Dim FeedBGColor As String
            ' The feed colours default to empty text, unlike the clock colours further down, which
            ' default to hex values.
            If IsDBNull(dtLocationDetails.Rows(0).Item("FeedBGColor")) Then
                FeedBGColor = ""
            Else
                ' The colour text is not parsed or checked here; whatever the column holds, empty
                ' or not, goes to @FeedBGColor as NVarChar text.
                FeedBGColor = dtLocationDetails.Rows(0).Item("FeedBGColor")
            End If
            Dim FeedTextColor As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("FeedTextColor")) Then
                FeedTextColor = ""
            Else
                FeedTextColor = dtLocationDetails.Rows(0).Item("FeedTextColor")
            End If
            Dim FeedFontType As String
            ' The feed styling defaults ("Arial Narrow", "Bold", "M", speed 30) fill in for NULLs.
            ' This way the local row always carries usable ticker settings.
            If IsDBNull(dtLocationDetails.Rows(0).Item("FeedFontType")) Then
                FeedFontType = "Arial Narrow"
            Else
                FeedFontType = dtLocationDetails.Rows(0).Item("FeedFontType")
            End If
            Dim FeedFontStyle As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("FeedFontStyle")) Then
                ' "Bold" and any other style text stay plain strings; this method does not map
                ' them to a font style value.
                FeedFontStyle = "Bold"
            Else
                FeedFontStyle = dtLocationDetails.Rows(0).Item("FeedFontStyle")
            End If
            Dim FeedFontSize As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("FeedFontSize")) Then
                ' Font size is held as a short text code, such as the "M" default, not as a
                ' number, so it goes out as NVarChar.
                FeedFontSize = "M"
            Else
                FeedFontSize = dtLocationDetails.Rows(0).Item("FeedFontSize")
            End If
            Dim FeedSpeed As Integer
            ' FeedSpeed is an Integer. A non-NULL value that cannot convert to a number throws and
            ' ends in the outer catch.
            If IsDBNull(dtLocationDetails.Rows(0).Item("FeedSpeed")) Then
                FeedSpeed = 30
            Else
                ' The Object converts to Integer by Visual Basic rules: a fractional value rounds
                ' to the nearest integer with ties going to the even one, so 30.5 becomes 30 and
                ' 31.5 becomes 32. A value outside the Integer range throws OverflowException into
                ' the outer catch.
                FeedSpeed = dtLocationDetails.Rows(0).Item("FeedSpeed")
            End If
            If IsDBNull(dtLocationDetails.Rows(0).Item("ShowTime")) Then
                ' This assigns the local declared at the top of the method, not a class field.
                xShowTime = False
            Else
                xShowTime = dtLocationDetails.Rows(0).Item("ShowTime")
            End If
            Dim TimeStyle As String
            ' The clock defaults are "12H", size "M", position "TR", font "Arial", black
            ' background "#000000" and white text "#FFFFFF". They apply only when the column is
            ' NULL; an empty string is kept as it is.
            If IsDBNull(dtLocationDetails.Rows(0).Item("TimeStyle")) Then
                TimeStyle = "12H"
            Else
                ' Any non-NULL text, including values other than "12H", is kept unchanged; this
                ' method does not check the clock style against a fixed set.
                TimeStyle = dtLocationDetails.Rows(0).Item("TimeStyle")
            End If
            Dim TimeSize As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("TimeSize")) Then
                TimeSize = "M"
            Else
                ' The clock size default matches the feed font size default: both use "M".
                TimeSize = dtLocationDetails.Rows(0).Item("TimeSize")
            End If
            Dim TimePosition As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("TimePosition")) Then
                TimePosition = "TR"
            Else
                TimePosition = dtLocationDetails.Rows(0).Item("TimePosition")
            End If
            Dim TimeFont As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("TimeFont")) Then
                TimeFont = "Arial"
            Else
                TimeFont = dtLocationDetails.Rows(0).Item("TimeFont")
            End If
            Dim TimeBackColor As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("TimeBackColor")) Then
                TimeBackColor = "#000000"
            Else
                ' A NULL column and a stored "#000000" send the same text, so the procedure cannot
                ' tell whether the server had a value.
                TimeBackColor = dtLocationDetails.Rows(0).Item("TimeBackColor")
            End If
            Dim TimeTextColor As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("TimeTextColor")) Then
                TimeTextColor = "#FFFFFF"
            Else
                TimeTextColor = dtLocationDetails.Rows(0).Item("TimeTextColor")
            End If
            If IsDBNull(dtLocationDetails.Rows(0).Item("ShowNews")) Then
                xShowNews = False
            Else
                xShowNews = dtLocationDetails.Rows(0).Item("ShowNews")
            End If
            If IsDBNull(dtLocationDetails.Rows(0).Item("ShowWeather")) Then
                xShowWeather = False
            Else
                xShowWeather = dtLocationDetails.Rows(0).Item("ShowWeather")
            End If
            If IsDBNull(dtLocationDetails.Rows(0).Item("ShowHoroscope")) Then
                xShowHoroscope = False
            Else
                xShowHoroscope = dtLocationDetails.Rows(0).Item("ShowHoroscope")
            End If
            If IsDBNull(dtLocationDetails.Rows(0).Item("HomePage")) Then
                ' An empty xHomePage after this read may come from either a NULL column or a
                ' stored empty string; both reach @HomePage as "".
                xHomePage = ""
            Else
                xHomePage = dtLocationDetails.Rows(0).Item("HomePage")
            End If
            If IsDBNull(dtLocationDetails.Rows(0).Item("ShowBanner")) Then
                xShowBanner = False
            Else
                xShowBanner = dtLocationDetails.Rows(0).Item("ShowBanner")
            End If
            If IsDBNull(dtLocationDetails.Rows(0).Item("TransitionType")) Then
                ' A NULL TransitionType becomes 0.
                xTransitionType = 0
            Else
                ' The column converts to the type of xTransitionType, so a NULL and a stored 0
                ' both reach @TransitionType as 0.
                xTransitionType = dtLocationDetails.Rows(0).Item("TransitionType")
            End If
            If IsDBNull(dtLocationDetails.Rows(0).Item("DriveForFolders")) Then
                ' xDriveForFolders is declared outside this method and is not among the procedure
                ' parameters below. This value therefore stays in the field for other code and is
                ' not written to the local database by this method.
                xDriveForFolders = ""
            Else
                xDriveForFolders = dtLocationDetails.Rows(0).Item("DriveForFolders")
            End If
            Dim MonitorState As Boolean
            If IsDBNull(dtLocationDetails.Rows(0).Item("MonitorState")) Then
                MonitorState = False
            Else
                MonitorState = dtLocationDetails.Rows(0).Item("MonitorState")
            End If
            If IsDBNull(dtLocationDetails.Rows(0).Item("LogTextData")) Then
                ' Like xDriveForFolders, xLogTextData is declared outside this method and is not
                ' passed to UpdateLocationDetails, so only the field receives it.
                xLogTextData = False
            Else
                xLogTextData = dtLocationDetails.Rows(0).Item("LogTextData")
            End If
            Dim LastStatusDate As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("LastStatusDate")) Then
                LastStatusDate = ""
            Else
                LastStatusDate = dtLocationDetails.Rows(0).Item("LastStatusDate")
            End If
            Dim LastStatusTime As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("LastStatusTime")) Then
                LastStatusTime = ""
            Else
                LastStatusTime = dtLocationDetails.Rows(0).Item("LastStatusTime")
            End If
            Dim MinutesLastActive As Integer
            If IsDBNull(dtLocationDetails.Rows(0).Item("MinutesLastActive")) Then
                MinutesLastActive = 15
            Else
                MinutesLastActive = dtLocationDetails.Rows(0).Item("MinutesLastActive")
            End If

            ' The day flags are held as String. A NULL becomes the text "False", and a Boolean
            ' column value becomes "True" or "False". The procedure therefore receives text, not a
            ' bit.
            Dim Monday As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Monday")) Then
                ' Assigning the Boolean False to a String stores the text "False" with a capital
                ' F. That is the same spelling Visual Basic produces when it converts a non-NULL
                ' false bit value.
                Monday = False
            Else
                ' A true bit value becomes "True". A text column would be copied as it is, and a
                ' numeric column would arrive as its digits, such as "1", so the procedure
                ' receives whatever form the server column yields.
                Monday = dtLocationDetails.Rows(0).Item("Monday")
            End If
            Dim Tuesday As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Tuesday")) Then
                Tuesday = False
            Else
                Tuesday = dtLocationDetails.Rows(0).Item("Tuesday")
            End If
            Dim Wednesday As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Wednesday")) Then
                Wednesday = False
            Else
                Wednesday = dtLocationDetails.Rows(0).Item("Wednesday")
            End If
            Dim Thursday As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Thursday")) Then
                Thursday = False
            Else
                Thursday = dtLocationDetails.Rows(0).Item("Thursday")
            End If
            Dim Friday As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Friday")) Then
                Friday = False
            Else
                Friday = dtLocationDetails.Rows(0).Item("Friday")
            End If
            Dim Saturday As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Saturday")) Then
                Saturday = False
            Else
                Saturday = dtLocationDetails.Rows(0).Item("Saturday")
            End If
            Dim Sunday As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Sunday")) Then
                Sunday = False
            Else
                ' Sunday is read last among the day flags, while its slots are read second, right
                ' after Saturday. The two orders are independent because every parameter binds by
                ' name.
                Sunday = dtLocationDetails.Rows(0).Item("Sunday")
            End If

            ' The weekly schedule has 7 days × 48 half-hour slots, which makes 336 columns. Each
            ' column is named day prefix + start HHMM + "_" + end HHMM, and the last slot of each
            ' day ends at 2400. For example, Sa0930_1000 covers 09:30 to 10:00.
            Dim Sa0000_0030 As String
            ' Every slot follows the same rule: a NULL becomes "False". Like the day flags, each
            ' value is held as String and sent as text.
            If IsDBNull(dtLocationDetails.Rows(0).Item("Sa0000_0030")) Then
                ' In the command built below, @Sa0000_0030 is parameter 49, right after the 48
                ' parameters from @LocationID through @Sunday. Each later slot moves one place
                ' further along.
                Sa0000_0030 = False
            Else
                Sa0000_0030 = dtLocationDetails.Rows(0).Item("Sa0000_0030")
            End If
            Dim Sa0030_0100 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Sa0030_0100")) Then
                ' Each slot costs two lookups by name on the same row, one in IsDBNull and one for
                ' the value, so the 336 slot columns take 672 lookups in all. A name that matches
                ' no server column throws at the first of the two.
                Sa0030_0100 = False
            Else
                Sa0030_0100 = dtLocationDetails.Rows(0).Item("Sa0030_0100")
            End If
            Dim Sa0100_0130 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Sa0100_0130")) Then
                Sa0100_0130 = False
            Else
                Sa0100_0130 = dtLocationDetails.Rows(0).Item("Sa0100_0130")
            End If
            Dim Sa0130_0200 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Sa0130_0200")) Then
                Sa0130_0200 = False
            Else
                Sa0130_0200 = dtLocationDetails.Rows(0).Item("Sa0130_0200")
            End If
            Dim Sa0200_0230 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Sa0200_0230")) Then
                ' Sa0200_0230 is index 4 within Saturday, from 2 × 2 + 0, and covers minutes 120
                ' to 150 after midnight. The index is twice the start hour, plus one when the
                ' start minute is 30.
                Sa0200_0230 = False
            Else
                Sa0200_0230 = dtLocationDetails.Rows(0).Item("Sa0200_0230")
            End If
            Dim Sa0230_0300 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Sa0230_0300")) Then
                Sa0230_0300 = False
            Else
                Sa0230_0300 = dtLocationDetails.Rows(0).Item("Sa0230_0300")
            End If

            Dim Sa0300_0330 As String
            ' The four digits after the day prefix give the start time and the four after the
            ' underscore give the end. Sa0300_0330 runs from 03:00 to 03:30, and the next column,
            ' Sa0330_0400, begins exactly where it stops, so the 48 columns leave no gap in the
            ' day.
            If IsDBNull(dtLocationDetails.Rows(0).Item("Sa0300_0330")) Then
                Sa0300_0330 = False
            Else
                Sa0300_0330 = dtLocationDetails.Rows(0).Item("Sa0300_0330")
            End If
            Dim Sa0330_0400 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Sa0330_0400")) Then
                Sa0330_0400 = False
            Else
                Sa0330_0400 = dtLocationDetails.Rows(0).Item("Sa0330_0400")
            End If
            Dim Sa0400_0430 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Sa0400_0430")) Then
                Sa0400_0430 = False
            Else
                Sa0400_0430 = dtLocationDetails.Rows(0).Item("Sa0400_0430")
            End If
            Dim Sa0430_0500 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Sa0430_0500")) Then
                Sa0430_0500 = False
            Else
                Sa0430_0500 = dtLocationDetails.Rows(0).Item("Sa0430_0500")
            End If
            Dim Sa0500_0530 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Sa0500_0530")) Then
                Sa0500_0530 = False
            Else
                Sa0500_0530 = dtLocationDetails.Rows(0).Item("Sa0500_0530")
            End If
            Dim Sa0530_0600 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Sa0530_0600")) Then
                Sa0530_0600 = False
            Else
                Sa0530_0600 = dtLocationDetails.Rows(0).Item("Sa0530_0600")
            End If
            Dim Sa0600_0630 As String
            ' Sa0600_0630 is Saturday index 12 (6 × 2) and becomes parameter 61 in the command, 49
            ' + 12. The same rule holds for any Saturday slot: its parameter number is 49 plus its
            ' index.
            If IsDBNull(dtLocationDetails.Rows(0).Item("Sa0600_0630")) Then
                Sa0600_0630 = False
            Else
                Sa0600_0630 = dtLocationDetails.Rows(0).Item("Sa0600_0630")
            End If
            Dim Sa0630_0700 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Sa0630_0700")) Then
                Sa0630_0700 = False
            Else
                Sa0630_0700 = dtLocationDetails.Rows(0).Item("Sa0630_0700")
            End If
            Dim Sa0700_0730 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Sa0700_0730")) Then
                Sa0700_0730 = False
            Else
                Sa0700_0730 = dtLocationDetails.Rows(0).Item("Sa0700_0730")
            End If
            Dim Sa0730_0800 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Sa0730_0800")) Then
                Sa0730_0800 = False
            Else
                Sa0730_0800 = dtLocationDetails.Rows(0).Item("Sa0730_0800")
            End If
            Dim Sa0800_0830 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Sa0800_0830")) Then
                Sa0800_0830 = False
            Else
                Sa0800_0830 = dtLocationDetails.Rows(0).Item("Sa0800_0830")
            End If
            Dim Sa0830_0900 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Sa0830_0900")) Then
                Sa0830_0900 = False
            Else
                Sa0830_0900 = dtLocationDetails.Rows(0).Item("Sa0830_0900")
            End If
            Dim Sa0900_0930 As String
            ' Sa0900_0930 is index 18 and starts at minute 540. Multiplying any index by 30 gives
            ' its start minute, here 18 × 30 = 540.
            If IsDBNull(dtLocationDetails.Rows(0).Item("Sa0900_0930")) Then
                Sa0900_0930 = False
            Else
                Sa0900_0930 = dtLocationDetails.Rows(0).Item("Sa0900_0930")
            End If
            Dim Sa0930_1000 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Sa0930_1000")) Then
                Sa0930_1000 = False
            Else
                Sa0930_1000 = dtLocationDetails.Rows(0).Item("Sa0930_1000")
            End If
            Dim Sa1000_1030 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Sa1000_1030")) Then
                Sa1000_1030 = False
            Else
                Sa1000_1030 = dtLocationDetails.Rows(0).Item("Sa1000_1030")
            End If
            Dim Sa1030_1100 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Sa1030_1100")) Then
                Sa1030_1100 = False
            Else
                Sa1030_1100 = dtLocationDetails.Rows(0).Item("Sa1030_1100")
            End If
            Dim Sa1100_1130 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Sa1100_1130")) Then
                Sa1100_1130 = False
            Else
                Sa1100_1130 = dtLocationDetails.Rows(0).Item("Sa1100_1130")
            End If
            Dim Sa1130_1200 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Sa1130_1200")) Then
                Sa1130_1200 = False
            Else
                Sa1130_1200 = dtLocationDetails.Rows(0).Item("Sa1130_1200")
            End If
            Dim Sa1200_1230 As String
            ' Sa1200_1230 is index 24, the first slot of the second half of the day: indices 0 to
            ' 23 cover the hours before noon and 24 to 47 the hours after.
            If IsDBNull(dtLocationDetails.Rows(0).Item("Sa1200_1230")) Then
                Sa1200_1230 = False
            Else
                Sa1200_1230 = dtLocationDetails.Rows(0).Item("Sa1200_1230")
            End If
            Dim Sa1230_1300 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Sa1230_1300")) Then
                Sa1230_1300 = False
            Else
                Sa1230_1300 = dtLocationDetails.Rows(0).Item("Sa1230_1300")
            End If
            Dim Sa1300_1330 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Sa1300_1330")) Then
                Sa1300_1330 = False
            Else
                Sa1300_1330 = dtLocationDetails.Rows(0).Item("Sa1300_1330")
            End If
            Dim Sa1330_1400 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Sa1330_1400")) Then
                Sa1330_1400 = False
            Else
                Sa1330_1400 = dtLocationDetails.Rows(0).Item("Sa1330_1400")
            End If
            Dim Sa1400_1430 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Sa1400_1430")) Then
                Sa1400_1430 = False
            Else
                Sa1400_1430 = dtLocationDetails.Rows(0).Item("Sa1400_1430")
            End If
            Dim Sa1430_1500 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Sa1430_1500")) Then
                Sa1430_1500 = False
            Else
                Sa1430_1500 = dtLocationDetails.Rows(0).Item("Sa1430_1500")
            End If
            Dim Sa1500_1530 As String
            ' Sa1500_1530 is index 30, from 15 × 2, and becomes parameter 79 in the command.
            If IsDBNull(dtLocationDetails.Rows(0).Item("Sa1500_1530")) Then
                Sa1500_1530 = False
            Else
                Sa1500_1530 = dtLocationDetails.Rows(0).Item("Sa1500_1530")
            End If
            Dim Sa1530_1600 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Sa1530_1600")) Then
                Sa1530_1600 = False
            Else
                Sa1530_1600 = dtLocationDetails.Rows(0).Item("Sa1530_1600")
            End If
            Dim Sa1600_1630 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Sa1600_1630")) Then
                Sa1600_1630 = False
            Else
                Sa1600_1630 = dtLocationDetails.Rows(0).Item("Sa1600_1630")
            End If
            Dim Sa1630_1700 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Sa1630_1700")) Then
                Sa1630_1700 = False
            Else
                Sa1630_1700 = dtLocationDetails.Rows(0).Item("Sa1630_1700")
            End If
            Dim Sa1700_1730 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Sa1700_1730")) Then
                Sa1700_1730 = False
            Else
                Sa1700_1730 = dtLocationDetails.Rows(0).Item("Sa1700_1730")
            End If
            Dim Sa1730_1800 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Sa1730_1800")) Then
                Sa1730_1800 = False
            Else
                Sa1730_1800 = dtLocationDetails.Rows(0).Item("Sa1730_1800")
            End If

            Dim Sa1800_1830 As String
            ' From Sa1800_1830, index 36, twelve slots remain in Saturday: indices 36 through 47,
            ' covering 18:00 to midnight.
            If IsDBNull(dtLocationDetails.Rows(0).Item("Sa1800_1830")) Then
                Sa1800_1830 = False
            Else
                Sa1800_1830 = dtLocationDetails.Rows(0).Item("Sa1800_1830")
            End If
            Dim Sa1830_1900 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Sa1830_1900")) Then
                Sa1830_1900 = False
            Else
                Sa1830_1900 = dtLocationDetails.Rows(0).Item("Sa1830_1900")
            End If
            Dim Sa1900_1930 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Sa1900_1930")) Then
                Sa1900_1930 = False
            Else
                Sa1900_1930 = dtLocationDetails.Rows(0).Item("Sa1900_1930")
            End If
            Dim Sa1930_2000 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Sa1930_2000")) Then
                Sa1930_2000 = False
            Else
                Sa1930_2000 = dtLocationDetails.Rows(0).Item("Sa1930_2000")
            End If
            Dim Sa2000_2030 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Sa2000_2030")) Then
                Sa2000_2030 = False
            Else
                Sa2000_2030 = dtLocationDetails.Rows(0).Item("Sa2000_2030")
            End If
            Dim Sa2030_2100 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Sa2030_2100")) Then
                Sa2030_2100 = False
            Else
                Sa2030_2100 = dtLocationDetails.Rows(0).Item("Sa2030_2100")
            End If
            Dim Sa2100_2130 As String
            ' Sa2100_2130 is index 42 and covers minutes 1260 to 1290 of Saturday.
            If IsDBNull(dtLocationDetails.Rows(0).Item("Sa2100_2130")) Then
                Sa2100_2130 = False
            Else
                Sa2100_2130 = dtLocationDetails.Rows(0).Item("Sa2100_2130")
            End If
            Dim Sa2130_2200 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Sa2130_2200")) Then
                Sa2130_2200 = False
            Else
                Sa2130_2200 = dtLocationDetails.Rows(0).Item("Sa2130_2200")
            End If

            Dim Sa2200_2230 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Sa2200_2230")) Then
                Sa2200_2230 = False
            Else
                Sa2200_2230 = dtLocationDetails.Rows(0).Item("Sa2200_2230")
            End If
            Dim Sa2230_2300 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Sa2230_2300")) Then
                Sa2230_2300 = False
            Else
                Sa2230_2300 = dtLocationDetails.Rows(0).Item("Sa2230_2300")
            End If
            Dim Sa2300_2330 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Sa2300_2330")) Then
                Sa2300_2330 = False
            Else
                Sa2300_2330 = dtLocationDetails.Rows(0).Item("Sa2300_2330")
            End If
            Dim Sa2330_2400 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Sa2330_2400")) Then
                ' Sa2330_2400 is Saturday's last slot, index 47 and parameter 96. Its name ends at
                ' 2400 rather than 0000, so the end time is numerically larger than the start in
                ' every column name; here that is minute 1410 to minute 1440.
                Sa2330_2400 = False
            Else
                Sa2330_2400 = dtLocationDetails.Rows(0).Item("Sa2330_2400")
            End If

            ' The Sunday slots follow the same 48-slot pattern. The code goes through the days in
            ' the order Sa, Su, Mo, Tu, We, Th, Fr, and the parameters below keep that order.
            Dim Su0000_0030 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Su0000_0030")) Then
                ' Sunday comes second in both the reads and the parameters, so its slots are
                ' offset by 48: Su0000_0030 is overall slot 48 and parameter 97.
                Su0000_0030 = False
            Else
                Su0000_0030 = dtLocationDetails.Rows(0).Item("Su0000_0030")
            End If
            Dim Su0030_0100 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Su0030_0100")) Then
                Su0030_0100 = False
            Else
                Su0030_0100 = dtLocationDetails.Rows(0).Item("Su0030_0100")
            End If
            Dim Su0100_0130 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Su0100_0130")) Then
                Su0100_0130 = False
            Else
                Su0100_0130 = dtLocationDetails.Rows(0).Item("Su0100_0130")
            End If
            Dim Su0130_0200 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Su0130_0200")) Then
                Su0130_0200 = False
            Else
                Su0130_0200 = dtLocationDetails.Rows(0).Item("Su0130_0200")
            End If
            Dim Su0200_0230 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Su0200_0230")) Then
                Su0200_0230 = False
            Else
                Su0200_0230 = dtLocationDetails.Rows(0).Item("Su0200_0230")
            End If
            Dim Su0230_0300 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Su0230_0300")) Then
                Su0230_0300 = False
            Else
                Su0230_0300 = dtLocationDetails.Rows(0).Item("Su0230_0300")
            End If
            Dim Su0300_0330 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Su0300_0330")) Then
                ' Su0300_0330 is Sunday index 6, overall slot 54 (48 + 6), and parameter 103.
                Su0300_0330 = False
            Else
                Su0300_0330 = dtLocationDetails.Rows(0).Item("Su0300_0330")
            End If
            Dim Su0330_0400 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Su0330_0400")) Then
                Su0330_0400 = False
            Else
                Su0330_0400 = dtLocationDetails.Rows(0).Item("Su0330_0400")
            End If
            Dim Su0400_0430 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Su0400_0430")) Then
                Su0400_0430 = False
            Else
                Su0400_0430 = dtLocationDetails.Rows(0).Item("Su0400_0430")
            End If
            Dim Su0430_0500 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Su0430_0500")) Then
                Su0430_0500 = False
            Else
                Su0430_0500 = dtLocationDetails.Rows(0).Item("Su0430_0500")
            End If

            Dim Su0500_0530 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Su0500_0530")) Then
                Su0500_0530 = False
            Else
                Su0500_0530 = dtLocationDetails.Rows(0).Item("Su0500_0530")
            End If
            Dim Su0530_0600 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Su0530_0600")) Then
                Su0530_0600 = False
            Else
                Su0530_0600 = dtLocationDetails.Rows(0).Item("Su0530_0600")
            End If
            Dim Su0600_0630 As String
            ' Su0600_0630 is Sunday index 12, overall slot 60 and parameter 109. The Saturday slot
            ' with the same index, Sa0600_0630, sits exactly 48 parameters earlier.
            If IsDBNull(dtLocationDetails.Rows(0).Item("Su0600_0630")) Then
                Su0600_0630 = False
            Else
                Su0600_0630 = dtLocationDetails.Rows(0).Item("Su0600_0630")
            End If
            Dim Su0630_0700 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Su0630_0700")) Then
                Su0630_0700 = False
            Else
                Su0630_0700 = dtLocationDetails.Rows(0).Item("Su0630_0700")
            End If
            Dim Su0700_0730 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Su0700_0730")) Then
                Su0700_0730 = False
            Else
                Su0700_0730 = dtLocationDetails.Rows(0).Item("Su0700_0730")
            End If
            Dim Su0730_0800 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Su0730_0800")) Then
                Su0730_0800 = False
            Else
                Su0730_0800 = dtLocationDetails.Rows(0).Item("Su0730_0800")
            End If
            Dim Su0800_0830 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Su0800_0830")) Then
                Su0800_0830 = False
            Else
                Su0800_0830 = dtLocationDetails.Rows(0).Item("Su0800_0830")
            End If

            Dim Su0830_0900 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Su0830_0900")) Then
                Su0830_0900 = False
            Else
                Su0830_0900 = dtLocationDetails.Rows(0).Item("Su0830_0900")
            End If
            Dim Su0900_0930 As String
            ' Su0900_0930 is index 18, overall slot 66 and parameter 115.
            If IsDBNull(dtLocationDetails.Rows(0).Item("Su0900_0930")) Then
                Su0900_0930 = False
            Else
                Su0900_0930 = dtLocationDetails.Rows(0).Item("Su0900_0930")
            End If
            Dim Su0930_1000 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Su0930_1000")) Then
                Su0930_1000 = False
            Else
                Su0930_1000 = dtLocationDetails.Rows(0).Item("Su0930_1000")
            End If
            Dim Su1000_1030 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Su1000_1030")) Then
                Su1000_1030 = False
            Else
                Su1000_1030 = dtLocationDetails.Rows(0).Item("Su1000_1030")
            End If
            Dim Su1030_1100 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Su1030_1100")) Then
                Su1030_1100 = False
            Else
                Su1030_1100 = dtLocationDetails.Rows(0).Item("Su1030_1100")
            End If
            Dim Su1100_1130 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Su1100_1130")) Then
                Su1100_1130 = False
            Else
                Su1100_1130 = dtLocationDetails.Rows(0).Item("Su1100_1130")
            End If
            Dim Su1130_1200 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Su1130_1200")) Then
                Su1130_1200 = False
            Else
                Su1130_1200 = dtLocationDetails.Rows(0).Item("Su1130_1200")
            End If
            Dim Su1200_1230 As String
            ' Su1200_1230 starts the second half of Sunday at index 24, which is overall slot 72
            ' and parameter 121.
            If IsDBNull(dtLocationDetails.Rows(0).Item("Su1200_1230")) Then
                Su1200_1230 = False
            Else
                Su1200_1230 = dtLocationDetails.Rows(0).Item("Su1200_1230")
            End If
            Dim Su1230_1300 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Su1230_1300")) Then
                Su1230_1300 = False
            Else
                Su1230_1300 = dtLocationDetails.Rows(0).Item("Su1230_1300")
            End If
            Dim Su1300_1330 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Su1300_1330")) Then
                Su1300_1330 = False
            Else
                Su1300_1330 = dtLocationDetails.Rows(0).Item("Su1300_1330")
            End If

            Dim Su1330_1400 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Su1330_1400")) Then
                Su1330_1400 = False
            Else
                Su1330_1400 = dtLocationDetails.Rows(0).Item("Su1330_1400")
            End If
            Dim Su1400_1430 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Su1400_1430")) Then
                Su1400_1430 = False
            Else
                Su1400_1430 = dtLocationDetails.Rows(0).Item("Su1400_1430")
            End If
            Dim Su1430_1500 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Su1430_1500")) Then
                Su1430_1500 = False
            Else
                Su1430_1500 = dtLocationDetails.Rows(0).Item("Su1430_1500")
            End If
            Dim Su1500_1530 As String
            ' Su1500_1530 is index 30, overall slot 78 and parameter 127.
            If IsDBNull(dtLocationDetails.Rows(0).Item("Su1500_1530")) Then
                Su1500_1530 = False
            Else
                Su1500_1530 = dtLocationDetails.Rows(0).Item("Su1500_1530")
            End If
            Dim Su1530_1600 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Su1530_1600")) Then
                Su1530_1600 = False
            Else
                Su1530_1600 = dtLocationDetails.Rows(0).Item("Su1530_1600")
            End If
            Dim Su1600_1630 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Su1600_1630")) Then
                Su1600_1630 = False
            Else
                Su1600_1630 = dtLocationDetails.Rows(0).Item("Su1600_1630")
            End If
            Dim Su1630_1700 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Su1630_1700")) Then
                Su1630_1700 = False
            Else
                Su1630_1700 = dtLocationDetails.Rows(0).Item("Su1630_1700")
            End If
            Dim Su1700_1730 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Su1700_1730")) Then
                Su1700_1730 = False
            Else
                Su1700_1730 = dtLocationDetails.Rows(0).Item("Su1700_1730")
            End If
            Dim Su1730_1800 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Su1730_1800")) Then
                Su1730_1800 = False
            Else
                Su1730_1800 = dtLocationDetails.Rows(0).Item("Su1730_1800")
            End If

            Dim Su1800_1830 As String
            ' Su1800_1830 is index 36, overall slot 84 and parameter 133.
            If IsDBNull(dtLocationDetails.Rows(0).Item("Su1800_1830")) Then
                Su1800_1830 = False
            Else
                Su1800_1830 = dtLocationDetails.Rows(0).Item("Su1800_1830")
            End If
            Dim Su1830_1900 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Su1830_1900")) Then
                Su1830_1900 = False
            Else
                Su1830_1900 = dtLocationDetails.Rows(0).Item("Su1830_1900")
            End If
            Dim Su1900_1930 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Su1900_1930")) Then
                Su1900_1930 = False
            Else
                Su1900_1930 = dtLocationDetails.Rows(0).Item("Su1900_1930")
            End If
            Dim Su1930_2000 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Su1930_2000")) Then
                Su1930_2000 = False
            Else
                Su1930_2000 = dtLocationDetails.Rows(0).Item("Su1930_2000")
            End If
            Dim Su2000_2030 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Su2000_2030")) Then
                Su2000_2030 = False
            Else
                Su2000_2030 = dtLocationDetails.Rows(0).Item("Su2000_2030")
            End If
            Dim Su2030_2100 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Su2030_2100")) Then
                Su2030_2100 = False
            Else
                Su2030_2100 = dtLocationDetails.Rows(0).Item("Su2030_2100")
            End If
            Dim Su2100_2130 As String
            ' Su2100_2130 is index 42, overall slot 90 and parameter 139.
            If IsDBNull(dtLocationDetails.Rows(0).Item("Su2100_2130")) Then
                Su2100_2130 = False
            Else
                Su2100_2130 = dtLocationDetails.Rows(0).Item("Su2100_2130")
            End If
            Dim Su2130_2200 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Su2130_2200")) Then
                Su2130_2200 = False
            Else
                Su2130_2200 = dtLocationDetails.Rows(0).Item("Su2130_2200")
            End If

            Dim Su2200_2230 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Su2200_2230")) Then
                Su2200_2230 = False
            Else
                Su2200_2230 = dtLocationDetails.Rows(0).Item("Su2200_2230")
            End If
            Dim Su2230_2300 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Su2230_2300")) Then
                Su2230_2300 = False
            Else
                Su2230_2300 = dtLocationDetails.Rows(0).Item("Su2230_2300")
            End If
            Dim Su2300_2330 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Su2300_2330")) Then
                Su2300_2330 = False
            Else
                Su2300_2330 = dtLocationDetails.Rows(0).Item("Su2300_2330")
            End If
            Dim Su2330_2400 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Su2330_2400")) Then
                ' Su2330_2400 closes Sunday at index 47, overall slot 95 and parameter 144. The
                ' Monday block that follows begins at overall slot 96.
                Su2330_2400 = False
            Else
                Su2330_2400 = dtLocationDetails.Rows(0).Item("Su2330_2400")
            End If

            ' The Monday slots follow the same 48-slot pattern and the same NULL-to-"False" rule.
            Dim Mo0000_0030 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Mo0000_0030")) Then
                ' Monday is the third day in this order, so its slots are offset by 96:
                ' Mo0000_0030 is overall slot 96 and parameter 145, even though the Monday day
                ' flag was the first flag read.
                Mo0000_0030 = False
            Else
                Mo0000_0030 = dtLocationDetails.Rows(0).Item("Mo0000_0030")
            End If
            Dim Mo0030_0100 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Mo0030_0100")) Then
                Mo0030_0100 = False
            Else
                Mo0030_0100 = dtLocationDetails.Rows(0).Item("Mo0030_0100")
            End If
            Dim Mo0100_0130 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Mo0100_0130")) Then
                Mo0100_0130 = False
            Else
                Mo0100_0130 = dtLocationDetails.Rows(0).Item("Mo0100_0130")
            End If
            Dim Mo0130_0200 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Mo0130_0200")) Then
                Mo0130_0200 = False
            Else
                Mo0130_0200 = dtLocationDetails.Rows(0).Item("Mo0130_0200")
            End If
            Dim Mo0200_0230 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Mo0200_0230")) Then
                Mo0200_0230 = False
            Else
                Mo0200_0230 = dtLocationDetails.Rows(0).Item("Mo0200_0230")
            End If
            Dim Mo0230_0300 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Mo0230_0300")) Then
                Mo0230_0300 = False
            Else
                Mo0230_0300 = dtLocationDetails.Rows(0).Item("Mo0230_0300")
            End If
            Dim Mo0300_0330 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Mo0300_0330")) Then
                Mo0300_0330 = False
            Else
                Mo0300_0330 = dtLocationDetails.Rows(0).Item("Mo0300_0330")
            End If
            Dim Mo0330_0400 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Mo0330_0400")) Then
                Mo0330_0400 = False
            Else
                Mo0330_0400 = dtLocationDetails.Rows(0).Item("Mo0330_0400")
            End If
            Dim Mo0400_0430 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Mo0400_0430")) Then
                Mo0400_0430 = False
            Else
                Mo0400_0430 = dtLocationDetails.Rows(0).Item("Mo0400_0430")
            End If
            Dim Mo0430_0500 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Mo0430_0500")) Then
                Mo0430_0500 = False
            Else
                Mo0430_0500 = dtLocationDetails.Rows(0).Item("Mo0430_0500")
            End If
            Dim Mo0500_0530 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Mo0500_0530")) Then
                Mo0500_0530 = False
            Else
                Mo0500_0530 = dtLocationDetails.Rows(0).Item("Mo0500_0530")
            End If
            Dim Mo0530_0600 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Mo0530_0600")) Then
                Mo0530_0600 = False
            Else
                Mo0530_0600 = dtLocationDetails.Rows(0).Item("Mo0530_0600")
            End If
            Dim Mo0600_0630 As String
            ' Mo0600_0630 is Monday index 12, overall slot 108 and parameter 157.
            If IsDBNull(dtLocationDetails.Rows(0).Item("Mo0600_0630")) Then
                Mo0600_0630 = False
            Else
                Mo0600_0630 = dtLocationDetails.Rows(0).Item("Mo0600_0630")
            End If
            Dim Mo0630_0700 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Mo0630_0700")) Then
                Mo0630_0700 = False
            Else
                Mo0630_0700 = dtLocationDetails.Rows(0).Item("Mo0630_0700")
            End If
            Dim Mo0700_0730 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Mo0700_0730")) Then
                Mo0700_0730 = False
            Else
                Mo0700_0730 = dtLocationDetails.Rows(0).Item("Mo0700_0730")
            End If
            Dim Mo0730_0800 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Mo0730_0800")) Then
                Mo0730_0800 = False
            Else
                Mo0730_0800 = dtLocationDetails.Rows(0).Item("Mo0730_0800")
            End If
            Dim Mo0800_0830 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Mo0800_0830")) Then
                Mo0800_0830 = False
            Else
                Mo0800_0830 = dtLocationDetails.Rows(0).Item("Mo0800_0830")
            End If
            Dim Mo0830_0900 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Mo0830_0900")) Then
                Mo0830_0900 = False
            Else
                Mo0830_0900 = dtLocationDetails.Rows(0).Item("Mo0830_0900")
            End If
            Dim Mo0900_0930 As String
            ' Mo0900_0930 is index 18, overall slot 114 and parameter 163.
            If IsDBNull(dtLocationDetails.Rows(0).Item("Mo0900_0930")) Then
                Mo0900_0930 = False
            Else
                Mo0900_0930 = dtLocationDetails.Rows(0).Item("Mo0900_0930")
            End If
            Dim Mo0930_1000 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Mo0930_1000")) Then
                Mo0930_1000 = False
            Else
                Mo0930_1000 = dtLocationDetails.Rows(0).Item("Mo0930_1000")
            End If
            Dim Mo1000_1030 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Mo1000_1030")) Then
                Mo1000_1030 = False
            Else
                Mo1000_1030 = dtLocationDetails.Rows(0).Item("Mo1000_1030")
            End If
            Dim Mo1030_1100 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Mo1030_1100")) Then
                Mo1030_1100 = False
            Else
                Mo1030_1100 = dtLocationDetails.Rows(0).Item("Mo1030_1100")
            End If
            Dim Mo1100_1130 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Mo1100_1130")) Then
                Mo1100_1130 = False
            Else
                Mo1100_1130 = dtLocationDetails.Rows(0).Item("Mo1100_1130")
            End If
            Dim Mo1130_1200 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Mo1130_1200")) Then
                Mo1130_1200 = False
            Else
                Mo1130_1200 = dtLocationDetails.Rows(0).Item("Mo1130_1200")
            End If
            Dim Mo1200_1230 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Mo1200_1230")) Then
                Mo1200_1230 = False
            Else
                Mo1200_1230 = dtLocationDetails.Rows(0).Item("Mo1200_1230")
            End If
            Dim Mo1230_1300 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Mo1230_1300")) Then
                Mo1230_1300 = False
            Else
                Mo1230_1300 = dtLocationDetails.Rows(0).Item("Mo1230_1300")
            End If
            Dim Mo1300_1330 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Mo1300_1330")) Then
                Mo1300_1330 = False
            Else
                Mo1300_1330 = dtLocationDetails.Rows(0).Item("Mo1300_1330")
            End If
            Dim Mo1330_1400 As String
            ' Traced through the name, Mo1330_1400 starts at hour 13, minute 30. Its index is 13 ×
            ' 2 + 1 = 27, its start minute is 27 × 30 = 810, its overall slot is 96 + 27 = 123,
            ' and its parameter number is 49 + 123 = 172.
            If IsDBNull(dtLocationDetails.Rows(0).Item("Mo1330_1400")) Then
                Mo1330_1400 = False
            Else
                Mo1330_1400 = dtLocationDetails.Rows(0).Item("Mo1330_1400")
            End If
            Dim Mo1400_1430 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Mo1400_1430")) Then
                Mo1400_1430 = False
            Else
                Mo1400_1430 = dtLocationDetails.Rows(0).Item("Mo1400_1430")
            End If
            Dim Mo1430_1500 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Mo1430_1500")) Then
                Mo1430_1500 = False
            Else
                Mo1430_1500 = dtLocationDetails.Rows(0).Item("Mo1430_1500")
            End If
            Dim Mo1500_1530 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Mo1500_1530")) Then
                Mo1500_1530 = False
            Else
                Mo1500_1530 = dtLocationDetails.Rows(0).Item("Mo1500_1530")
            End If
            Dim Mo1530_1600 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Mo1530_1600")) Then
                Mo1530_1600 = False
            Else
                Mo1530_1600 = dtLocationDetails.Rows(0).Item("Mo1530_1600")
            End If
            Dim Mo1600_1630 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Mo1600_1630")) Then
                Mo1600_1630 = False
            Else
                Mo1600_1630 = dtLocationDetails.Rows(0).Item("Mo1600_1630")
            End If
            Dim Mo1630_1700 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Mo1630_1700")) Then
                Mo1630_1700 = False
            Else
                Mo1630_1700 = dtLocationDetails.Rows(0).Item("Mo1630_1700")
            End If
            Dim Mo1700_1730 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Mo1700_1730")) Then
                Mo1700_1730 = False
            Else
                Mo1700_1730 = dtLocationDetails.Rows(0).Item("Mo1700_1730")
            End If
            Dim Mo1730_1800 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Mo1730_1800")) Then
                Mo1730_1800 = False
            Else
                Mo1730_1800 = dtLocationDetails.Rows(0).Item("Mo1730_1800")
            End If

            Dim Mo1800_1830 As String
            ' Mo1800_1830 is index 36, overall slot 132 and parameter 181.
            If IsDBNull(dtLocationDetails.Rows(0).Item("Mo1800_1830")) Then
                Mo1800_1830 = False
            Else
                Mo1800_1830 = dtLocationDetails.Rows(0).Item("Mo1800_1830")
            End If
            Dim Mo1830_1900 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Mo1830_1900")) Then
                Mo1830_1900 = False
            Else
                Mo1830_1900 = dtLocationDetails.Rows(0).Item("Mo1830_1900")
            End If
            Dim Mo1900_1930 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Mo1900_1930")) Then
                Mo1900_1930 = False
            Else
                Mo1900_1930 = dtLocationDetails.Rows(0).Item("Mo1900_1930")
            End If
            Dim Mo1930_2000 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Mo1930_2000")) Then
                Mo1930_2000 = False
            Else
                Mo1930_2000 = dtLocationDetails.Rows(0).Item("Mo1930_2000")
            End If
            Dim Mo2000_2030 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Mo2000_2030")) Then
                Mo2000_2030 = False
            Else
                Mo2000_2030 = dtLocationDetails.Rows(0).Item("Mo2000_2030")
            End If
            Dim Mo2030_2100 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Mo2030_2100")) Then
                Mo2030_2100 = False
            Else
                Mo2030_2100 = dtLocationDetails.Rows(0).Item("Mo2030_2100")
            End If
            Dim Mo2100_2130 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Mo2100_2130")) Then
                Mo2100_2130 = False
            Else
                Mo2100_2130 = dtLocationDetails.Rows(0).Item("Mo2100_2130")
            End If
            Dim Mo2130_2200 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Mo2130_2200")) Then
                Mo2130_2200 = False
            Else
                Mo2130_2200 = dtLocationDetails.Rows(0).Item("Mo2130_2200")
            End If

            Dim Mo2200_2230 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Mo2200_2230")) Then
                Mo2200_2230 = False
            Else
                Mo2200_2230 = dtLocationDetails.Rows(0).Item("Mo2200_2230")
            End If
            Dim Mo2230_2300 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Mo2230_2300")) Then
                Mo2230_2300 = False
            Else
                Mo2230_2300 = dtLocationDetails.Rows(0).Item("Mo2230_2300")
            End If
            Dim Mo2300_2330 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Mo2300_2330")) Then
                Mo2300_2330 = False
            Else
                Mo2300_2330 = dtLocationDetails.Rows(0).Item("Mo2300_2330")
            End If
            Dim Mo2330_2400 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Mo2330_2400")) Then
                ' Mo2330_2400 ends Monday at overall slot 143 and parameter 192.
                Mo2330_2400 = False
            Else
                Mo2330_2400 = dtLocationDetails.Rows(0).Item("Mo2330_2400")
            End If

            ' The Tuesday slots follow the same 48-slot pattern and the same NULL-to-"False" rule.
            Dim Tu0000_0030 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Tu0000_0030")) Then
                ' Tuesday's offset is 144, three days of 48 slots: Tu0000_0030 is overall slot 144
                ' and parameter 193.
                Tu0000_0030 = False
            Else
                Tu0000_0030 = dtLocationDetails.Rows(0).Item("Tu0000_0030")
            End If
            Dim Tu0030_0100 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Tu0030_0100")) Then
                Tu0030_0100 = False
            Else
                Tu0030_0100 = dtLocationDetails.Rows(0).Item("Tu0030_0100")
            End If
            Dim Tu0100_0130 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Tu0100_0130")) Then
                Tu0100_0130 = False
            Else
                Tu0100_0130 = dtLocationDetails.Rows(0).Item("Tu0100_0130")
            End If
            Dim Tu0130_0200 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Tu0130_0200")) Then
                Tu0130_0200 = False
            Else
                Tu0130_0200 = dtLocationDetails.Rows(0).Item("Tu0130_0200")
            End If
            Dim Tu0200_0230 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Tu0200_0230")) Then
                Tu0200_0230 = False
            Else
                Tu0200_0230 = dtLocationDetails.Rows(0).Item("Tu0200_0230")
            End If
            Dim Tu0230_0300 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Tu0230_0300")) Then
                Tu0230_0300 = False
            Else
                Tu0230_0300 = dtLocationDetails.Rows(0).Item("Tu0230_0300")
            End If
            Dim Tu0300_0330 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Tu0300_0330")) Then
                Tu0300_0330 = False
            Else
                Tu0300_0330 = dtLocationDetails.Rows(0).Item("Tu0300_0330")
            End If
            Dim Tu0330_0400 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Tu0330_0400")) Then
                Tu0330_0400 = False
            Else
                Tu0330_0400 = dtLocationDetails.Rows(0).Item("Tu0330_0400")
            End If
            Dim Tu0400_0430 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Tu0400_0430")) Then
                Tu0400_0430 = False
            Else
                Tu0400_0430 = dtLocationDetails.Rows(0).Item("Tu0400_0430")
            End If
            Dim Tu0430_0500 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Tu0430_0500")) Then
                Tu0430_0500 = False
            Else
                Tu0430_0500 = dtLocationDetails.Rows(0).Item("Tu0430_0500")
            End If
            Dim Tu0500_0530 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Tu0500_0530")) Then
                Tu0500_0530 = False
            Else
                Tu0500_0530 = dtLocationDetails.Rows(0).Item("Tu0500_0530")
            End If
            Dim Tu0530_0600 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Tu0530_0600")) Then
                Tu0530_0600 = False
            Else
                Tu0530_0600 = dtLocationDetails.Rows(0).Item("Tu0530_0600")
            End If
            Dim Tu0600_0630 As String
            ' Tu0600_0630 is index 12, overall slot 156 and parameter 205.
            If IsDBNull(dtLocationDetails.Rows(0).Item("Tu0600_0630")) Then
                Tu0600_0630 = False
            Else
                Tu0600_0630 = dtLocationDetails.Rows(0).Item("Tu0600_0630")
            End If
            Dim Tu0630_0700 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Tu0630_0700")) Then
                Tu0630_0700 = False
            Else
                Tu0630_0700 = dtLocationDetails.Rows(0).Item("Tu0630_0700")
            End If
            Dim Tu0700_0730 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Tu0700_0730")) Then
                Tu0700_0730 = False
            Else
                Tu0700_0730 = dtLocationDetails.Rows(0).Item("Tu0700_0730")
            End If
            Dim Tu0730_0800 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Tu0730_0800")) Then
                Tu0730_0800 = False
            Else
                Tu0730_0800 = dtLocationDetails.Rows(0).Item("Tu0730_0800")
            End If
            Dim Tu0800_0830 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Tu0800_0830")) Then
                Tu0800_0830 = False
            Else
                Tu0800_0830 = dtLocationDetails.Rows(0).Item("Tu0800_0830")
            End If
            Dim Tu0830_0900 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Tu0830_0900")) Then
                Tu0830_0900 = False
            Else
                Tu0830_0900 = dtLocationDetails.Rows(0).Item("Tu0830_0900")
            End If
            Dim Tu0900_0930 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Tu0900_0930")) Then
                Tu0900_0930 = False
            Else
                Tu0900_0930 = dtLocationDetails.Rows(0).Item("Tu0900_0930")
            End If
            Dim Tu0930_1000 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Tu0930_1000")) Then
                Tu0930_1000 = False
            Else
                Tu0930_1000 = dtLocationDetails.Rows(0).Item("Tu0930_1000")
            End If
            Dim Tu1000_1030 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Tu1000_1030")) Then
                Tu1000_1030 = False
            Else
                Tu1000_1030 = dtLocationDetails.Rows(0).Item("Tu1000_1030")
            End If
            Dim Tu1030_1100 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Tu1030_1100")) Then
                Tu1030_1100 = False
            Else
                Tu1030_1100 = dtLocationDetails.Rows(0).Item("Tu1030_1100")
            End If
            Dim Tu1100_1130 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Tu1100_1130")) Then
                Tu1100_1130 = False
            Else
                Tu1100_1130 = dtLocationDetails.Rows(0).Item("Tu1100_1130")
            End If
            Dim Tu1130_1200 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Tu1130_1200")) Then
                Tu1130_1200 = False
            Else
                Tu1130_1200 = dtLocationDetails.Rows(0).Item("Tu1130_1200")
            End If
            Dim Tu1200_1230 As String
            ' Tu1200_1230 is index 24, overall slot 168 and parameter 217.
            If IsDBNull(dtLocationDetails.Rows(0).Item("Tu1200_1230")) Then
                Tu1200_1230 = False
            Else
                Tu1200_1230 = dtLocationDetails.Rows(0).Item("Tu1200_1230")
            End If
            Dim Tu1230_1300 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Tu1230_1300")) Then
                Tu1230_1300 = False
            Else
                Tu1230_1300 = dtLocationDetails.Rows(0).Item("Tu1230_1300")
            End If
            Dim Tu1300_1330 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Tu1300_1330")) Then
                Tu1300_1330 = False
            Else
                Tu1300_1330 = dtLocationDetails.Rows(0).Item("Tu1300_1330")
            End If
            Dim Tu1330_1400 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Tu1330_1400")) Then
                Tu1330_1400 = False
            Else
                Tu1330_1400 = dtLocationDetails.Rows(0).Item("Tu1330_1400")
            End If
            Dim Tu1400_1430 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Tu1400_1430")) Then
                Tu1400_1430 = False
            Else
                Tu1400_1430 = dtLocationDetails.Rows(0).Item("Tu1400_1430")
            End If
            Dim Tu1430_1500 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Tu1430_1500")) Then
                Tu1430_1500 = False
            Else
                Tu1430_1500 = dtLocationDetails.Rows(0).Item("Tu1430_1500")
            End If
            Dim Tu1500_1530 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Tu1500_1530")) Then
                Tu1500_1530 = False
            Else
                Tu1500_1530 = dtLocationDetails.Rows(0).Item("Tu1500_1530")
            End If
            Dim Tu1530_1600 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Tu1530_1600")) Then
                Tu1530_1600 = False
            Else
                Tu1530_1600 = dtLocationDetails.Rows(0).Item("Tu1530_1600")
            End If
            Dim Tu1600_1630 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Tu1600_1630")) Then
                Tu1600_1630 = False
            Else
                Tu1600_1630 = dtLocationDetails.Rows(0).Item("Tu1600_1630")
            End If
            Dim Tu1630_1700 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Tu1630_1700")) Then
                Tu1630_1700 = False
            Else
                Tu1630_1700 = dtLocationDetails.Rows(0).Item("Tu1630_1700")
            End If
            Dim Tu1700_1730 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Tu1700_1730")) Then
                Tu1700_1730 = False
            Else
                Tu1700_1730 = dtLocationDetails.Rows(0).Item("Tu1700_1730")
            End If
            Dim Tu1730_1800 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Tu1730_1800")) Then
                Tu1730_1800 = False
            Else
                Tu1730_1800 = dtLocationDetails.Rows(0).Item("Tu1730_1800")
            End If

            Dim Tu1800_1830 As String
            ' Tu1800_1830 is index 36, overall slot 180 and parameter 229.
            If IsDBNull(dtLocationDetails.Rows(0).Item("Tu1800_1830")) Then
                Tu1800_1830 = False
            Else
                Tu1800_1830 = dtLocationDetails.Rows(0).Item("Tu1800_1830")
            End If
            Dim Tu1830_1900 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Tu1830_1900")) Then
                Tu1830_1900 = False
            Else
                Tu1830_1900 = dtLocationDetails.Rows(0).Item("Tu1830_1900")
            End If
            Dim Tu1900_1930 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Tu1900_1930")) Then
                Tu1900_1930 = False
            Else
                Tu1900_1930 = dtLocationDetails.Rows(0).Item("Tu1900_1930")
            End If
            Dim Tu1930_2000 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Tu1930_2000")) Then
                Tu1930_2000 = False
            Else
                Tu1930_2000 = dtLocationDetails.Rows(0).Item("Tu1930_2000")
            End If
            Dim Tu2000_2030 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Tu2000_2030")) Then
                Tu2000_2030 = False
            Else
                Tu2000_2030 = dtLocationDetails.Rows(0).Item("Tu2000_2030")
            End If
            Dim Tu2030_2100 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Tu2030_2100")) Then
                Tu2030_2100 = False
            Else
                Tu2030_2100 = dtLocationDetails.Rows(0).Item("Tu2030_2100")
            End If
            Dim Tu2100_2130 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Tu2100_2130")) Then
                Tu2100_2130 = False
            Else
                Tu2100_2130 = dtLocationDetails.Rows(0).Item("Tu2100_2130")
            End If
            Dim Tu2130_2200 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Tu2130_2200")) Then
                Tu2130_2200 = False
            Else
                Tu2130_2200 = dtLocationDetails.Rows(0).Item("Tu2130_2200")
            End If

            Dim Tu2200_2230 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Tu2200_2230")) Then
                Tu2200_2230 = False
            Else
                Tu2200_2230 = dtLocationDetails.Rows(0).Item("Tu2200_2230")
            End If
            Dim Tu2230_2300 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Tu2230_2300")) Then
                Tu2230_2300 = False
            Else
                Tu2230_2300 = dtLocationDetails.Rows(0).Item("Tu2230_2300")
            End If
            Dim Tu2300_2330 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Tu2300_2330")) Then
                Tu2300_2330 = False
            Else
                Tu2300_2330 = dtLocationDetails.Rows(0).Item("Tu2300_2330")
            End If
            Dim Tu2330_2400 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Tu2330_2400")) Then
                ' Tu2330_2400 ends Tuesday at overall slot 191 and parameter 240.
                Tu2330_2400 = False
            Else
                Tu2330_2400 = dtLocationDetails.Rows(0).Item("Tu2330_2400")
            End If

            ' The Wednesday slots follow the same 48-slot pattern and the same NULL-to-"False"
            ' rule.
            Dim We0000_0030 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("We0000_0030")) Then
                ' Wednesday's offset is 192: We0000_0030 is overall slot 192 and parameter 241.
                We0000_0030 = False
            Else
                We0000_0030 = dtLocationDetails.Rows(0).Item("We0000_0030")
            End If
            Dim We0030_0100 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("We0030_0100")) Then
                We0030_0100 = False
            Else
                We0030_0100 = dtLocationDetails.Rows(0).Item("We0030_0100")
            End If
            Dim We0100_0130 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("We0100_0130")) Then
                We0100_0130 = False
            Else
                We0100_0130 = dtLocationDetails.Rows(0).Item("We0100_0130")
            End If
            Dim We0130_0200 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("We0130_0200")) Then
                We0130_0200 = False
            Else
                We0130_0200 = dtLocationDetails.Rows(0).Item("We0130_0200")
            End If
            Dim We0200_0230 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("We0200_0230")) Then
                We0200_0230 = False
            Else
                We0200_0230 = dtLocationDetails.Rows(0).Item("We0200_0230")
            End If
            Dim We0230_0300 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("We0230_0300")) Then
                We0230_0300 = False
            Else
                We0230_0300 = dtLocationDetails.Rows(0).Item("We0230_0300")
            End If
            Dim We0300_0330 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("We0300_0330")) Then
                We0300_0330 = False
            Else
                We0300_0330 = dtLocationDetails.Rows(0).Item("We0300_0330")
            End If
            Dim We0330_0400 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("We0330_0400")) Then
                We0330_0400 = False
            Else
                We0330_0400 = dtLocationDetails.Rows(0).Item("We0330_0400")
            End If
            Dim We0400_0430 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("We0400_0430")) Then
                We0400_0430 = False
            Else
                We0400_0430 = dtLocationDetails.Rows(0).Item("We0400_0430")
            End If
            Dim We0430_0500 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("We0430_0500")) Then
                We0430_0500 = False
            Else
                We0430_0500 = dtLocationDetails.Rows(0).Item("We0430_0500")
            End If
            Dim We0500_0530 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("We0500_0530")) Then
                We0500_0530 = False
            Else
                We0500_0530 = dtLocationDetails.Rows(0).Item("We0500_0530")
            End If
            Dim We0530_0600 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("We0530_0600")) Then
                We0530_0600 = False
            Else
                We0530_0600 = dtLocationDetails.Rows(0).Item("We0530_0600")
            End If
            Dim We0600_0630 As String
            ' We0600_0630 is index 12, overall slot 204 and parameter 253.
            If IsDBNull(dtLocationDetails.Rows(0).Item("We0600_0630")) Then
                We0600_0630 = False
            Else
                We0600_0630 = dtLocationDetails.Rows(0).Item("We0600_0630")
            End If
            Dim We0630_0700 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("We0630_0700")) Then
                We0630_0700 = False
            Else
                We0630_0700 = dtLocationDetails.Rows(0).Item("We0630_0700")
            End If
            Dim We0700_0730 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("We0700_0730")) Then
                We0700_0730 = False
            Else
                We0700_0730 = dtLocationDetails.Rows(0).Item("We0700_0730")
            End If
            Dim We0730_0800 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("We0730_0800")) Then
                We0730_0800 = False
            Else
                We0730_0800 = dtLocationDetails.Rows(0).Item("We0730_0800")
            End If
            Dim We0800_0830 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("We0800_0830")) Then
                We0800_0830 = False
            Else
                We0800_0830 = dtLocationDetails.Rows(0).Item("We0800_0830")
            End If
            Dim We0830_0900 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("We0830_0900")) Then
                We0830_0900 = False
            Else
                We0830_0900 = dtLocationDetails.Rows(0).Item("We0830_0900")
            End If
            Dim We0900_0930 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("We0900_0930")) Then
                We0900_0930 = False
            Else
                We0900_0930 = dtLocationDetails.Rows(0).Item("We0900_0930")
            End If
            Dim We0930_1000 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("We0930_1000")) Then
                We0930_1000 = False
            Else
                We0930_1000 = dtLocationDetails.Rows(0).Item("We0930_1000")
            End If
            Dim We1000_1030 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("We1000_1030")) Then
                We1000_1030 = False
            Else
                We1000_1030 = dtLocationDetails.Rows(0).Item("We1000_1030")
            End If
            Dim We1030_1100 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("We1030_1100")) Then
                We1030_1100 = False
            Else
                We1030_1100 = dtLocationDetails.Rows(0).Item("We1030_1100")
            End If
            Dim We1100_1130 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("We1100_1130")) Then
                We1100_1130 = False
            Else
                We1100_1130 = dtLocationDetails.Rows(0).Item("We1100_1130")
            End If
            Dim We1130_1200 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("We1130_1200")) Then
                We1130_1200 = False
            Else
                We1130_1200 = dtLocationDetails.Rows(0).Item("We1130_1200")
            End If
            Dim We1200_1230 As String
            ' We1200_1230 is index 24, overall slot 216 and parameter 265.
            If IsDBNull(dtLocationDetails.Rows(0).Item("We1200_1230")) Then
                We1200_1230 = False
            Else
                We1200_1230 = dtLocationDetails.Rows(0).Item("We1200_1230")
            End If
            Dim We1230_1300 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("We1230_1300")) Then
                We1230_1300 = False
            Else
                We1230_1300 = dtLocationDetails.Rows(0).Item("We1230_1300")
            End If
            Dim We1300_1330 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("We1300_1330")) Then
                We1300_1330 = False
            Else
                We1300_1330 = dtLocationDetails.Rows(0).Item("We1300_1330")
            End If
            Dim We1330_1400 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("We1330_1400")) Then
                We1330_1400 = False
            Else
                We1330_1400 = dtLocationDetails.Rows(0).Item("We1330_1400")
            End If
            Dim We1400_1430 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("We1400_1430")) Then
                We1400_1430 = False
            Else
                We1400_1430 = dtLocationDetails.Rows(0).Item("We1400_1430")
            End If
            Dim We1430_1500 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("We1430_1500")) Then
                We1430_1500 = False
            Else
                We1430_1500 = dtLocationDetails.Rows(0).Item("We1430_1500")
            End If
            Dim We1500_1530 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("We1500_1530")) Then
                We1500_1530 = False
            Else
                We1500_1530 = dtLocationDetails.Rows(0).Item("We1500_1530")
            End If
            Dim We1530_1600 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("We1530_1600")) Then
                We1530_1600 = False
            Else
                We1530_1600 = dtLocationDetails.Rows(0).Item("We1530_1600")
            End If
            Dim We1600_1630 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("We1600_1630")) Then
                We1600_1630 = False
            Else
                We1600_1630 = dtLocationDetails.Rows(0).Item("We1600_1630")
            End If
            Dim We1630_1700 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("We1630_1700")) Then
                We1630_1700 = False
            Else
                We1630_1700 = dtLocationDetails.Rows(0).Item("We1630_1700")
            End If
            Dim We1700_1730 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("We1700_1730")) Then
                We1700_1730 = False
            Else
                We1700_1730 = dtLocationDetails.Rows(0).Item("We1700_1730")
            End If
            Dim We1730_1800 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("We1730_1800")) Then
                We1730_1800 = False
            Else
                We1730_1800 = dtLocationDetails.Rows(0).Item("We1730_1800")
            End If

            Dim We1800_1830 As String
            ' We1800_1830 is index 36, overall slot 228 and parameter 277.
            If IsDBNull(dtLocationDetails.Rows(0).Item("We1800_1830")) Then
                We1800_1830 = False
            Else
                We1800_1830 = dtLocationDetails.Rows(0).Item("We1800_1830")
            End If
            Dim We1830_1900 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("We1830_1900")) Then
                We1830_1900 = False
            Else
                We1830_1900 = dtLocationDetails.Rows(0).Item("We1830_1900")
            End If
            Dim We1900_1930 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("We1900_1930")) Then
                We1900_1930 = False
            Else
                We1900_1930 = dtLocationDetails.Rows(0).Item("We1900_1930")
            End If
            Dim We1930_2000 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("We1930_2000")) Then
                We1930_2000 = False
            Else
                We1930_2000 = dtLocationDetails.Rows(0).Item("We1930_2000")
            End If
            Dim We2000_2030 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("We2000_2030")) Then
                We2000_2030 = False
            Else
                We2000_2030 = dtLocationDetails.Rows(0).Item("We2000_2030")
            End If
            Dim We2030_2100 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("We2030_2100")) Then
                We2030_2100 = False
            Else
                We2030_2100 = dtLocationDetails.Rows(0).Item("We2030_2100")
            End If
            Dim We2100_2130 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("We2100_2130")) Then
                We2100_2130 = False
            Else
                We2100_2130 = dtLocationDetails.Rows(0).Item("We2100_2130")
            End If
            Dim We2130_2200 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("We2130_2200")) Then
                We2130_2200 = False
            Else
                We2130_2200 = dtLocationDetails.Rows(0).Item("We2130_2200")
            End If

            Dim We2200_2230 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("We2200_2230")) Then
                We2200_2230 = False
            Else
                We2200_2230 = dtLocationDetails.Rows(0).Item("We2200_2230")
            End If
            Dim We2230_2300 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("We2230_2300")) Then
                We2230_2300 = False
            Else
                We2230_2300 = dtLocationDetails.Rows(0).Item("We2230_2300")
            End If
            Dim We2300_2330 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("We2300_2330")) Then
                We2300_2330 = False
            Else
                We2300_2330 = dtLocationDetails.Rows(0).Item("We2300_2330")
            End If
            Dim We2330_2400 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("We2330_2400")) Then
                ' We2330_2400 ends Wednesday at overall slot 239 and parameter 288.
                We2330_2400 = False
            Else
                We2330_2400 = dtLocationDetails.Rows(0).Item("We2330_2400")
            End If

            ' The Thursday slots follow the same 48-slot pattern and the same NULL-to-"False"
            ' rule.
            Dim Th0000_0030 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Th0000_0030")) Then
                ' Thursday's offset is 240: Th0000_0030 is overall slot 240 and parameter 289. The
                ' prefixes Th and Tu differ only in their second letter, so a slip there moves a
                ' value to a different day.
                Th0000_0030 = False
            Else
                Th0000_0030 = dtLocationDetails.Rows(0).Item("Th0000_0030")
            End If
            Dim Th0030_0100 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Th0030_0100")) Then
                Th0030_0100 = False
            Else
                Th0030_0100 = dtLocationDetails.Rows(0).Item("Th0030_0100")
            End If
            Dim Th0100_0130 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Th0100_0130")) Then
                Th0100_0130 = False
            Else
                Th0100_0130 = dtLocationDetails.Rows(0).Item("Th0100_0130")
            End If
            Dim Th0130_0200 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Th0130_0200")) Then
                Th0130_0200 = False
            Else
                Th0130_0200 = dtLocationDetails.Rows(0).Item("Th0130_0200")
            End If
            Dim Th0200_0230 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Th0200_0230")) Then
                Th0200_0230 = False
            Else
                Th0200_0230 = dtLocationDetails.Rows(0).Item("Th0200_0230")
            End If
            Dim Th0230_0300 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Th0230_0300")) Then
                Th0230_0300 = False
            Else
                Th0230_0300 = dtLocationDetails.Rows(0).Item("Th0230_0300")
            End If
            Dim Th0300_0330 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Th0300_0330")) Then
                Th0300_0330 = False
            Else
                Th0300_0330 = dtLocationDetails.Rows(0).Item("Th0300_0330")
            End If
            Dim Th0330_0400 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Th0330_0400")) Then
                Th0330_0400 = False
            Else
                Th0330_0400 = dtLocationDetails.Rows(0).Item("Th0330_0400")
            End If
            Dim Th0400_0430 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Th0400_0430")) Then
                Th0400_0430 = False
            Else
                Th0400_0430 = dtLocationDetails.Rows(0).Item("Th0400_0430")
            End If
            Dim Th0430_0500 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Th0430_0500")) Then
                Th0430_0500 = False
            Else
                Th0430_0500 = dtLocationDetails.Rows(0).Item("Th0430_0500")
            End If
            Dim Th0500_0530 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Th0500_0530")) Then
                Th0500_0530 = False
            Else
                Th0500_0530 = dtLocationDetails.Rows(0).Item("Th0500_0530")
            End If
            Dim Th0530_0600 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Th0530_0600")) Then
                Th0530_0600 = False
            Else
                Th0530_0600 = dtLocationDetails.Rows(0).Item("Th0530_0600")
            End If
            Dim Th0600_0630 As String
            ' Th0600_0630 is index 12, overall slot 252 and parameter 301.
            If IsDBNull(dtLocationDetails.Rows(0).Item("Th0600_0630")) Then
                Th0600_0630 = False
            Else
                Th0600_0630 = dtLocationDetails.Rows(0).Item("Th0600_0630")
            End If
            Dim Th0630_0700 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Th0630_0700")) Then
                Th0630_0700 = False
            Else
                Th0630_0700 = dtLocationDetails.Rows(0).Item("Th0630_0700")
            End If
            Dim Th0700_0730 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Th0700_0730")) Then
                Th0700_0730 = False
            Else
                Th0700_0730 = dtLocationDetails.Rows(0).Item("Th0700_0730")
            End If
            Dim Th0730_0800 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Th0730_0800")) Then
                Th0730_0800 = False
            Else
                Th0730_0800 = dtLocationDetails.Rows(0).Item("Th0730_0800")
            End If
            Dim Th0800_0830 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Th0800_0830")) Then
                Th0800_0830 = False
            Else
                Th0800_0830 = dtLocationDetails.Rows(0).Item("Th0800_0830")
            End If
            Dim Th0830_0900 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Th0830_0900")) Then
                Th0830_0900 = False
            Else
                Th0830_0900 = dtLocationDetails.Rows(0).Item("Th0830_0900")
            End If
            Dim Th0900_0930 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Th0900_0930")) Then
                Th0900_0930 = False
            Else
                Th0900_0930 = dtLocationDetails.Rows(0).Item("Th0900_0930")
            End If
            Dim Th0930_1000 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Th0930_1000")) Then
                Th0930_1000 = False
            Else
                Th0930_1000 = dtLocationDetails.Rows(0).Item("Th0930_1000")
            End If
            Dim Th1000_1030 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Th1000_1030")) Then
                Th1000_1030 = False
            Else
                Th1000_1030 = dtLocationDetails.Rows(0).Item("Th1000_1030")
            End If
            Dim Th1030_1100 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Th1030_1100")) Then
                Th1030_1100 = False
            Else
                Th1030_1100 = dtLocationDetails.Rows(0).Item("Th1030_1100")
            End If
            Dim Th1100_1130 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Th1100_1130")) Then
                Th1100_1130 = False
            Else
                Th1100_1130 = dtLocationDetails.Rows(0).Item("Th1100_1130")
            End If
            Dim Th1130_1200 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Th1130_1200")) Then
                Th1130_1200 = False
            Else
                Th1130_1200 = dtLocationDetails.Rows(0).Item("Th1130_1200")
            End If
            Dim Th1200_1230 As String
            ' Th1200_1230 is index 24, overall slot 264 and parameter 313.
            If IsDBNull(dtLocationDetails.Rows(0).Item("Th1200_1230")) Then
                Th1200_1230 = False
            Else
                Th1200_1230 = dtLocationDetails.Rows(0).Item("Th1200_1230")
            End If
            Dim Th1230_1300 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Th1230_1300")) Then
                Th1230_1300 = False
            Else
                Th1230_1300 = dtLocationDetails.Rows(0).Item("Th1230_1300")
            End If
            Dim Th1300_1330 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Th1300_1330")) Then
                Th1300_1330 = False
            Else
                Th1300_1330 = dtLocationDetails.Rows(0).Item("Th1300_1330")
            End If
            Dim Th1330_1400 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Th1330_1400")) Then
                Th1330_1400 = False
            Else
                Th1330_1400 = dtLocationDetails.Rows(0).Item("Th1330_1400")
            End If
            Dim Th1400_1430 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Th1400_1430")) Then
                Th1400_1430 = False
            Else
                Th1400_1430 = dtLocationDetails.Rows(0).Item("Th1400_1430")
            End If
            Dim Th1430_1500 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Th1430_1500")) Then
                Th1430_1500 = False
            Else
                Th1430_1500 = dtLocationDetails.Rows(0).Item("Th1430_1500")
            End If
            Dim Th1500_1530 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Th1500_1530")) Then
                Th1500_1530 = False
            Else
                Th1500_1530 = dtLocationDetails.Rows(0).Item("Th1500_1530")
            End If
            Dim Th1530_1600 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Th1530_1600")) Then
                Th1530_1600 = False
            Else
                Th1530_1600 = dtLocationDetails.Rows(0).Item("Th1530_1600")
            End If
            Dim Th1600_1630 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Th1600_1630")) Then
                Th1600_1630 = False
            Else
                Th1600_1630 = dtLocationDetails.Rows(0).Item("Th1600_1630")
            End If
            Dim Th1630_1700 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Th1630_1700")) Then
                Th1630_1700 = False
            Else
                Th1630_1700 = dtLocationDetails.Rows(0).Item("Th1630_1700")
            End If
            Dim Th1700_1730 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Th1700_1730")) Then
                Th1700_1730 = False
            Else
                Th1700_1730 = dtLocationDetails.Rows(0).Item("Th1700_1730")
            End If
            Dim Th1730_1800 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Th1730_1800")) Then
                Th1730_1800 = False
            Else
                Th1730_1800 = dtLocationDetails.Rows(0).Item("Th1730_1800")
            End If

            Dim Th1800_1830 As String
            ' Th1800_1830 is index 36, overall slot 276 and parameter 325.
            If IsDBNull(dtLocationDetails.Rows(0).Item("Th1800_1830")) Then
                Th1800_1830 = False
            Else
                Th1800_1830 = dtLocationDetails.Rows(0).Item("Th1800_1830")
            End If
            Dim Th1830_1900 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Th1830_1900")) Then
                Th1830_1900 = False
            Else
                Th1830_1900 = dtLocationDetails.Rows(0).Item("Th1830_1900")
            End If
            Dim Th1900_1930 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Th1900_1930")) Then
                Th1900_1930 = False
            Else
                Th1900_1930 = dtLocationDetails.Rows(0).Item("Th1900_1930")
            End If
            Dim Th1930_2000 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Th1930_2000")) Then
                Th1930_2000 = False
            Else
                Th1930_2000 = dtLocationDetails.Rows(0).Item("Th1930_2000")
            End If
            Dim Th2000_2030 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Th2000_2030")) Then
                Th2000_2030 = False
            Else
                Th2000_2030 = dtLocationDetails.Rows(0).Item("Th2000_2030")
            End If
            Dim Th2030_2100 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Th2030_2100")) Then
                Th2030_2100 = False
            Else
                Th2030_2100 = dtLocationDetails.Rows(0).Item("Th2030_2100")
            End If
            Dim Th2100_2130 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Th2100_2130")) Then
                Th2100_2130 = False
            Else
                Th2100_2130 = dtLocationDetails.Rows(0).Item("Th2100_2130")
            End If
            Dim Th2130_2200 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Th2130_2200")) Then
                Th2130_2200 = False
            Else
                Th2130_2200 = dtLocationDetails.Rows(0).Item("Th2130_2200")
            End If

            Dim Th2200_2230 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Th2200_2230")) Then
                Th2200_2230 = False
            Else
                Th2200_2230 = dtLocationDetails.Rows(0).Item("Th2200_2230")
            End If
            Dim Th2230_2300 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Th2230_2300")) Then
                Th2230_2300 = False
            Else
                Th2230_2300 = dtLocationDetails.Rows(0).Item("Th2230_2300")
            End If
            Dim Th2300_2330 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Th2300_2330")) Then
                Th2300_2330 = False
            Else
                Th2300_2330 = dtLocationDetails.Rows(0).Item("Th2300_2330")
            End If
            Dim Th2330_2400 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Th2330_2400")) Then
                ' Th2330_2400 ends Thursday at overall slot 287 and parameter 336.
                Th2330_2400 = False
            Else
                Th2330_2400 = dtLocationDetails.Rows(0).Item("Th2330_2400")
            End If

            ' The Friday slots follow the same 48-slot pattern and the same NULL-to-"False" rule.
            Dim Fr0000_0030 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Fr0000_0030")) Then
                ' Friday's offset is 288: Fr0000_0030 is overall slot 288 and parameter 337.
                Fr0000_0030 = False
            Else
                Fr0000_0030 = dtLocationDetails.Rows(0).Item("Fr0000_0030")
            End If
            Dim Fr0030_0100 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Fr0030_0100")) Then
                Fr0030_0100 = False
            Else
                Fr0030_0100 = dtLocationDetails.Rows(0).Item("Fr0030_0100")
            End If
            Dim Fr0100_0130 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Fr0100_0130")) Then
                Fr0100_0130 = False
            Else
                Fr0100_0130 = dtLocationDetails.Rows(0).Item("Fr0100_0130")
            End If
            Dim Fr0130_0200 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Fr0130_0200")) Then
                Fr0130_0200 = False
            Else
                Fr0130_0200 = dtLocationDetails.Rows(0).Item("Fr0130_0200")
            End If
            Dim Fr0200_0230 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Fr0200_0230")) Then
                Fr0200_0230 = False
            Else
                Fr0200_0230 = dtLocationDetails.Rows(0).Item("Fr0200_0230")
            End If
            Dim Fr0230_0300 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Fr0230_0300")) Then
                Fr0230_0300 = False
            Else
                Fr0230_0300 = dtLocationDetails.Rows(0).Item("Fr0230_0300")
            End If
            Dim Fr0300_0330 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Fr0300_0330")) Then
                Fr0300_0330 = False
            Else
                Fr0300_0330 = dtLocationDetails.Rows(0).Item("Fr0300_0330")
            End If
            Dim Fr0330_0400 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Fr0330_0400")) Then
                Fr0330_0400 = False
            Else
                Fr0330_0400 = dtLocationDetails.Rows(0).Item("Fr0330_0400")
            End If
            Dim Fr0400_0430 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Fr0400_0430")) Then
                Fr0400_0430 = False
            Else
                Fr0400_0430 = dtLocationDetails.Rows(0).Item("Fr0400_0430")
            End If
            Dim Fr0430_0500 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Fr0430_0500")) Then
                Fr0430_0500 = False
            Else
                Fr0430_0500 = dtLocationDetails.Rows(0).Item("Fr0430_0500")
            End If
            Dim Fr0500_0530 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Fr0500_0530")) Then
                Fr0500_0530 = False
            Else
                Fr0500_0530 = dtLocationDetails.Rows(0).Item("Fr0500_0530")
            End If
            Dim Fr0530_0600 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Fr0530_0600")) Then
                Fr0530_0600 = False
            Else
                Fr0530_0600 = dtLocationDetails.Rows(0).Item("Fr0530_0600")
            End If
            Dim Fr0600_0630 As String
            ' A slot read never looks at the day flag read earlier. A Friday flag of "False"
            ' alongside Friday slots of "True" is passed through as both values, and this method
            ' does not reconcile them.
            If IsDBNull(dtLocationDetails.Rows(0).Item("Fr0600_0630")) Then
                Fr0600_0630 = False
            Else
                Fr0600_0630 = dtLocationDetails.Rows(0).Item("Fr0600_0630")
            End If
            Dim Fr0630_0700 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Fr0630_0700")) Then
                Fr0630_0700 = False
            Else
                Fr0630_0700 = dtLocationDetails.Rows(0).Item("Fr0630_0700")
            End If
            Dim Fr0700_0730 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Fr0700_0730")) Then
                Fr0700_0730 = False
            Else
                Fr0700_0730 = dtLocationDetails.Rows(0).Item("Fr0700_0730")
            End If
            Dim Fr0730_0800 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Fr0730_0800")) Then
                Fr0730_0800 = False
            Else
                Fr0730_0800 = dtLocationDetails.Rows(0).Item("Fr0730_0800")
            End If
            Dim Fr0800_0830 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Fr0800_0830")) Then
                Fr0800_0830 = False
            Else
                Fr0800_0830 = dtLocationDetails.Rows(0).Item("Fr0800_0830")
            End If
            Dim Fr0830_0900 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Fr0830_0900")) Then
                Fr0830_0900 = False
            Else
                Fr0830_0900 = dtLocationDetails.Rows(0).Item("Fr0830_0900")
            End If
            Dim Fr0900_0930 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Fr0900_0930")) Then
                Fr0900_0930 = False
            Else
                Fr0900_0930 = dtLocationDetails.Rows(0).Item("Fr0900_0930")
            End If
            Dim Fr0930_1000 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Fr0930_1000")) Then
                Fr0930_1000 = False
            Else
                Fr0930_1000 = dtLocationDetails.Rows(0).Item("Fr0930_1000")
            End If
            Dim Fr1000_1030 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Fr1000_1030")) Then
                Fr1000_1030 = False
            Else
                Fr1000_1030 = dtLocationDetails.Rows(0).Item("Fr1000_1030")
            End If
            Dim Fr1030_1100 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Fr1030_1100")) Then
                Fr1030_1100 = False
            Else
                Fr1030_1100 = dtLocationDetails.Rows(0).Item("Fr1030_1100")
            End If
            Dim Fr1100_1130 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Fr1100_1130")) Then
                Fr1100_1130 = False
            Else
                Fr1100_1130 = dtLocationDetails.Rows(0).Item("Fr1100_1130")
            End If
            Dim Fr1130_1200 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Fr1130_1200")) Then
                Fr1130_1200 = False
            Else
                Fr1130_1200 = dtLocationDetails.Rows(0).Item("Fr1130_1200")
            End If
            Dim Fr1200_1230 As String
            ' Fr1200_1230 is index 24, overall slot 312 and parameter 361.
            If IsDBNull(dtLocationDetails.Rows(0).Item("Fr1200_1230")) Then
                Fr1200_1230 = False
            Else
                Fr1200_1230 = dtLocationDetails.Rows(0).Item("Fr1200_1230")
            End If
            Dim Fr1230_1300 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Fr1230_1300")) Then
                Fr1230_1300 = False
            Else
                Fr1230_1300 = dtLocationDetails.Rows(0).Item("Fr1230_1300")
            End If
            Dim Fr1300_1330 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Fr1300_1330")) Then
                Fr1300_1330 = False
            Else
                Fr1300_1330 = dtLocationDetails.Rows(0).Item("Fr1300_1330")
            End If
            Dim Fr1330_1400 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Fr1330_1400")) Then
                Fr1330_1400 = False
            Else
                Fr1330_1400 = dtLocationDetails.Rows(0).Item("Fr1330_1400")
            End If
            Dim Fr1400_1430 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Fr1400_1430")) Then
                Fr1400_1430 = False
            Else
                Fr1400_1430 = dtLocationDetails.Rows(0).Item("Fr1400_1430")
            End If
            Dim Fr1430_1500 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Fr1430_1500")) Then
                Fr1430_1500 = False
            Else
                Fr1430_1500 = dtLocationDetails.Rows(0).Item("Fr1430_1500")
            End If
            Dim Fr1500_1530 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Fr1500_1530")) Then
                Fr1500_1530 = False
            Else
                Fr1500_1530 = dtLocationDetails.Rows(0).Item("Fr1500_1530")
            End If
            Dim Fr1530_1600 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Fr1530_1600")) Then
                Fr1530_1600 = False
            Else
                Fr1530_1600 = dtLocationDetails.Rows(0).Item("Fr1530_1600")
            End If
            Dim Fr1600_1630 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Fr1600_1630")) Then
                Fr1600_1630 = False
            Else
                Fr1600_1630 = dtLocationDetails.Rows(0).Item("Fr1600_1630")
            End If
            Dim Fr1630_1700 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Fr1630_1700")) Then
                Fr1630_1700 = False
            Else
                Fr1630_1700 = dtLocationDetails.Rows(0).Item("Fr1630_1700")
            End If
            Dim Fr1700_1730 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Fr1700_1730")) Then
                Fr1700_1730 = False
            Else
                Fr1700_1730 = dtLocationDetails.Rows(0).Item("Fr1700_1730")
            End If
            Dim Fr1730_1800 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Fr1730_1800")) Then
                Fr1730_1800 = False
            Else
                Fr1730_1800 = dtLocationDetails.Rows(0).Item("Fr1730_1800")
            End If

            Dim Fr1800_1830 As String
            ' Fr1800_1830 is index 36, overall slot 324 and parameter 373.
            If IsDBNull(dtLocationDetails.Rows(0).Item("Fr1800_1830")) Then
                Fr1800_1830 = False
            Else
                Fr1800_1830 = dtLocationDetails.Rows(0).Item("Fr1800_1830")
            End If
            Dim Fr1830_1900 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Fr1830_1900")) Then
                Fr1830_1900 = False
            Else
                Fr1830_1900 = dtLocationDetails.Rows(0).Item("Fr1830_1900")
            End If
            Dim Fr1900_1930 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Fr1900_1930")) Then
                Fr1900_1930 = False
            Else
                Fr1900_1930 = dtLocationDetails.Rows(0).Item("Fr1900_1930")
            End If
            Dim Fr1930_2000 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Fr1930_2000")) Then
                Fr1930_2000 = False
            Else
                Fr1930_2000 = dtLocationDetails.Rows(0).Item("Fr1930_2000")
            End If
            Dim Fr2000_2030 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Fr2000_2030")) Then
                Fr2000_2030 = False
            Else
                Fr2000_2030 = dtLocationDetails.Rows(0).Item("Fr2000_2030")
            End If
            Dim Fr2030_2100 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Fr2030_2100")) Then
                Fr2030_2100 = False
            Else
                Fr2030_2100 = dtLocationDetails.Rows(0).Item("Fr2030_2100")
            End If
            Dim Fr2100_2130 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Fr2100_2130")) Then
                Fr2100_2130 = False
            Else
                Fr2100_2130 = dtLocationDetails.Rows(0).Item("Fr2100_2130")
            End If
            Dim Fr2130_2200 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Fr2130_2200")) Then
                Fr2130_2200 = False
            Else
                Fr2130_2200 = dtLocationDetails.Rows(0).Item("Fr2130_2200")
            End If

            Dim Fr2200_2230 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Fr2200_2230")) Then
                Fr2200_2230 = False
            Else
                Fr2200_2230 = dtLocationDetails.Rows(0).Item("Fr2200_2230")
            End If
            Dim Fr2230_2300 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Fr2230_2300")) Then
                Fr2230_2300 = False
            Else
                Fr2230_2300 = dtLocationDetails.Rows(0).Item("Fr2230_2300")
            End If
            Dim Fr2300_2330 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Fr2300_2330")) Then
                Fr2300_2330 = False
            Else
                Fr2300_2330 = dtLocationDetails.Rows(0).Item("Fr2300_2330")
            End If
            Dim Fr2330_2400 As String
            If IsDBNull(dtLocationDetails.Rows(0).Item("Fr2330_2400")) Then
                ' Fr2330_2400 is the last of the 336 slots: overall slot 335 and parameter 384,
                ' the last schedule parameter before @RebootTime.
                Fr2330_2400 = False
            Else
                Fr2330_2400 = dtLocationDetails.Rows(0).Item("Fr2330_2400")
            End If
            ' A NULL RebootTime becomes 2. The value is passed on as an Int parameter.
            If IsDBNull(dtLocationDetails.Rows(0).Item("RebootTime")) Then
                ' The reboot settings are read after all 336 slots. An exception on any slot
                ' column therefore leaves xRebootTime and the reboot flags holding whatever an
                ' earlier call assigned.
                xRebootTime = 2
            Else
                ' The column converts to the type of xRebootTime, so a NULL and a stored 2 both
                ' reach @RebootTime as 2.
                xRebootTime = dtLocationDetails.Rows(0).Item("RebootTime")
            End If
            ' Unlike the schedule day flags, the reboot day flags are Boolean. They are sent as
            ' bit parameters, and a NULL means no reboot on that day.
            If IsDBNull(dtLocationDetails.Rows(0).Item("RebootMo")) Then
                xRebootMo = False
            Else
                xRebootMo = dtLocationDetails.Rows(0).Item("RebootMo")
            End If
            If IsDBNull(dtLocationDetails.Rows(0).Item("RebootTu")) Then
                xRebootTu = False
            Else
                xRebootTu = dtLocationDetails.Rows(0).Item("RebootTu")
            End If
            If IsDBNull(dtLocationDetails.Rows(0).Item("RebootWe")) Then
                xRebootWe = False
            Else
                xRebootWe = dtLocationDetails.Rows(0).Item("RebootWe")
            End If
            If IsDBNull(dtLocationDetails.Rows(0).Item("RebootTh")) Then
                xRebootTh = False
            Else
                xRebootTh = dtLocationDetails.Rows(0).Item("RebootTh")
            End If
            If IsDBNull(dtLocationDetails.Rows(0).Item("RebootFr")) Then
                xRebootFr = False
            Else
                xRebootFr = dtLocationDetails.Rows(0).Item("RebootFr")
            End If
            If IsDBNull(dtLocationDetails.Rows(0).Item("RebootSa")) Then
                xRebootSa = False
            Else
                xRebootSa = dtLocationDetails.Rows(0).Item("RebootSa")
            End If
            If IsDBNull(dtLocationDetails.Rows(0).Item("RebootSu")) Then
                xRebootSu = False
            Else
                xRebootSu = dtLocationDetails.Rows(0).Item("RebootSu")
            End If

            ' From here on, failures are caught by this block or the inner one and never reach the
            ' outer catch. So the "Done" entry written after this block is logged even when the
            ' local save failed.
            Try
                ' An empty LocationName is replaced by BusinessName for the local save only. Only
                ' the local value changes; the server row stays as it was.
                If Len(LocationName) < 1 Then
                    ' Only an empty string triggers this replacement, since Len of " " is 1. For
                    ' example, LocationName "" with BusinessName "Corner Shop" saves "Corner
                    ' Shop", and if both are empty the saved name stays "".
                    LocationName = BusinessName
                End If
                ' Conn1 is declared inside this Try block, so the catch that belongs to this block
                ' cannot reach it.
                Dim Conn1 As SqlConnection
                Dim ConnStr1 As String
                ' The local connection string comes from a different setting than the one used for
                ' the server read. The read and the write therefore reach different databases
                ' unless both settings name the same one.
                ConnStr1 = My.Settings.ixsaVexConnectionString
                ' A new connection object is created on every call. With SqlClient's default
                ' pooling, repeated calls can still reuse an underlying physical connection.
                Conn1 = New SqlConnection(ConnStr1)
                ' Open is outside the inner Try. If it fails, the catch below logs
                ' "Get_LocationDetails_Data-1", and Conn1 is not closed by the inner Finally.
                Conn1.Open()

                ' The inner Try begins only after Open has succeeded, so its Finally runs only for
                ' an opened connection.
                Try

                    ' cmd is declared inside the inner Try, so the Finally below can use Conn1 but
                    ' not cmd.
                    Dim cmd As SqlCommand
                    ' SqlClient binds stored-procedure parameters by name, so the order of the
                    ' AddWithValue calls below does not matter. Each name must match a parameter
                    ' declared by UpdateLocationDetails.
                    cmd = New SqlCommand("UpdateLocationDetails", Conn1)
                    ' AddWithValue takes the SQL type from the .NET type of each value. String
                    ' becomes NVarChar, Integer becomes Int, Boolean becomes Bit and Date becomes
                    ' DateTime.
                    cmd.CommandType = CommandType.StoredProcedure

                    ' This is the key the stored procedure receives for the local row. It comes
                    ' from the caller, not from the server.
                    cmd.Parameters.AddWithValue("@LocationID", xLocationID)
                    ' No value bound from here on is DBNull, because every NULL column was
                    ' replaced above. The procedure therefore cannot tell a server NULL from a
                    ' stored default; a NULL FeedSpeed and a stored 30 both arrive as 30. @Host
                    ' takes xHost, which was read from the Login column, so the two names differ.
                    cmd.Parameters.AddWithValue("@Host", xHost)
                    ' Because of the fallback above, LocationName may now hold BusinessName, so
                    ' @LocationName and @BusinessName can carry the same text.
                    cmd.Parameters.AddWithValue("@LocationName", LocationName)
                    cmd.Parameters.AddWithValue("@Licensed", xLicensed)
                    cmd.Parameters.AddWithValue("@AccountType", xAccountType)
                    ' ExpiryDate is a local Date, so AddWithValue binds it as DateTime; a NULL on
                    ' the server arrives as the fixed literal assigned during the read.
                    cmd.Parameters.AddWithValue("@ExpiryDate", ExpiryDate)
                    ' For every row that reaches the save, this carries the value that matched
                    ' isActive = 1 in the query.
                    cmd.Parameters.AddWithValue("@isActive", xIsActive)
                    cmd.Parameters.AddWithValue("@UpdateAvailable", xUpdateAvailable)
                    ' A NULL SyncFrequency on the server and a stored 0 both arrive here as 0.
                    cmd.Parameters.AddWithValue("@SyncFrequency", xSyncFrequency)
                    cmd.Parameters.AddWithValue("@Orientation", Orientation)
                    cmd.Parameters.AddWithValue("@BusinessName", BusinessName)
                    cmd.Parameters.AddWithValue("@Address1", Address1)
                    cmd.Parameters.AddWithValue("@Address2", Address2)
                    cmd.Parameters.AddWithValue("@City", City)
                    cmd.Parameters.AddWithValue("@State", state)
                    cmd.Parameters.AddWithValue("@Zip", Zip)
                    cmd.Parameters.AddWithValue("@Country", Country)
                    cmd.Parameters.AddWithValue("@Tel", Tel)
                    cmd.Parameters.AddWithValue("@Fax", Fax)
                    cmd.Parameters.AddWithValue("@Email", Email)
                    cmd.Parameters.AddWithValue("@ContactPerson", ContactPerson)
                    cmd.Parameters.AddWithValue("@ShowFeed", xShowFeed)
                    ' A NULL feed colour goes out as "", while the clock colours at @TimeBackColor
                    ' and @TimeTextColor go out as hex text, so the two pairs differ for unset
                    ' values.
                    cmd.Parameters.AddWithValue("@FeedBGColor", FeedBGColor)
                    cmd.Parameters.AddWithValue("@FeedTextColor", FeedTextColor)
                    cmd.Parameters.AddWithValue("@FeedFontType", FeedFontType)
                    cmd.Parameters.AddWithValue("@FeedFontStyle", FeedFontStyle)
                    cmd.Parameters.AddWithValue("@FeedFontSize", FeedFontSize)
                    ' FeedSpeed is an Integer, so it goes out as Int. A NULL on the server arrives
                    ' here as 30.
                    cmd.Parameters.AddWithValue("@FeedSpeed", FeedSpeed)
                    ' xShowTime is the Boolean local declared at the top, so this parameter is
                    ' bound as Bit.
                    cmd.Parameters.AddWithValue("@ShowTime", xShowTime)
                    cmd.Parameters.AddWithValue("@TimeStyle", TimeStyle)
                    cmd.Parameters.AddWithValue("@TimeSize", TimeSize)
                    cmd.Parameters.AddWithValue("@TimePosition", TimePosition)
                    cmd.Parameters.AddWithValue("@TimeFont", TimeFont)
                    cmd.Parameters.AddWithValue("@TimeBackColor", TimeBackColor)
                    cmd.Parameters.AddWithValue("@TimeTextColor", TimeTextColor)
                    cmd.Parameters.AddWithValue("@ShowNews", xShowNews)
                    cmd.Parameters.AddWithValue("@ShowWeather", xShowWeather)
                    cmd.Parameters.AddWithValue("@ShowHoroscope", xShowHoroscope)
                    ' xHomePage is "" when the server had NULL, so this parameter never carries
                    ' DBNull.
                    cmd.Parameters.AddWithValue("@HomePage", xHomePage)
                    cmd.Parameters.AddWithValue("@ShowBanner", xShowBanner)
                    cmd.Parameters.AddWithValue("@TransitionType", xTransitionType)

                    ' The day flags go out as NVarChar text "True" or "False", because the locals
                    ' are String.
                    cmd.Parameters.AddWithValue("@Monday", Monday)
                    cmd.Parameters.AddWithValue("@Tuesday", Tuesday)
                    cmd.Parameters.AddWithValue("@Wednesday", Wednesday)
                    cmd.Parameters.AddWithValue("@Thursday", Thursday)
                    cmd.Parameters.AddWithValue("@Friday", Friday)
                    cmd.Parameters.AddWithValue("@Saturday", Saturday)
                    ' @Sunday is parameter 48, the last one before the first schedule slot.
                    cmd.Parameters.AddWithValue("@Sunday", Sunday)

                    ' Adding or renaming a slot takes matching changes in four places: the
                    ' declaration, the read above, the parameter here, and the procedure's own
                    ' parameter list.
                    cmd.Parameters.AddWithValue("@Sa0000_0030", Sa0000_0030)
                    cmd.Parameters.AddWithValue("@Sa0030_0100", Sa0030_0100)
                    cmd.Parameters.AddWithValue("@Sa0100_0130", Sa0100_0130)
                    cmd.Parameters.AddWithValue("@Sa0130_0200", Sa0130_0200)
                    cmd.Parameters.AddWithValue("@Sa0200_0230", Sa0200_0230)
                    cmd.Parameters.AddWithValue("@Sa0230_0300", Sa0230_0300)
                    cmd.Parameters.AddWithValue("@Sa0300_0330", Sa0300_0330)
                    cmd.Parameters.AddWithValue("@Sa0330_0400", Sa0330_0400)
                    cmd.Parameters.AddWithValue("@Sa0400_0430", Sa0400_0430)
                    cmd.Parameters.AddWithValue("@Sa0430_0500", Sa0430_0500)
                    cmd.Parameters.AddWithValue("@Sa0500_0530", Sa0500_0530)
                    cmd.Parameters.AddWithValue("@Sa0530_0600", Sa0530_0600)
                    cmd.Parameters.AddWithValue("@Sa0600_0630", Sa0600_0630)
                    cmd.Parameters.AddWithValue("@Sa0630_0700", Sa0630_0700)
                    cmd.Parameters.AddWithValue("@Sa0700_0730", Sa0700_0730)
                    cmd.Parameters.AddWithValue("@Sa0730_0800", Sa0730_0800)
                    cmd.Parameters.AddWithValue("@Sa0800_0830", Sa0800_0830)
                    cmd.Parameters.AddWithValue("@Sa0830_0900", Sa0830_0900)
                    cmd.Parameters.AddWithValue("@Sa0900_0930", Sa0900_0930)
                    cmd.Parameters.AddWithValue("@Sa0930_1000", Sa0930_1000)
                    cmd.Parameters.AddWithValue("@Sa1000_1030", Sa1000_1030)
                    cmd.Parameters.AddWithValue("@Sa1030_1100", Sa1030_1100)
                    cmd.Parameters.AddWithValue("@Sa1100_1130", Sa1100_1130)
                    cmd.Parameters.AddWithValue("@Sa1130_1200", Sa1130_1200)
                    cmd.Parameters.AddWithValue("@Sa1200_1230", Sa1200_1230)
                    cmd.Parameters.AddWithValue("@Sa1230_1300", Sa1230_1300)
                    cmd.Parameters.AddWithValue("@Sa1300_1330", Sa1300_1330)
                    cmd.Parameters.AddWithValue("@Sa1330_1400", Sa1330_1400)
                    cmd.Parameters.AddWithValue("@Sa1400_1430", Sa1400_1430)
                    cmd.Parameters.AddWithValue("@Sa1430_1500", Sa1430_1500)
                    cmd.Parameters.AddWithValue("@Sa1500_1530", Sa1500_1530)
                    cmd.Parameters.AddWithValue("@Sa1530_1600", Sa1530_1600)
                    cmd.Parameters.AddWithValue("@Sa1600_1630", Sa1600_1630)
                    cmd.Parameters.AddWithValue("@Sa1630_1700", Sa1630_1700)
                    cmd.Parameters.AddWithValue("@Sa1700_1730", Sa1700_1730)
                    cmd.Parameters.AddWithValue("@Sa1730_1800", Sa1730_1800)
                    cmd.Parameters.AddWithValue("@Sa1800_1830", Sa1800_1830)
                    cmd.Parameters.AddWithValue("@Sa1830_1900", Sa1830_1900)
                    cmd.Parameters.AddWithValue("@Sa1900_1930", Sa1900_1930)
                    cmd.Parameters.AddWithValue("@Sa1930_2000", Sa1930_2000)
                    cmd.Parameters.AddWithValue("@Sa2000_2030", Sa2000_2030)
                    cmd.Parameters.AddWithValue("@Sa2030_2100", Sa2030_2100)
                    cmd.Parameters.AddWithValue("@Sa2100_2130", Sa2100_2130)
                    cmd.Parameters.AddWithValue("@Sa2130_2200", Sa2130_2200)
                    cmd.Parameters.AddWithValue("@Sa2200_2230", Sa2200_2230)
                    cmd.Parameters.AddWithValue("@Sa2230_2300", Sa2230_2300)
                    cmd.Parameters.AddWithValue("@Sa2300_2330", Sa2300_2330)
                    ' @Sa2330_2400 closes the Saturday block at parameter 96.
                    cmd.Parameters.AddWithValue("@Sa2330_2400", Sa2330_2400)

                    cmd.Parameters.AddWithValue("@Su0000_0030", Su0000_0030)
                    cmd.Parameters.AddWithValue("@Su0030_0100", Su0030_0100)
                    cmd.Parameters.AddWithValue("@Su0100_0130", Su0100_0130)
                    cmd.Parameters.AddWithValue("@Su0130_0200", Su0130_0200)
                    cmd.Parameters.AddWithValue("@Su0200_0230", Su0200_0230)
                    cmd.Parameters.AddWithValue("@Su0230_0300", Su0230_0300)
                    cmd.Parameters.AddWithValue("@Su0300_0330", Su0300_0330)
                    cmd.Parameters.AddWithValue("@Su0330_0400", Su0330_0400)
                    cmd.Parameters.AddWithValue("@Su0400_0430", Su0400_0430)
                    cmd.Parameters.AddWithValue("@Su0430_0500", Su0430_0500)
                    cmd.Parameters.AddWithValue("@Su0500_0530", Su0500_0530)
                    cmd.Parameters.AddWithValue("@Su0530_0600", Su0530_0600)
                    cmd.Parameters.AddWithValue("@Su0600_0630", Su0600_0630)
                    cmd.Parameters.AddWithValue("@Su0630_0700", Su0630_0700)
                    cmd.Parameters.AddWithValue("@Su0700_0730", Su0700_0730)
                    cmd.Parameters.AddWithValue("@Su0730_0800", Su0730_0800)
                    cmd.Parameters.AddWithValue("@Su0800_0830", Su0800_0830)
                    cmd.Parameters.AddWithValue("@Su0830_0900", Su0830_0900)
                    cmd.Parameters.AddWithValue("@Su0900_0930", Su0900_0930)
                    cmd.Parameters.AddWithValue("@Su0930_1000", Su0930_1000)
                    cmd.Parameters.AddWithValue("@Su1000_1030", Su1000_1030)
                    cmd.Parameters.AddWithValue("@Su1030_1100", Su1030_1100)
                    cmd.Parameters.AddWithValue("@Su1100_1130", Su1100_1130)
                    cmd.Parameters.AddWithValue("@Su1130_1200", Su1130_1200)
                    cmd.Parameters.AddWithValue("@Su1200_1230", Su1200_1230)
                    cmd.Parameters.AddWithValue("@Su1230_1300", Su1230_1300)
                    cmd.Parameters.AddWithValue("@Su1300_1330", Su1300_1330)
                    cmd.Parameters.AddWithValue("@Su1330_1400", Su1330_1400)
                    cmd.Parameters.AddWithValue("@Su1400_1430", Su1400_1430)
                    cmd.Parameters.AddWithValue("@Su1430_1500", Su1430_1500)
                    cmd.Parameters.AddWithValue("@Su1500_1530", Su1500_1530)
                    cmd.Parameters.AddWithValue("@Su1530_1600", Su1530_1600)
                    cmd.Parameters.AddWithValue("@Su1600_1630", Su1600_1630)
                    cmd.Parameters.AddWithValue("@Su1630_1700", Su1630_1700)
                    cmd.Parameters.AddWithValue("@Su1700_1730", Su1700_1730)
                    cmd.Parameters.AddWithValue("@Su1730_1800", Su1730_1800)
                    cmd.Parameters.AddWithValue("@Su1800_1830", Su1800_1830)
                    cmd.Parameters.AddWithValue("@Su1830_1900", Su1830_1900)
                    cmd.Parameters.AddWithValue("@Su1900_1930", Su1900_1930)
                    cmd.Parameters.AddWithValue("@Su1930_2000", Su1930_2000)
                    cmd.Parameters.AddWithValue("@Su2000_2030", Su2000_2030)
                    cmd.Parameters.AddWithValue("@Su2030_2100", Su2030_2100)
                    cmd.Parameters.AddWithValue("@Su2100_2130", Su2100_2130)
                    cmd.Parameters.AddWithValue("@Su2130_2200", Su2130_2200)
                    cmd.Parameters.AddWithValue("@Su2200_2230", Su2200_2230)
                    cmd.Parameters.AddWithValue("@Su2230_2300", Su2230_2300)
                    cmd.Parameters.AddWithValue("@Su2300_2330", Su2300_2330)
                    ' @Su2330_2400 closes the Sunday block at parameter 144.
                    cmd.Parameters.AddWithValue("@Su2330_2400", Su2330_2400)

                    cmd.Parameters.AddWithValue("@Mo0000_0030", Mo0000_0030)
                    cmd.Parameters.AddWithValue("@Mo0030_0100", Mo0030_0100)
                    cmd.Parameters.AddWithValue("@Mo0100_0130", Mo0100_0130)
                    cmd.Parameters.AddWithValue("@Mo0130_0200", Mo0130_0200)
                    cmd.Parameters.AddWithValue("@Mo0200_0230", Mo0200_0230)
                    cmd.Parameters.AddWithValue("@Mo0230_0300", Mo0230_0300)
                    cmd.Parameters.AddWithValue("@Mo0300_0330", Mo0300_0330)
                    cmd.Parameters.AddWithValue("@Mo0330_0400", Mo0330_0400)
                    cmd.Parameters.AddWithValue("@Mo0400_0430", Mo0400_0430)
                    cmd.Parameters.AddWithValue("@Mo0430_0500", Mo0430_0500)
                    cmd.Parameters.AddWithValue("@Mo0500_0530", Mo0500_0530)
                    cmd.Parameters.AddWithValue("@Mo0530_0600", Mo0530_0600)
                    cmd.Parameters.AddWithValue("@Mo0600_0630", Mo0600_0630)
                    cmd.Parameters.AddWithValue("@Mo0630_0700", Mo0630_0700)
                    cmd.Parameters.AddWithValue("@Mo0700_0730", Mo0700_0730)
                    cmd.Parameters.AddWithValue("@Mo0730_0800", Mo0730_0800)
                    cmd.Parameters.AddWithValue("@Mo0800_0830", Mo0800_0830)
                    cmd.Parameters.AddWithValue("@Mo0830_0900", Mo0830_0900)
                    cmd.Parameters.AddWithValue("@Mo0900_0930", Mo0900_0930)
                    cmd.Parameters.AddWithValue("@Mo0930_1000", Mo0930_1000)
                    cmd.Parameters.AddWithValue("@Mo1000_1030", Mo1000_1030)
                    cmd.Parameters.AddWithValue("@Mo1030_1100", Mo1030_1100)
                    cmd.Parameters.AddWithValue("@Mo1100_1130", Mo1100_1130)
                    cmd.Parameters.AddWithValue("@Mo1130_1200", Mo1130_1200)
                    cmd.Parameters.AddWithValue("@Mo1200_1230", Mo1200_1230)
                    cmd.Parameters.AddWithValue("@Mo1230_1300", Mo1230_1300)
                    cmd.Parameters.AddWithValue("@Mo1300_1330", Mo1300_1330)
                    cmd.Parameters.AddWithValue("@Mo1330_1400", Mo1330_1400)
                    cmd.Parameters.AddWithValue("@Mo1400_1430", Mo1400_1430)
                    cmd.Parameters.AddWithValue("@Mo1430_1500", Mo1430_1500)
                    cmd.Parameters.AddWithValue("@Mo1500_1530", Mo1500_1530)
                    cmd.Parameters.AddWithValue("@Mo1530_1600", Mo1530_1600)
                    cmd.Parameters.AddWithValue("@Mo1600_1630", Mo1600_1630)
                    cmd.Parameters.AddWithValue("@Mo1630_1700", Mo1630_1700)
                    cmd.Parameters.AddWithValue("@Mo1700_1730", Mo1700_1730)
                    cmd.Parameters.AddWithValue("@Mo1730_1800", Mo1730_1800)

                    cmd.Parameters.AddWithValue("@Mo1800_1830", Mo1800_1830)
                    cmd.Parameters.AddWithValue("@Mo1830_1900", Mo1830_1900)
                    cmd.Parameters.AddWithValue("@Mo1900_1930", Mo1900_1930)
                    cmd.Parameters.AddWithValue("@Mo1930_2000", Mo1930_2000)
                    cmd.Parameters.AddWithValue("@Mo2000_2030", Mo2000_2030)
                    cmd.Parameters.AddWithValue("@Mo2030_2100", Mo2030_2100)
                    cmd.Parameters.AddWithValue("@Mo2100_2130", Mo2100_2130)
                    cmd.Parameters.AddWithValue("@Mo2130_2200", Mo2130_2200)
                    cmd.Parameters.AddWithValue("@Mo2200_2230", Mo2200_2230)
                    cmd.Parameters.AddWithValue("@Mo2230_2300", Mo2230_2300)
                    cmd.Parameters.AddWithValue("@Mo2300_2330", Mo2300_2330)
                    ' @Mo2330_2400 closes the Monday block at parameter 192.
                    cmd.Parameters.AddWithValue("@Mo2330_2400", Mo2330_2400)

                    cmd.Parameters.AddWithValue("@Tu0000_0030", Tu0000_0030)
                    cmd.Parameters.AddWithValue("@Tu0030_0100", Tu0030_0100)
                    cmd.Parameters.AddWithValue("@Tu0100_0130", Tu0100_0130)
                    cmd.Parameters.AddWithValue("@Tu0130_0200", Tu0130_0200)
                    cmd.Parameters.AddWithValue("@Tu0200_0230", Tu0200_0230)
                    cmd.Parameters.AddWithValue("@Tu0230_0300", Tu0230_0300)
                    cmd.Parameters.AddWithValue("@Tu0300_0330", Tu0300_0330)
                    cmd.Parameters.AddWithValue("@Tu0330_0400", Tu0330_0400)
                    cmd.Parameters.AddWithValue("@Tu0400_0430", Tu0400_0430)
                    cmd.Parameters.AddWithValue("@Tu0430_0500", Tu0430_0500)
                    cmd.Parameters.AddWithValue("@Tu0500_0530", Tu0500_0530)
                    cmd.Parameters.AddWithValue("@Tu0530_0600", Tu0530_0600)
                    cmd.Parameters.AddWithValue("@Tu0600_0630", Tu0600_0630)
                    cmd.Parameters.AddWithValue("@Tu0630_0700", Tu0630_0700)
                    cmd.Parameters.AddWithValue("@Tu0700_0730", Tu0700_0730)
                    cmd.Parameters.AddWithValue("@Tu0730_0800", Tu0730_0800)
                    cmd.Parameters.AddWithValue("@Tu0800_0830", Tu0800_0830)
                    cmd.Parameters.AddWithValue("@Tu0830_0900", Tu0830_0900)
                    cmd.Parameters.AddWithValue("@Tu0900_0930", Tu0900_0930)
                    cmd.Parameters.AddWithValue("@Tu0930_1000", Tu0930_1000)
                    cmd.Parameters.AddWithValue("@Tu1000_1030", Tu1000_1030)
                    cmd.Parameters.AddWithValue("@Tu1030_1100", Tu1030_1100)
                    cmd.Parameters.AddWithValue("@Tu1100_1130", Tu1100_1130)
                    cmd.Parameters.AddWithValue("@Tu1130_1200", Tu1130_1200)
                    cmd.Parameters.AddWithValue("@Tu1200_1230", Tu1200_1230)
                    cmd.Parameters.AddWithValue("@Tu1230_1300", Tu1230_1300)
                    cmd.Parameters.AddWithValue("@Tu1300_1330", Tu1300_1330)
                    cmd.Parameters.AddWithValue("@Tu1330_1400", Tu1330_1400)
                    cmd.Parameters.AddWithValue("@Tu1400_1430", Tu1400_1430)
                    cmd.Parameters.AddWithValue("@Tu1430_1500", Tu1430_1500)
                    cmd.Parameters.AddWithValue("@Tu1500_1530", Tu1500_1530)
                    cmd.Parameters.AddWithValue("@Tu1530_1600", Tu1530_1600)
                    cmd.Parameters.AddWithValue("@Tu1600_1630", Tu1600_1630)
                    cmd.Parameters.AddWithValue("@Tu1630_1700", Tu1630_1700)
                    cmd.Parameters.AddWithValue("@Tu1700_1730", Tu1700_1730)
                    cmd.Parameters.AddWithValue("@Tu1730_1800", Tu1730_1800)

                    cmd.Parameters.AddWithValue("@Tu1800_1830", Tu1800_1830)
                    cmd.Parameters.AddWithValue("@Tu1830_1900", Tu1830_1900)
                    cmd.Parameters.AddWithValue("@Tu1900_1930", Tu1900_1930)
                    cmd.Parameters.AddWithValue("@Tu1930_2000", Tu1930_2000)
                    cmd.Parameters.AddWithValue("@Tu2000_2030", Tu2000_2030)
                    cmd.Parameters.AddWithValue("@Tu2030_2100", Tu2030_2100)
                    cmd.Parameters.AddWithValue("@Tu2100_2130", Tu2100_2130)
                    cmd.Parameters.AddWithValue("@Tu2130_2200", Tu2130_2200)
                    cmd.Parameters.AddWithValue("@Tu2200_2230", Tu2200_2230)
                    cmd.Parameters.AddWithValue("@Tu2230_2300", Tu2230_2300)
                    cmd.Parameters.AddWithValue("@Tu2300_2330", Tu2300_2330)
                    ' @Tu2330_2400 closes the Tuesday block at parameter 240.
                    cmd.Parameters.AddWithValue("@Tu2330_2400", Tu2330_2400)

                    cmd.Parameters.AddWithValue("@We0000_0030", We0000_0030)
                    cmd.Parameters.AddWithValue("@We0030_0100", We0030_0100)
                    cmd.Parameters.AddWithValue("@We0100_0130", We0100_0130)
                    cmd.Parameters.AddWithValue("@We0130_0200", We0130_0200)
                    cmd.Parameters.AddWithValue("@We0200_0230", We0200_0230)
                    cmd.Parameters.AddWithValue("@We0230_0300", We0230_0300)
                    cmd.Parameters.AddWithValue("@We0300_0330", We0300_0330)
                    cmd.Parameters.AddWithValue("@We0330_0400", We0330_0400)
                    cmd.Parameters.AddWithValue("@We0400_0430", We0400_0430)
                    cmd.Parameters.AddWithValue("@We0430_0500", We0430_0500)
                    cmd.Parameters.AddWithValue("@We0500_0530", We0500_0530)
                    cmd.Parameters.AddWithValue("@We0530_0600", We0530_0600)
                    cmd.Parameters.AddWithValue("@We0600_0630", We0600_0630)
                    cmd.Parameters.AddWithValue("@We0630_0700", We0630_0700)
                    cmd.Parameters.AddWithValue("@We0700_0730", We0700_0730)
                    cmd.Parameters.AddWithValue("@We0730_0800", We0730_0800)
                    cmd.Parameters.AddWithValue("@We0800_0830", We0800_0830)
                    cmd.Parameters.AddWithValue("@We0830_0900", We0830_0900)
                    cmd.Parameters.AddWithValue("@We0900_0930", We0900_0930)
                    cmd.Parameters.AddWithValue("@We0930_1000", We0930_1000)
                    cmd.Parameters.AddWithValue("@We1000_1030", We1000_1030)
                    cmd.Parameters.AddWithValue("@We1030_1100", We1030_1100)
                    cmd.Parameters.AddWithValue("@We1100_1130", We1100_1130)
                    cmd.Parameters.AddWithValue("@We1130_1200", We1130_1200)
                    cmd.Parameters.AddWithValue("@We1200_1230", We1200_1230)
                    cmd.Parameters.AddWithValue("@We1230_1300", We1230_1300)
                    cmd.Parameters.AddWithValue("@We1300_1330", We1300_1330)
                    cmd.Parameters.AddWithValue("@We1330_1400", We1330_1400)
                    cmd.Parameters.AddWithValue("@We1400_1430", We1400_1430)
                    cmd.Parameters.AddWithValue("@We1430_1500", We1430_1500)
                    cmd.Parameters.AddWithValue("@We1500_1530", We1500_1530)
                    cmd.Parameters.AddWithValue("@We1530_1600", We1530_1600)
                    cmd.Parameters.AddWithValue("@We1600_1630", We1600_1630)
                    cmd.Parameters.AddWithValue("@We1630_1700", We1630_1700)
                    cmd.Parameters.AddWithValue("@We1700_1730", We1700_1730)
                    cmd.Parameters.AddWithValue("@We1730_1800", We1730_1800)

                    cmd.Parameters.AddWithValue("@We1800_1830", We1800_1830)
                    cmd.Parameters.AddWithValue("@We1830_1900", We1830_1900)
                    cmd.Parameters.AddWithValue("@We1900_1930", We1900_1930)
                    cmd.Parameters.AddWithValue("@We1930_2000", We1930_2000)
                    cmd.Parameters.AddWithValue("@We2000_2030", We2000_2030)
                    cmd.Parameters.AddWithValue("@We2030_2100", We2030_2100)
                    cmd.Parameters.AddWithValue("@We2100_2130", We2100_2130)
                    cmd.Parameters.AddWithValue("@We2130_2200", We2130_2200)
                    cmd.Parameters.AddWithValue("@We2200_2230", We2200_2230)
                    cmd.Parameters.AddWithValue("@We2230_2300", We2230_2300)
                    cmd.Parameters.AddWithValue("@We2300_2330", We2300_2330)
                    ' @We2330_2400 closes the Wednesday block at parameter 288.
                    cmd.Parameters.AddWithValue("@We2330_2400", We2330_2400)

                    cmd.Parameters.AddWithValue("@Th0000_0030", Th0000_0030)
                    cmd.Parameters.AddWithValue("@Th0030_0100", Th0030_0100)
                    cmd.Parameters.AddWithValue("@Th0100_0130", Th0100_0130)
                    cmd.Parameters.AddWithValue("@Th0130_0200", Th0130_0200)
                    cmd.Parameters.AddWithValue("@Th0200_0230", Th0200_0230)
                    cmd.Parameters.AddWithValue("@Th0230_0300", Th0230_0300)
                    cmd.Parameters.AddWithValue("@Th0300_0330", Th0300_0330)
                    cmd.Parameters.AddWithValue("@Th0330_0400", Th0330_0400)
                    cmd.Parameters.AddWithValue("@Th0400_0430", Th0400_0430)
                    cmd.Parameters.AddWithValue("@Th0430_0500", Th0430_0500)
                    cmd.Parameters.AddWithValue("@Th0500_0530", Th0500_0530)
                    cmd.Parameters.AddWithValue("@Th0530_0600", Th0530_0600)
                    cmd.Parameters.AddWithValue("@Th0600_0630", Th0600_0630)
                    cmd.Parameters.AddWithValue("@Th0630_0700", Th0630_0700)
                    cmd.Parameters.AddWithValue("@Th0700_0730", Th0700_0730)
                    cmd.Parameters.AddWithValue("@Th0730_0800", Th0730_0800)
                    cmd.Parameters.AddWithValue("@Th0800_0830", Th0800_0830)
                    cmd.Parameters.AddWithValue("@Th0830_0900", Th0830_0900)
                    cmd.Parameters.AddWithValue("@Th0900_0930", Th0900_0930)
                    cmd.Parameters.AddWithValue("@Th0930_1000", Th0930_1000)
                    cmd.Parameters.AddWithValue("@Th1000_1030", Th1000_1030)
                    cmd.Parameters.AddWithValue("@Th1030_1100", Th1030_1100)
                    cmd.Parameters.AddWithValue("@Th1100_1130", Th1100_1130)
                    cmd.Parameters.AddWithValue("@Th1130_1200", Th1130_1200)
                    cmd.Parameters.AddWithValue("@Th1200_1230", Th1200_1230)
                    cmd.Parameters.AddWithValue("@Th1230_1300", Th1230_1300)
                    cmd.Parameters.AddWithValue("@Th1300_1330", Th1300_1330)
                    cmd.Parameters.AddWithValue("@Th1330_1400", Th1330_1400)
                    cmd.Parameters.AddWithValue("@Th1400_1430", Th1400_1430)
                    cmd.Parameters.AddWithValue("@Th1430_1500", Th1430_1500)
                    cmd.Parameters.AddWithValue("@Th1500_1530", Th1500_1530)
                    cmd.Parameters.AddWithValue("@Th1530_1600", Th1530_1600)
                    cmd.Parameters.AddWithValue("@Th1600_1630", Th1600_1630)
                    cmd.Parameters.AddWithValue("@Th1630_1700", Th1630_1700)
                    cmd.Parameters.AddWithValue("@Th1700_1730", Th1700_1730)
                    cmd.Parameters.AddWithValue("@Th1730_1800", Th1730_1800)

                    cmd.Parameters.AddWithValue("@Th1800_1830", Th1800_1830)
                    cmd.Parameters.AddWithValue("@Th1830_1900", Th1830_1900)
                    cmd.Parameters.AddWithValue("@Th1900_1930", Th1900_1930)
                    cmd.Parameters.AddWithValue("@Th1930_2000", Th1930_2000)
                    cmd.Parameters.AddWithValue("@Th2000_2030", Th2000_2030)
                    cmd.Parameters.AddWithValue("@Th2030_2100", Th2030_2100)
                    cmd.Parameters.AddWithValue("@Th2100_2130", Th2100_2130)
                    cmd.Parameters.AddWithValue("@Th2130_2200", Th2130_2200)
                    cmd.Parameters.AddWithValue("@Th2200_2230", Th2200_2230)
                    cmd.Parameters.AddWithValue("@Th2230_2300", Th2230_2300)
                    cmd.Parameters.AddWithValue("@Th2300_2330", Th2300_2330)
                    ' @Th2330_2400 closes the Thursday block at parameter 336.
                    cmd.Parameters.AddWithValue("@Th2330_2400", Th2330_2400)

                    cmd.Parameters.AddWithValue("@Fr0000_0030", Fr0000_0030)
                    cmd.Parameters.AddWithValue("@Fr0030_0100", Fr0030_0100)
                    cmd.Parameters.AddWithValue("@Fr0100_0130", Fr0100_0130)
                    cmd.Parameters.AddWithValue("@Fr0130_0200", Fr0130_0200)
                    cmd.Parameters.AddWithValue("@Fr0200_0230", Fr0200_0230)
                    cmd.Parameters.AddWithValue("@Fr0230_0300", Fr0230_0300)
                    cmd.Parameters.AddWithValue("@Fr0300_0330", Fr0300_0330)
                    cmd.Parameters.AddWithValue("@Fr0330_0400", Fr0330_0400)
                    cmd.Parameters.AddWithValue("@Fr0400_0430", Fr0400_0430)
                    cmd.Parameters.AddWithValue("@Fr0430_0500", Fr0430_0500)
                    cmd.Parameters.AddWithValue("@Fr0500_0530", Fr0500_0530)
                    cmd.Parameters.AddWithValue("@Fr0530_0600", Fr0530_0600)
                    cmd.Parameters.AddWithValue("@Fr0600_0630", Fr0600_0630)
                    cmd.Parameters.AddWithValue("@Fr0630_0700", Fr0630_0700)
                    cmd.Parameters.AddWithValue("@Fr0700_0730", Fr0700_0730)
                    cmd.Parameters.AddWithValue("@Fr0730_0800", Fr0730_0800)
                    cmd.Parameters.AddWithValue("@Fr0800_0830", Fr0800_0830)
                    cmd.Parameters.AddWithValue("@Fr0830_0900", Fr0830_0900)
                    cmd.Parameters.AddWithValue("@Fr0900_0930", Fr0900_0930)
                    cmd.Parameters.AddWithValue("@Fr0930_1000", Fr0930_1000)
                    cmd.Parameters.AddWithValue("@Fr1000_1030", Fr1000_1030)
                    cmd.Parameters.AddWithValue("@Fr1030_1100", Fr1030_1100)
                    cmd.Parameters.AddWithValue("@Fr1100_1130", Fr1100_1130)
                    cmd.Parameters.AddWithValue("@Fr1130_1200", Fr1130_1200)
                    cmd.Parameters.AddWithValue("@Fr1200_1230", Fr1200_1230)
                    cmd.Parameters.AddWithValue("@Fr1230_1300", Fr1230_1300)
                    cmd.Parameters.AddWithValue("@Fr1300_1330", Fr1300_1330)
                    cmd.Parameters.AddWithValue("@Fr1330_1400", Fr1330_1400)
                    cmd.Parameters.AddWithValue("@Fr1400_1430", Fr1400_1430)
                    cmd.Parameters.AddWithValue("@Fr1430_1500", Fr1430_1500)
                    cmd.Parameters.AddWithValue("@Fr1500_1530", Fr1500_1530)
                    cmd.Parameters.AddWithValue("@Fr1530_1600", Fr1530_1600)
                    cmd.Parameters.AddWithValue("@Fr1600_1630", Fr1600_1630)
                    cmd.Parameters.AddWithValue("@Fr1630_1700", Fr1630_1700)
                    cmd.Parameters.AddWithValue("@Fr1700_1730", Fr1700_1730)
                    cmd.Parameters.AddWithValue("@Fr1730_1800", Fr1730_1800)

                    cmd.Parameters.AddWithValue("@Fr1800_1830", Fr1800_1830)
                    cmd.Parameters.AddWithValue("@Fr1830_1900", Fr1830_1900)
                    cmd.Parameters.AddWithValue("@Fr1900_1930", Fr1900_1930)
                    cmd.Parameters.AddWithValue("@Fr1930_2000", Fr1930_2000)
                    cmd.Parameters.AddWithValue("@Fr2000_2030", Fr2000_2030)
                    cmd.Parameters.AddWithValue("@Fr2030_2100", Fr2030_2100)
                    cmd.Parameters.AddWithValue("@Fr2100_2130", Fr2100_2130)
                    cmd.Parameters.AddWithValue("@Fr2130_2200", Fr2130_2200)
                    cmd.Parameters.AddWithValue("@Fr2200_2230", Fr2200_2230)
                    cmd.Parameters.AddWithValue("@Fr2230_2300", Fr2230_2300)
                    cmd.Parameters.AddWithValue("@Fr2300_2330", Fr2300_2330)
                    ' @Fr2330_2400 is parameter 384. With the eight reboot parameters that follow,
                    ' the command carries 392 parameters, under SQL Server's limit of 2,100 per
                    ' request.
                    cmd.Parameters.AddWithValue("@Fr2330_2400", Fr2330_2400)
                    ' RebootTime is an Integer and goes out as Int. A NULL on the server arrives
                    ' here as 2.
                    cmd.Parameters.AddWithValue("@RebootTime", xRebootTime)
                    ' The reboot flags are bound Monday to Sunday, unlike the slot blocks;
                    ' @RebootMo is parameter 386, after @RebootTime at 385.
                    cmd.Parameters.AddWithValue("@RebootMo", xRebootMo)
                    cmd.Parameters.AddWithValue("@RebootTu", xRebootTu)
                    cmd.Parameters.AddWithValue("@RebootWe", xRebootWe)
                    cmd.Parameters.AddWithValue("@RebootTh", xRebootTh)
                    cmd.Parameters.AddWithValue("@RebootFr", xRebootFr)
                    cmd.Parameters.AddWithValue("@RebootSa", xRebootSa)
                    ' @RebootSu is the 392nd and last parameter.
                    cmd.Parameters.AddWithValue("@RebootSu", xRebootSu)

                    ' The affected-row count is ignored. A procedure that matches no local row
                    ' still counts as success and prints "Location Info Updated".
                    cmd.ExecuteNonQuery()

                    ' This runs only when ExecuteNonQuery returns without throwing. A SqlException
                    ' skips it and goes to the catch, including a timeout under the default
                    ' 30-second CommandTimeout, since none is set here.
                    Console.WriteLine("Location Info Updated")

                Catch err As Exception
                    ' A failure of the stored procedure is printed to the console only. It is not
                    ' written to the status log, and it does not stop the "Done" entry below. A
                    ' parameter the procedure does not declare, or one it needs but never gets,
                    ' ends up here.
                    Console.WriteLine(err.Message)
                Finally
                    ' Empties this call's table. The next call fills a new one, so Rows(0) is
                    ' that call's row whether or not this runs.
                    dtLocationDetails.Clear()
                    ' After Clear and Dispose, dtLocationDetails still refers to this emptied
                    ' table, so code that reads the field after the call sees zero rows. If
                    ' Conn1.Open failed, this Finally never ran and the field still holds the
                    ' fetched row.
                    dtLocationDetails.Dispose()
                    ' Conn1 is assigned before the inner Try starts, so it is never Nothing here.
                    Conn1.Close()
                End Try


            Catch ex As Exception
                ' This catches failures when building the local connection or opening it. They go
                ' both to the console and to the status log.
                Console.WriteLine(ex.Message)
                ' The name "Get_LocationDetails_Data-1" marks failures in the local-save stage.
                ' "Error: Get_LocationDetails_Data-All" marks failures in the server stage.
                xFunctionName = "Get_LocationDetails_Data-1"
                ' The parentheses only group the expression, so xValue gets the plain message,
                ' without the "Exception: " prefix that the outer catch adds.
                xValue = (ex.Message)
                ' xFunctionName and xValue are declared outside this method and keep the last
                ' logged pair after the call. If UpdateStatusLog throws here, the exception leaves
                ' this catch and reaches the outer catch, which logs it as the -All error and
                ' skips the "Done" entry.
                UpdateStatusLog(xFunctionName, xValue)
            End Try

            ' This line runs after every path through the local-save block, including the caught
            ' failures. "Done" therefore means the method got this far, not that the local row was
            ' written.
            xFunctionName = "Get Location Info"
            ' This entry is skipped only when the server stage throws, or when one of the two
            ' earlier Exit Sub statements returns.
            xValue = "Done"
            ' This call sits inside the outer Try, so a failure of this logging call is caught
            ' below and passed to UpdateStatusLog again as an error.
            UpdateStatusLog(xFunctionName, xValue)

        Catch ex As Exception
            ' This catches anything that goes wrong before the local save, including the server
            ' connection, the query, and every column read above.
            xFunctionName = "Error: Get_LocationDetails_Data-All"
            ' For example, an exception message of "Login failed." is logged as "Exception: Login
            ' failed." under the -All name.
            xValue = "Exception: " & ex.Message
            ' Outer-stage errors are written both to the console and, through UpdateStatusLog, to
            ' the status log.
            Console.WriteLine(xValue)
            ' This is the last handler in the method, so an exception thrown by UpdateStatusLog
            ' here is not caught in this method and goes on to the caller.
            UpdateStatusLog(xFunctionName, xValue)
        End Try

    End Sub


End Class
