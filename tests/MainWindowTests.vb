Imports System.Windows.Forms

Public Class MainWindowTests

    ' The shipped data is unregistered and unlicensed: the start runs through the loading screen to the licence notice.
    <Fact>
    Public Sub Start_with_shipped_data_ends_in_licence_notice()
        Exec(LocalDb, "UPDATE Location SET Licensed = 0, FreeDemo = 0 WHERE LocationID = 1")
        OnUi(Sub()
                 Dim main = Global.ixsaVex.My.MyProject.Forms.Main
                 main.Show()
                 Assert.True(WaitFor(Function() Application.OpenForms.OfType(Of Global.ixsaVex.GetLicense).Any(), 60))
                 main.Close()
             End Sub)
    End Sub

End Class
