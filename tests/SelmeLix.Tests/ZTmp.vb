Public Class ZTmp
    <Fact>
    Public Sub Breaks()
        Ui.SignIn()
        Ui.Post(Sub() Ui.App.frmchangepassword.ShowDialog())
        Ui.WaitUntil(Function() Ui.App.frmchangepassword.Visible)
        Ui.Run(Sub()
                   Ui.App.frmchangepassword.Hide()
                   Ui.App.frmchangepassword.Dispose()
               End Sub)
        Assert.True(False)
    End Sub
End Class
