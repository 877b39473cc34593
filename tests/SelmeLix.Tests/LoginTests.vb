''' <summary>The program's start: the sign-in form.</summary>
Public Class LoginTests
    <Fact>
    Public Sub EmptyUserNameIsRefused()
        Ui.Run(Sub()
                   With Ui.App.frmlogin
                       .Show()
                       .txtusername.Text = ""
                       .btnsignin.PerformClick()
                   End With
               End Sub)
        Assert.Equal("Validation Error: Please enter the correct username.", Ui.LastMessage())
    End Sub
End Class
