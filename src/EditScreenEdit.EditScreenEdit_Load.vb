Imports System.Data.SqlClient

Partial Public Class EditScreenEdit
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads Location row 1 into the page boxes and the x fields the pages fill and EditScreenNow
    ''' writes, so Finish saves what the user sees. Row 2 is written as well when it is registered
    ''' (an ID longer than 9 characters, as About counts it).
    ''' </summary>
    Private Sub EditScreenEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Any failure here, such as a missing row 1 or column, goes to the Catch and is logged as
        ' "ES_Start". Fields already set keep their values, and the flag lines further down are
        ' skipped.
        Try
            Dim sConnection As New SqlConnection(My.Settings.ixsaVexConnectionString)
            ' Fill opens the closed connection itself and closes it again, so no explicit Open or
            ' Close is needed.
            Dim sqlDA As New SqlDataAdapter("SELECT * FROM Location WHERE LocationID = @LocationID", sConnection)
            sqlDA.SelectCommand.Parameters.AddWithValue("@LocationID", 1)
            Dim daDS As New DataSet
            sqlDA.Fill(daDS, "daLocation")
            ' Rows(0) throws when there is no LocationID 1, which sends control to the Catch.
            Dim xRow As DataRow = daDS.Tables("daLocation").Rows(0)

            xAccountType = CStr(DisplayShared.Field(xRow, "AccountType", ""))
            xLocationName = CStr(DisplayShared.Field(xRow, "LocationName", ""))
            xOrientation = CStr(DisplayShared.Field(xRow, "Orientation", " "))
            xBusinessName = CStr(DisplayShared.Field(xRow, "BusinessName", " "))
            xContactPerson = CStr(DisplayShared.Field(xRow, "ContactPerson", " "))
            xAddress1 = CStr(DisplayShared.Field(xRow, "Address1", " "))
            xAddress2 = CStr(DisplayShared.Field(xRow, "Address2", " "))
            xCity = CStr(DisplayShared.Field(xRow, "City", " "))
            xState = CStr(DisplayShared.Field(xRow, "State", " "))
            xZip = CStr(DisplayShared.Field(xRow, "Zip", " "))
            ' xCountry and xFax are read into their fields, but no box is filled from them below.
            xCountry = CStr(DisplayShared.Field(xRow, "Country", " "))
            xTel = CStr(DisplayShared.Field(xRow, "Tel", " "))
            xFax = CStr(DisplayShared.Field(xRow, "Fax", " "))
            xEmail = CStr(DisplayShared.Field(xRow, "Email", " "))

            ' The screen name goes in as stored, while the other boxes get trimmed copies. The x
            ' fields themselves stay untrimmed.
            tbScreenName.Text = xLocationName
            tbLocName.Text = Trim(xBusinessName)
            tbContactPerson.Text = Trim(xContactPerson)
            tbAdd1.Text = Trim(xAddress1)
            tbAdd2.Text = Trim(xAddress2)
            tbCity.Text = Trim(xCity)
            tbState.Text = Trim(xState)
            tbZip.Text = Trim(xZip)
            tbPhone.Text = Trim(xTel)
            tbEmail.Text = Trim(xEmail)

            ' Clock defaults as the clock form (Time1) reads them.
            xShowTime = CBool(DisplayShared.Field(xRow, "ShowTime", False))
            xTimeStyle = CStr(DisplayShared.Field(xRow, "TimeStyle", "12H"))
            xTimeSize = CStr(DisplayShared.Field(xRow, "TimeSize", "M"))
            xTimePosition = CStr(DisplayShared.Field(xRow, "TimePosition", "TR"))
            xTimeFont = CStr(DisplayShared.Field(xRow, "TimeFont", "Arial"))
            xTimeBackColor = CStr(DisplayShared.Field(xRow, "TimeBackColor", "#000000"))
            xTimeTextColor = CStr(DisplayShared.Field(xRow, "TimeTextColor", "#FFFFFF"))

            xMonday = CBool(DisplayShared.Field(xRow, "Monday", True))
            xTuesday = CBool(DisplayShared.Field(xRow, "Tuesday", True))
            xWednesday = CBool(DisplayShared.Field(xRow, "Wednesday", True))
            xThursday = CBool(DisplayShared.Field(xRow, "Thursday", True))
            xFriday = CBool(DisplayShared.Field(xRow, "Friday", True))
            xSaturday = CBool(DisplayShared.Field(xRow, "Saturday", True))
            xSunday = CBool(DisplayShared.Field(xRow, "Sunday", True))

            ' The 336 slot fields (xMo0000_0030 … xSu2330_2400) carry their column's name after the x.
            For Each xField As Reflection.FieldInfo In Me.GetType().GetFields(Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
                ' The Like pattern is x, then one of MTWFS, then one of ouehra, then four digits,
                ' an underscore and four digits. Only Boolean non-public instance fields are
                ' tested. For example, xTu0930_1000 matches and reads column "Tu0930_1000".
                If xField.FieldType Is GetType(Boolean) AndAlso xField.Name Like "x[MTWFS][ouehra]####_####" Then
                    xField.SetValue(Me, CBool(DisplayShared.Field(xRow, xField.Name.Substring(1), False)))
                End If
            Next
            ' This line is reached only when every read above succeeded.
            xUpdateLocation1 = True

            ' The same adapter and its @LocationID parameter are reused. Only the query text and
            ' the value change, here to LocationID 2.
            sqlDA.SelectCommand.CommandText = "SELECT LocationID FROM Location WHERE LocationID = @LocationID AND Len(LocUniqueID) > 9"
            sqlDA.SelectCommand.Parameters("@LocationID").Value = 2
            ' The result is filled into a separate table name, so the row 1 table in daDS is left
            ' as it is.
            sqlDA.Fill(daDS, "daLocation2")
            ' This is true only when row 2 exists and its LocUniqueID is longer than 9 characters.
            ' SQL Server's Len ignores trailing spaces when it counts.
            xUpdateLocation2 = daDS.Tables("daLocation2").Rows.Count > 0
            daDS.Dispose()
        Catch ex As Exception
            ' Both values go to Main.UpdateStatusLog. Nothing else is reported to the user.
            xFunctionName = "ES_Start"
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try
    End Sub

End Class
