''' <summary>
''' Dialog that offers remote service registration for the location row whose LocationID is '1'. On
''' load it reads that row's LocUniqueID and Email into fields. Yes clears the row's
''' ShowRemoteServiceMsg flag and then opens the registration page with those two values as query
''' parameters. No only closes the dialog, and checking the checkbox clears the flag and closes
''' without opening the page. Database errors are written to the console and passed to
''' Main.UpdateStatusLog with a tag naming the failing step, and the dialog still closes.
''' </summary>
Public Class RemoteServiceMsg
    Dim xFunctionName As String     ' capture the name of the function that is running
    Dim xValue As String            ' capture any other infromational values
    ''' <summary>
    ''' Set by the Load handler; it stays Nothing if that query fails, and btnYes_Click then sends
    ''' an empty value.
    ''' </summary>
    Dim xLocUniqueID As String
    Dim xEmail As String

    Private Sub btnNo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNo.Click
        Me.Close()
    End Sub

    Private Sub btnYes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnYes.Click
        ' A failed update is only logged; the browser is still opened and the form is still
        ' closed.
        Try
            Dim cnnSQLComp = New SqlClient.SqlConnection(My.Settings.ixsaVexConnectionString)
            Dim RS_Msg_Update As SqlClient.SqlCommand
            Dim RS_Msg_Update_Str As String
            RS_Msg_Update_Str = "UPDATE Location SET ShowRemoteServiceMsg = 0 WHERE LocationID = '1'"
            Console.WriteLine(RS_Msg_Update_Str)
            RS_Msg_Update = New SqlClient.SqlCommand(RS_Msg_Update_Str)
            RS_Msg_Update.Connection = cnnSQLComp
            cnnSQLComp.Open()
            RS_Msg_Update.ExecuteNonQuery()
            RS_Msg_Update.Connection.Close()
            cnnSQLComp.Close()

        Catch ex As Exception
            xFunctionName = "Error: RSM_Update_1"
            xValue = "Exception: " & ex.Message
            Console.WriteLine(xValue)
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try
        ' Redirect the user to the registration page of the website
        Try
            ' Both values are escaped, so characters such as + or & in an email cannot change the
            ' query string.
            System.Diagnostics.Process.Start("http://www.signage-portal.example/Remote-Service/Register.aspx?LK=" & Uri.EscapeDataString(If(xLocUniqueID, "")) & "&EM=" & Uri.EscapeDataString(If(xEmail, "")))
        Catch ex As Exception
            Console.WriteLine(ex.Message)
        End Try
        Me.Close()
    End Sub

    Private Sub cbRSMsg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbRSMsg.Click
        ' The click fires on both check and uncheck; only checking clears the flag and closes, and
        ' unchecking does nothing.
        If cbRSMsg.Checked = True Then
            Try
                Dim cnnSQLComp = New SqlClient.SqlConnection(My.Settings.ixsaVexConnectionString)
                Dim RS_Msg_Update As SqlClient.SqlCommand
                Dim RS_Msg_Update_Str As String
                RS_Msg_Update_Str = "UPDATE Location SET ShowRemoteServiceMsg = 0 WHERE LocationID = '1'"
                Console.WriteLine(RS_Msg_Update_Str)
                RS_Msg_Update = New SqlClient.SqlCommand(RS_Msg_Update_Str)
                RS_Msg_Update.Connection = cnnSQLComp
                cnnSQLComp.Open()
                RS_Msg_Update.ExecuteNonQuery()
                RS_Msg_Update.Connection.Close()
                cnnSQLComp.Close()
            Catch ex As Exception
                ' This tag differs from the one in btnYes_Click, so the log shows which path
                ' failed.
                xFunctionName = "Error: RSM_Update_2"
                xValue = "Exception: " & ex.Message
                Console.WriteLine(xValue)
                Main.UpdateStatusLog(xFunctionName, xValue)
            End Try
            Me.Close()
        End If
    End Sub

    Private Sub RemoteServiceMsg_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Populate xLocUniqueID and xEmail from the Location table
        Try
            Dim cnnSQLComp = New SqlClient.SqlConnection(My.Settings.ixsaVexConnectionString)
            Dim adoLocInfo As SqlClient.SqlDataAdapter
            Dim LocInfoString As String
            LocInfoString = "SELECT LocUniqueID, Email FROM Location WHERE LocationID = '1'"
            adoLocInfo = New SqlClient.SqlDataAdapter(LocInfoString, cnnSQLComp)
            Dim dtsLocInfo As DataSet = New DataSet()
            adoLocInfo.Fill(dtsLocInfo, "daLocInfo")
            ' Rows(0) throws when no row has LocationID '1'; the catch then logs it and both
            ' fields keep their earlier values.
            If IsDBNull(dtsLocInfo.Tables("daLocInfo").Rows(0).Item("LocUniqueID")) Then
                xLocUniqueID = ""
            Else
                xLocUniqueID = dtsLocInfo.Tables("daLocInfo").Rows(0).Item("LocUniqueID")
            End If
            If IsDBNull(dtsLocInfo.Tables("daLocInfo").Rows(0).Item("Email")) Then
                xEmail = ""
            Else
                xEmail = dtsLocInfo.Tables("daLocInfo").Rows(0).Item("Email")
            End If
            dtsLocInfo.Clear()
            dtsLocInfo.Dispose()
            cnnSQLComp.Close()
        Catch ex As Exception
            xFunctionName = "Error: RSM_Load"
            xValue = "Exception: " & ex.Message
            Console.WriteLine(xValue)
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

    End Sub
End Class
