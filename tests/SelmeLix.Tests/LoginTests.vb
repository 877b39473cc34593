''' <summary>The program's start: the sign-in form.</summary>
Public Class LoginTests
    ''' <summary>Signs in again through the login form's own Login path (its button stays disabled
    ''' after the first sign-in, the form being hidden).</summary>
    Friend Shared Sub SignInAs(user As String, pwd As String)
        Ui.Run(Sub()
                   With Ui.App.frmlogin
                       .txtusername.Text = user
                       .txtpassword.Text = pwd
                       .Login()
                   End With
               End Sub)
    End Sub

    <Fact>
    Public Sub EmptyUserNameIsRefused()
        SignInAs("", "x")
        Assert.Equal("Validation Error: Please enter the correct username.", Ui.LastMessage())
    End Sub

    <Fact>
    Public Sub SignInShowsTheUserAndCompany()
        Ui.SignIn()
        Assert.Equal("Hello, SYSTEM ADMINISTRATOR|UMOJA SAVINGS AND CREDIT SOCIETY",
                     Ui.Read(Function() Ui.App.frmmain.lblwelcome.Text & "|" & Ui.App.frmmain.lblcompanyname.Text))
    End Sub

    <Fact>
    Public Sub WrongPasswordShowsTheServerMessage()
        Ui.SignIn()
        SignInAs(Ui.UserName, "wrong-password")
        Assert.Equal("Error: The username or password is incorrect.", Ui.LastMessage())
        Dim n = Ui.Messages.Count
        SignInAs(Ui.UserName, Ui.Password)
        Assert.Equal(n, Ui.Messages.Count)
        Assert.Equal("Hello, SYSTEM ADMINISTRATOR", Ui.Read(Function() Ui.App.frmmain.lblwelcome.Text))
    End Sub
End Class
