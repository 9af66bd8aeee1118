Imports System.Data.SqlClient

Partial Public Class EditScreenEdit
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads Location row 1 into the page boxes and the x fields the pages fill and EditScreenNow
    ''' writes, so Finish saves what the user sees. Row 2 is written as well when it is registered
    ''' (an ID longer than 9 characters, as About counts it).
    ''' </summary>
    Private Sub EditScreenEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim sConnection As New SqlConnection(My.Settings.ixsaVexConnectionString)
            Dim sqlDA As New SqlDataAdapter("SELECT * FROM Location WHERE LocationID = @LocationID", sConnection)
            sqlDA.SelectCommand.Parameters.AddWithValue("@LocationID", 1)
            Dim daDS As New DataSet
            sqlDA.Fill(daDS, "daLocation")
            Dim xRow As DataRow = daDS.Tables("daLocation").Rows(0)

            xAccountType = CStr(LocationValue(xRow, "AccountType", ""))
            xLocationName = CStr(LocationValue(xRow, "LocationName", ""))
            xOrientation = CStr(LocationValue(xRow, "Orientation", " "))
            xBusinessName = CStr(LocationValue(xRow, "BusinessName", " "))
            xContactPerson = CStr(LocationValue(xRow, "ContactPerson", " "))
            xAddress1 = CStr(LocationValue(xRow, "Address1", " "))
            xAddress2 = CStr(LocationValue(xRow, "Address2", " "))
            xCity = CStr(LocationValue(xRow, "City", " "))
            xState = CStr(LocationValue(xRow, "State", " "))
            xZip = CStr(LocationValue(xRow, "Zip", " "))
            xCountry = CStr(LocationValue(xRow, "Country", " "))
            xTel = CStr(LocationValue(xRow, "Tel", " "))
            xFax = CStr(LocationValue(xRow, "Fax", " "))
            xEmail = CStr(LocationValue(xRow, "Email", " "))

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
            xShowTime = CBool(LocationValue(xRow, "ShowTime", False))
            xTimeStyle = CStr(LocationValue(xRow, "TimeStyle", "12H"))
            xTimeSize = CStr(LocationValue(xRow, "TimeSize", "M"))
            xTimePosition = CStr(LocationValue(xRow, "TimePosition", "TR"))
            xTimeFont = CStr(LocationValue(xRow, "TimeFont", "Arial"))
            xTimeBackColor = CStr(LocationValue(xRow, "TimeBackColor", "#000000"))
            xTimeTextColor = CStr(LocationValue(xRow, "TimeTextColor", "#FFFFFF"))

            xMonday = CBool(LocationValue(xRow, "Monday", True))
            xTuesday = CBool(LocationValue(xRow, "Tuesday", True))
            xWednesday = CBool(LocationValue(xRow, "Wednesday", True))
            xThursday = CBool(LocationValue(xRow, "Thursday", True))
            xFriday = CBool(LocationValue(xRow, "Friday", True))
            xSaturday = CBool(LocationValue(xRow, "Saturday", True))
            xSunday = CBool(LocationValue(xRow, "Sunday", True))

            ' The 336 slot fields (xMo0000_0030 … xSu2330_2400) carry their column's name after the x.
            For Each xField As Reflection.FieldInfo In Me.GetType().GetFields(Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
                If xField.FieldType Is GetType(Boolean) AndAlso xField.Name Like "x[MTWFS][ouehra]####_####" Then
                    xField.SetValue(Me, CBool(LocationValue(xRow, xField.Name.Substring(1), False)))
                End If
            Next
            xUpdateLocation1 = True

            sqlDA.SelectCommand.CommandText = "SELECT LocationID FROM Location WHERE LocationID = @LocationID AND Len(LocUniqueID) > 9"
            sqlDA.SelectCommand.Parameters("@LocationID").Value = 2
            sqlDA.Fill(daDS, "daLocation2")
            xUpdateLocation2 = daDS.Tables("daLocation2").Rows.Count > 0
            daDS.Dispose()
        Catch ex As Exception
            xFunctionName = "ES_Start"
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try
    End Sub

    ''' <summary>The row's value, or the fallback when the column is absent or NULL.</summary>
    Private Shared Function LocationValue(ByVal xRow As DataRow, ByVal xColumn As String, ByVal xFallback As Object) As Object
        If xRow.Table.Columns.Contains(xColumn) AndAlso Not IsDBNull(xRow(xColumn)) Then Return xRow(xColumn)
        Return xFallback
    End Function

End Class
