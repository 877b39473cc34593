Imports System.IO
Imports System.Reflection
Imports System.Text.RegularExpressions
Imports System.Threading

''' <summary>Printer settings and thermal receipts, printed to the CUPS queue "Receipts" (cups-pdf), whose
''' PDFs land in $HOME/PDF and are read back with pdftotext.</summary>
Public Class ReceiptsTests
    ''' <summary>
    ''' Every test here prints to this queue, and each one that turns receipts on switches them back
    ''' to "NO" with "0" copies in a Finally block, so later tests do not print.
    ''' </summary>
    Private Const Queue As String = "Receipts"

    ' ---- helpers ----

    Private Shared Sub Invoke(target As Object, handler As String, e As EventArgs)
        ' Looks up a non-public instance event handler by name and calls it with the target as
        ' sender; a wrong name makes GetMethod return Nothing, and the chained Invoke then throws
        ' NullReferenceException.
        target.GetType().GetMethod(handler, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, {target, e})
    End Sub

    ''' <summary>Settings → Printer Settings tile → frmprintersettings.</summary>
    Private Shared Sub OpenPrinterSettings()
        Ui.SignIn()
        Ui.Run(Sub()
                   Ui.App.frmmain.btnsettings.PerformClick()
                   ' The printer settings tile is reached by calling its click handler directly,
                   ' once the settings button has shown the admin control.
                   Invoke(Ui.App.frmmain.usrctrladmin, "lblprintersettings_Click_1", EventArgs.Empty)
               End Sub)
    End Sub

    Private Shared Function PrinterSettings(printer As String, mode As String, copies As String) As String
        OpenPrinterSettings()
        ' Counts the messages before saving, so only the ones this save raises are returned; with
        ' 4 earlier messages and one new one, Skip(4) yields just the new one, and several are
        ' joined with ";".
        Dim n = Ui.Messages.Count
        Ui.Run(Sub()
                   With Ui.App.frmprintersettings
                       .cboprinters.Text = printer
                       .cboprintreceipts.Text = mode
                       ' Copies are only typed when the box is enabled; choosing "NO" disables it
                       ' and sets it to "0", as the first test checks.
                       If .txtcopies.Enabled Then .txtcopies.Text = copies
                       .btnsave.PerformClick()
                   End With
               End Sub)
        Return String.Join(";", Ui.Messages.Skip(n))
    End Function

    ''' <summary>A new client (Clients → ADD → frmcreateclient) with a savings account (client screen →
    ''' ADD ACCOUNT → Create Savings Account), opened as the accounts list does; returns the account id.</summary>
    Private Shared Function NewAccount() As Integer
        Ui.SignIn()
        Ui.Run(Sub() Ui.App.frmmain.btnclients.PerformClick())
        ' The click that opens the client dialog is posted and then awaited through WaitUntil
        ' rather than run inline.
        Ui.Post(Sub() Ui.App.frmmain.usrctrlclients.btnadd.PerformClick())
        Ui.WaitUntil(Function() Ui.App.frmcreateclient.Visible)
        Ui.Run(Sub()
                   With Ui.App.frmcreateclient
                       .cbooffices.Text = "HEAD OFFICE"
                       .cboclienttypes.Text = "INDIVIDUAL"
                       .cboclassifications.SelectedIndex = 1
                       .txtfirstname.Text = "ROSE"
                       ' A random 8-character hex suffix gives each run a distinct last name.
                       .txtlastname.Text = "RCP" & Guid.NewGuid().ToString("N").Substring(0, 8).ToUpper()
                       .txtidno.Text = "5678"
                       .cbogender.SelectedIndex = 0
                       .txtaddressline1.Text = "BOX 3"
                       .txtstate.Text = "NAIROBI"
                       .txttown.Text = "NAIROBI"
                       .txttelephone.Text = "0700000003"
                       .txtresidence.Text = "KAREN"
                       .cbocountries.Text = "KENYA"
                       .btnsave.PerformClick()
                   End With
               End Sub)
        Ui.WaitClosed(Function() Ui.App.frmcreateclient)
        ' The client id comes from the last message; if the text does not match, the group is
        ' empty and CInt throws, failing the test at this step.
        Dim clientId = CInt(Regex.Match(Ui.LastMessage(), "client # (\d+) was created").Groups(1).Value)
        Ui.Run(Sub()
                   With Ui.App.frmmain.usrctrlclientaccount
                       ' ResourceId must be set and LoadAccounts called before the menu click, so
                       ' the savings account is created for this client.
                       .ResourceId = clientId
                       .LoadAccounts()
                       .mnucreatesavingsaccount.PerformClick()
                   End With
                   With Ui.App.frmmain.usrctrlcreatesavingsaccount
                       .txtdate.Value = Date.Today
                       .cboproducts.Text = "ORDINARY SAVINGS"
                       .cboautopayinterest.Text = "RE-INVESTMENT PLAN"
                       .btnsave.PerformClick()
                   End With
               End Sub)
        ' The ^ anchor requires the message to start with "Success", so an error message fails
        ' here.
        Dim id = CInt(Regex.Match(Ui.LastMessage(), "^Success: The account # (\d+) was created").Groups(1).Value)
        Ui.Run(Sub()
                   With Ui.App.frmmain.usrctrlsavingsaccount
                       .BringToFront()
                       .ResourceId = id
                       ' Resetting to page 1 before ShowAccount keeps the newest transactions in
                       ' lstrecords, where Deposit looks for them.
                       .usrctrlpagination.Page = 1
                       .ShowAccount()
                   End With
               End Sub)
        Return id
    End Function

    ''' <summary>DEPOSIT → frmcreatetransaction → today, CASH, amount → SAVE; returns the TRANS # the list shows.</summary>
    Private Shared Function Deposit(amount As Double) As String
        ' This is the list's format for the amount; 4321.25 becomes "4,321.25", which is matched
        ' against column 3 of the rows.
        Dim shown = amount.ToString("#,##0.00")
        Ui.Post(Sub() Ui.App.frmmain.usrctrlsavingsaccount.btndeposit.PerformClick())
        Ui.WaitUntil(Function() Ui.App.frmcreatetransaction.Visible)
        Ui.Run(Sub()
                   With Ui.App.frmcreatetransaction
                       .txtdate.Value = Date.Today
                       .cbopaymentmethods.Text = "CASH"
                       .txtamount.Text = amount.ToString()
                       .btnsave.PerformClick()
                   End With
               End Sub)
        Ui.WaitClosed(Function() Ui.App.frmcreatetransaction)
        Assert.Contains("Success: The transaction was created succesfully.", Ui.Messages)
        ' Single throws if no row, or more than one row, holds the amount, which is why the
        ' callers use randomized amounts.
        Return Ui.Read(Function() Ui.App.frmmain.usrctrlsavingsaccount.lstrecords.Items.Cast(Of ListViewItem)().
                           Single(Function(i) i.SubItems(3).Text.Contains(shown)).Text)
    End Function

    ''' <summary>The texts (blanks folded) of the PDFs cups-pdf wrote since a time that hold a mark;
    ''' waits up to the given seconds for the expected number.</summary>
    Private Shared Function Printed(since As Date, mark As String, expected As Integer, seconds As Integer) As List(Of String)
        Dim dir = Path.Combine(Environment.GetEnvironmentVariable("HOME"), "PDF")
        ' The loop keeps polling every half second until this deadline.
        Dim until = Now.AddSeconds(seconds)
        Do
            ' Keeps PDFs written at or after `since` whose text contains the mark, so older
            ' receipts in the directory are ignored.
            Dim texts = If(Directory.Exists(dir), Directory.GetFiles(dir, "*.pdf"), {}).
                Where(Function(f) File.GetLastWriteTime(f) >= since).Select(AddressOf PdfText).Where(Function(t) t.Contains(mark)).ToList()
            ' Returns as soon as enough texts are found, or at the deadline with whatever matched,
            ' so the caller's count assertion reports the real number.
            If texts.Count >= expected OrElse Now > until Then Return texts
            Thread.Sleep(500)
        Loop
    End Function

    Private Shared Function PdfText(file As String) As String
        ' The "-" argument sends pdftotext output to stdout; the path is quoted in case it holds
        ' spaces.
        Using p = Process.Start(New ProcessStartInfo("pdftotext", """" & file & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True})
            Dim text = p.StandardOutput.ReadToEnd()
            p.WaitForExit()
            ' Folding every whitespace run into one space lets the assertions match labels such as
            ' "AMOUNT : 1,234.25" regardless of the PDF layout.
            Return Regex.Replace(text, "\s+", " ")
        End Using
    End Function

    ' ---- jobs ----

    <Fact>
    Public Sub PrinterSettingsListTheQueueAndSaveTheChoice()
        Try
            OpenPrinterSettings()
            Assert.Contains(Queue, Ui.Read(Function() Ui.App.frmprintersettings.cboprinters.Items.Cast(Of Object)().Select(Function(i) CStr(i)).ToList()))
            Assert.Equal("Success: Printer settings saved succesfully.", PrinterSettings(Queue, "YES", "2"))
            Assert.False(Ui.Read(Function() Ui.App.frmprintersettings.Visible))
            OpenPrinterSettings()
            Assert.Equal(Queue & "|YES|2|True", Ui.Read(Function() Ui.App.frmprintersettings.cboprinters.Text & "|" & Ui.App.frmprintersettings.cboprintreceipts.Text &
                                                       "|" & Ui.App.frmprintersettings.txtcopies.Text & "|" & Ui.App.frmprintersettings.txtcopies.Enabled))
            Ui.Run(Sub() Ui.App.frmprintersettings.cboprintreceipts.Text = "NO")
            Assert.Equal("0|False", Ui.Read(Function() Ui.App.frmprintersettings.txtcopies.Text & "|" & Ui.App.frmprintersettings.txtcopies.Enabled))
        Finally
            ' Turns receipts off even if an assertion failed, leaving "NO" with "0" copies for the
            ' other tests.
            PrinterSettings(Queue, "NO", "0")
        End Try
    End Sub

    <Fact>
    Public Sub DepositPrintsTheReceiptCopies()
        ' Next(1, 8999) yields 1 to 8998, so amounts range from 1001.25 to 9998.25; the .25
        ' fraction and the random part make the printed AMOUNT line unique to this run.
        Dim amount = 1000 + New Random().Next(1, 8999) + 0.25
        ' Backdated by a second so that PDFs written within the same second as the start still
        ' pass the time filter.
        Dim since = Now.AddSeconds(-1)
        ' Declared outside the Try so that the values stay available for the receipt checks after
        ' printing is switched off.
        Dim account As Integer, trans As String = ""
        Try
            PrinterSettings(Queue, "YES", "2")
            account = NewAccount()
            trans = Deposit(amount)
        Finally
            PrinterSettings(Queue, "NO", "0")
        End Try
        ' Two copies were configured, so this waits up to 60 seconds for two PDFs carrying this
        ' amount.
        Dim receipts = Printed(since, "AMOUNT : " & amount.ToString("#,##0.00"), 2, 60)
        Assert.Equal(2, receipts.Count)
        For Each receipt In receipts
            Assert.Contains("UMOJA SAVINGS AND CREDIT SOCIETY", receipt)
            Assert.Contains("SAVINGS DEPOSIT", receipt)
            ' The trailing space stops a shorter number from matching as a prefix, for example
            ' TRANS # 12 inside TRANS # 123.
            Assert.Contains("TRANS # " & trans & " ", receipt)
            Assert.Contains("ACCOUNT # : " & account & " ", receipt)
            Assert.Contains("PAYMENT METHOD : CASH", receipt)
        Next
    End Sub

    <Fact>
    Public Sub ClientPaymentReceiptNamesThatClient()
        Dim name = "PAY" & Guid.NewGuid().ToString("N").Substring(0, 8).ToUpper()
        ' Gives amounts from 101.5 to 499.5, which the receipt search then uses as the mark.
        Dim amount = 100 + New Random().Next(1, 399) + 0.5
        Dim since = Now.AddSeconds(-1)
        Try
            PrinterSettings(Queue, "YES", "1")
            NewAccount()
            Deposit(1000)
            ClientsTests.ClientWithCharge("500", name)
            ClientsTests.Pay(amount.ToString())
        Finally
            PrinterSettings(Queue, "NO", "0")
        End Try
        ' With one copy configured, Assert.Single fails if none or several receipts carry this
        ' amount.
        Dim receipt = Assert.Single(Printed(since, "AMOUNT : " & amount.ToString("#,##0.00"), 1, 60))
        Assert.Contains("CLIENT PAYMENT", receipt)
        Assert.Contains("CLIENT NAME : JANE " & name & " ", receipt)
    End Sub

    <Fact>
    Public Sub NothingPrintsWithReceiptsOff()
        Dim account = NewAccount()
        Dim amount = 1000 + New Random().Next(1, 8999) + 0.75
        Dim since = Now.AddSeconds(-1)
        ' Switches receipts off explicitly here instead of relying on what the other tests
        ' restored.
        Assert.Equal("Success: Printer settings saved succesfully.", PrinterSettings(Queue, "NO", "0"))
        Deposit(amount)
        ' When nothing prints, the count of 1 is never reached, so this always waits the full 15
        ' seconds before asserting that no receipt appeared.
        Assert.Empty(Printed(since, "AMOUNT : " & amount.ToString("#,##0.00"), 1, 15))
    End Sub
End Class
