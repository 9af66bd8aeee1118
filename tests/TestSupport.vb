Imports System.Data.SqlClient
Imports System.Threading
Imports System.Windows.Forms

' Shared helpers for the tests: SQL against the stand-in that scripts/run.sh starts, and a UI thread.
Friend Module TestSupport

    Friend ReadOnly Property LocalDb As String
        Get
            Return Global.ixsaVex.My.MySettings.Default.ixsaVexConnectionString
        End Get
    End Property

    Friend ReadOnly Property CentralDb As String
        Get
            Return Global.ixsaVex.My.MySettings.Default.RemoteServiceConnectionString
        End Get
    End Property

    ' Runs sql with the values as @p0, @p1, … and returns the rows.
    Friend Function Rows(db As String, sql As String, ParamArray values() As Object) As DataTable
        Using con As New SqlConnection(db), cmd As New SqlCommand(sql, con)
            For i = 0 To values.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, If(values(i), DBNull.Value))
            Next
            Dim dt As New DataTable
            con.Open()
            dt.Load(cmd.ExecuteReader())
            Return dt
        End Using
    End Function

    Friend Function Scalar(db As String, sql As String, ParamArray values() As Object) As Object
        Dim dt = Rows(db, sql, values)
        Return If(dt.Rows.Count = 0, Nothing, dt.Rows(0)(0))
    End Function

    Friend Sub Exec(db As String, sql As String, ParamArray values() As Object)
        Rows(db, sql, values)
    End Sub

    ' Runs body on its own STA thread (as a WinForms program runs) and rethrows what it threw. The forms the
    ' body left open on that thread (notices shown without an owner outlive the main window) go with it.
    Friend Sub OnUi(body As Action)
        Dim failure As Exception = Nothing
        Dim t As New Thread(Sub()
                                Try
                                    body()
                                Catch ex As Exception
                                    failure = ex
                                Finally
                                    For Each f In Application.OpenForms.Cast(Of Form).Where(Function(x) Not x.InvokeRequired).ToList()
                                        If Not f.IsDisposed Then f.Dispose()
                                    Next
                                End Try
                            End Sub)
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        If Not t.Join(TimeSpan.FromMinutes(3)) Then Throw New TimeoutException("UI body did not finish")
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub

    ' Pumps the UI thread's messages until done() is true; False when the time ran out.
    Friend Function WaitFor(done As Func(Of Boolean), Optional seconds As Double = 15) As Boolean
        Dim until = DateTime.Now.AddSeconds(seconds)
        Do
            Application.DoEvents()
            If done() Then Return True
            Thread.Sleep(20)
        Loop While DateTime.Now < until
        Return False
    End Function

    ' Runs body; once a form of type T is up, hands it to onShown from a timer. A modal notice runs its own message
    ' loop, which holds the body until the notice is closed: onShown is where the test sees it and closes it.
    Friend Sub WhenShown(Of T As Form)(onShown As Action(Of T), body As Action)
        Using timer As New System.Windows.Forms.Timer With {.Interval = 100}
            AddHandler timer.Tick, Sub()
                                       Dim f = Application.OpenForms.OfType(Of T).FirstOrDefault(Function(x) x.Visible)
                                       If f Is Nothing Then Return
                                       timer.Stop()
                                       onShown(f)
                                   End Sub
            timer.Start()
            body()
        End Using
    End Sub

    ' Calls a member of the program that is not Public (handlers, Private Subs) by name.
    Friend Function CallPrivate(target As Object, name As String, ParamArray args() As Object) As Object
        Dim m = target.GetType().GetMethod(name, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Static Or
                                           Reflection.BindingFlags.Public Or Reflection.BindingFlags.NonPublic)
        Try
            Return m.Invoke(target, args)
        Catch ex As Reflection.TargetInvocationException
            Throw ex.InnerException
        End Try
    End Function

End Module
