' Shows one savings account on a user control: a header with the client, balance and unposted
' interest, plus a shared list view that switches between transactions, charges, standing
' instructions, interest and notes. ShowAccount loads the account record, fills the header and
' then always calls ShowTransactions, so the list opens on transactions. Each Show method rebuilds
' the list's columns, sends the account id and the pagination control's page to a record class
' that fills the list, and records the view in DisplayMode. The right-click handler reads
' DisplayMode to choose a context menu, and the menu handlers act on the Tag of the first selected
' row. ResourceId must be set before any Show method runs.
Imports System.Web.Script.Serialization


Public Class SavingsAccountControl

    ''' <summary>
    ''' Id of the savings account shown; every query, dialog and delete or reverse call on this
    ''' control uses it.
    ''' </summary>
    Public ResourceId As Integer
    ''' <summary>
    ''' Name of the view in lstrecords, set at the end of each Show method and read by
    ''' lstrecords_MouseClick to choose a context menu.
    ''' </summary>
    Public DisplayMode As String
    ''' <summary>
    ''' Filled by ShowAccount from the record's client_id; it stays 0 until then, and
    ''' lblclientname_Click passes it on.
    ''' </summary>
    Public ClientId As Integer

    Public Sub ShowAccount()
        Try
            'Get record
            Dim recsavingsaccount As New SavingsAccounts
            recsavingsaccount.GetRecord(ResourceId)
            ' Client type "1" shows first, middle and last names joined by spaces; any other type
            ' shows the business name.
            If recsavingsaccount.SavingsAccountData("client_type_id") = "1" Then
                lblclientname.Text = recsavingsaccount.SavingsAccountData("first_name") & " " &
                recsavingsaccount.SavingsAccountData("middle_name") & " " & recsavingsaccount.SavingsAccountData("last_name")
            Else
                lblclientname.Text = recsavingsaccount.SavingsAccountData("business_name")
            End If
            lblcustomerid.Text = "ACCOUNT ID : " & recsavingsaccount.SavingsAccountData("account_id")
            ' The stored text is converted to Double and formatted with separators and two
            ' decimals, so 1234.5 becomes "1,234.50" after the currency code; a non-numeric value
            ' throws and the Catch reports it.
            lblaccountbalance.Text = recsavingsaccount.SavingsAccountData("currency_code") & " " & Format(CDbl(recsavingsaccount.SavingsAccountData("account_balance")), "#,##0.00")
            ' Shows interest earned but not yet posted. With earned 150.5 and posted 100, the
            ' label reads the currency code followed by "50.50".
            lblinterest.Text = recsavingsaccount.SavingsAccountData("currency_code") & " " & Format(CDbl(recsavingsaccount.SavingsAccountData("interest_earned")) - CDbl(recsavingsaccount.SavingsAccountData("interest_posted")), "#,##0.00")
            lblcreatedon.Text = recsavingsaccount.SavingsAccountData("created_on")
            lblaccountstatus.Text = recsavingsaccount.SavingsAccountData("status_type_name")
            lblproductname.Text = recsavingsaccount.SavingsAccountData("product_name")
            If recsavingsaccount.SavingsAccountData("auto_pay_off_interest") = "Y" Then
                lblautopayoffinterest.Text = "PAYOUT PLAN"
            Else
                lblautopayoffinterest.Text = "RE-INVESTMENT PLAN"
            End If

            ' The field comes back as text and is converted implicitly to Integer on assignment; a
            ' non-numeric value throws here.
            ClientId = recsavingsaccount.SavingsAccountData("client_id")
            'get client photo
            If recsavingsaccount.SavingsAccountData("profile_photo") <> "" Then
                ' The photo is stored as a hex string, turned into bytes and then into an Image;
                ' an empty string falls back to the picture box's InitialImage.
                Me.picclient.Image = byteArrayToImage(HexToByteArray(recsavingsaccount.SavingsAccountData("profile_photo")))
            Else
                Me.picclient.Image = Me.picclient.InitialImage
            End If
            'round pic
            Dim fmt As New FormatImages
            ' Rounding runs after the image is chosen, so it applies to whichever picture is
            ' shown.
            fmt.Round(picclient)

            ' The transaction list keeps the pagination control's current page rather than
            ' resetting it, so a refresh after an action stays on the same page.
            ShowTransactions()

            'Update the navigation on the form title
            frmmain.lblnavigation.Text = "Home ➤ Savings Account # " & Me.ResourceId
        Catch ex As Exception
            ' Any failure above, whether in the lookup or in a conversion, ends the load. Labels
            ' already set keep their new values, and later ones keep their old ones.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' Moves the highlight under the Transactions button, rebuilds six columns, and loads the
    ''' current page of this account's transactions.
    ''' </summary>
    Public Sub ShowTransactions()
        Try
            ' The highlight label sits under the active tab button; views opened from the More
            ' menu all sit under btnmore.
            lblhightlight.Left = btntransactions.Left
            'show paginationctrl
            Me.usrctrlpagination.Visible = True
            'remove groups
            lstrecords.Groups.Clear()
            'removes the existing columns
            lstrecords.Columns.Clear()
            ' Groups, columns and items are all cleared, so the list keeps nothing from the view
            ' shown before.
            lstrecords.Items.Clear()

            'get total width
            Dim totalwidth As Double = lstrecords.Width - 20
            'add new profile columns
            With lstrecords
                'col0
                .Columns.Add("TRANS #")
                ' Column shares add up to the whole width: 0.15+0.2+0.26+0.13*3 = 1. With a list
                ' 820 wide, totalwidth is 800, giving 120, 160, 208, then 104 for each money
                ' column.
                .Columns(0).Width = 0.15 * totalwidth

                'col1
                .Columns.Add("DATE")
                .Columns(1).Width = 0.2 * totalwidth
                .Columns(1).TextAlign = HorizontalAlignment.Left

                'col2
                .Columns.Add("DESCRIPTION")
                .Columns(2).Width = 0.26 * totalwidth

                'col3
                .Columns.Add("MONEY IN")
                .Columns(3).Width = 0.13 * totalwidth
                .Columns(3).TextAlign = HorizontalAlignment.Right

                'col4
                .Columns.Add("MONEY OUT")
                .Columns(4).Width = 0.13 * totalwidth
                .Columns(4).TextAlign = HorizontalAlignment.Right

                'col5
                .Columns.Add("BALANCE")
                .Columns(5).Width = 0.13 * totalwidth
                .Columns(5).TextAlign = HorizontalAlignment.Right

            End With

            Dim recstransactions As New SavingsAccountsTransactions
            Dim searchString As String = ""
            ' The query string starts with "&"; account 42 on page 3 gives "&account_id=42&page=3"
            ' when encoding leaves digits as they are.
            searchString = searchString & "&account_id=" & urlencode(Me.ResourceId)
            searchString = searchString & "&page=" & urlencode(Me.usrctrlpagination.Page)
            ' The list and the query string go to the record class. The list must already have its
            ' columns, since that class adds the rows.
            recstransactions.ShowRecords(Me.lstrecords, searchString)
            ' This is set only when every step above succeeds; after an exception the earlier mode
            ' stays while the columns have already changed.
            DisplayMode = "TRANSACTIONS"

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' Switching to transactions from the tab button always starts on page 1, unlike a refresh
    ''' through ShowAccount.
    ''' </summary>
    Private Sub btntransactions_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btntransactions.Click
        Try
            Me.usrctrlpagination.Page = 1
            ShowTransactions()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    Private Sub btnaddcharge_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnaddcharge.Click
        ' The charge dialog is told the account, its type and the charges resource, then opened
        ' modally with frmmain as owner. The charge list is not reloaded here when it closes.
        With frmapplycharge
            .AppliesTo = "SAVINGS"
            .ResourceId = Me.ResourceId
            .Resource = "savings_accounts_charges"
            .ShowDialog(frmmain)
        End With
    End Sub
    ''' <summary>
    ''' Opening the charges tab resets paging to the first page before loading.
    ''' </summary>
    Private Sub btncharges_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btncharges.Click
        Me.usrctrlpagination.Page = 1
        ShowCharges()
    End Sub
    ''' <summary>
    ''' Builds the charges view. It is the only view that adds list groups, one for recurring and
    ''' one for one-time charges, before loading the current page.
    ''' </summary>
    Public Sub ShowCharges()
        Try
            lblhightlight.Left = btncharges.Left
            'show paginationctrl
            Me.usrctrlpagination.Visible = True
            'remove groups
            lstrecords.Groups.Clear()
            'removes the existing columns
            lstrecords.Columns.Clear()
            lstrecords.Items.Clear()
            ' Groups are added after the clear above, so repeated calls do not stack duplicate
            ' groups.
            lstrecords.Groups.Add(New ListViewGroup("RECURRING CHARGES", HorizontalAlignment.Left))
            lstrecords.Groups.Add(New ListViewGroup("ONE TIME CHARGES", HorizontalAlignment.Left))

            'get total width
            Dim totalwidth As Double = lstrecords.Width - 20
            'add new profile columns
            With lstrecords
                'col0
                .Columns.Add("DATE.")
                ' Shares 0.15+0.26+0.12+0.15+0.22+0.1 add up to 1 and fill totalwidth.
                .Columns(0).Width = 0.15 * totalwidth

                'col1
                .Columns.Add("CHARGE NAME")
                .Columns(1).Width = 0.26 * totalwidth
                .Columns(1).TextAlign = HorizontalAlignment.Left

                'col2
                .Columns.Add("CHARGE TYPE")
                .Columns(2).Width = 0.12 * totalwidth

                'col3
                .Columns.Add("TIME OF CHARGE")
                .Columns(3).Width = 0.15 * totalwidth

                'col4
                .Columns.Add("AMOUNT OR RATE")
                .Columns(4).Width = 0.22 * totalwidth
                .Columns(4).TextAlign = HorizontalAlignment.Right

                'col5
                .Columns.Add("ACTIVE")
                .Columns(5).Width = 0.1 * totalwidth
                .Columns(5).TextAlign = HorizontalAlignment.Center

            End With

            Dim recscharges As New SavingsAccountsCharges
            Dim searchString As String = ""
            searchString = searchString & "&account_id=" & urlencode(Me.ResourceId)
            searchString = searchString & "&page=" & urlencode(Me.usrctrlpagination.Page)
            recscharges.ShowRecords(Me.lstrecords, searchString)
            ' Used by lstrecords_MouseClick to offer the charges menu with edit and delete.
            DisplayMode = "CHARGES"

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub
    ''' <summary>
    ''' Builds the standing instructions view: five equal columns, then the current page for this
    ''' account.
    ''' </summary>
    Public Sub ShowStandingInstructions()
        Try
            ' This view is reached from the More menu, so the highlight goes under btnmore.
            lblhightlight.Left = btnmore.Left
            'show paginationctrl
            Me.usrctrlpagination.Visible = True
            'remove groups
            lstrecords.Groups.Clear()
            'removes the existing columns
            lstrecords.Columns.Clear()
            lstrecords.Items.Clear()
            'get total width
            Dim totalwidth As Double = lstrecords.Width - 20
            'add new profile columns
            With lstrecords
                'col0
                .Columns.Add("DATE.")
                ' Five columns at 0.2 each fill the width; 800 gives 160 per column.
                .Columns(0).Width = 0.2 * totalwidth

                'col1
                .Columns.Add("CREDIT ACCOUNT")
                .Columns(1).Width = 0.2 * totalwidth
                .Columns(1).TextAlign = HorizontalAlignment.Left

                'col2
                .Columns.Add("ACCOUNT TYPE")
                .Columns(2).Width = 0.2 * totalwidth


                'col3
                .Columns.Add("AMOUNT/SHARES")
                .Columns(3).Width = 0.2 * totalwidth
                .Columns(3).TextAlign = HorizontalAlignment.Right

                'col4
                .Columns.Add("ACTIVE")
                .Columns(4).Width = 0.2 * totalwidth
                .Columns(4).TextAlign = HorizontalAlignment.Center

            End With

            Dim lnstandinginstructions As New SavingsAccountsStandingInstructions
            Dim searchString As String = ""
            searchString = searchString & "&account_id=" & urlencode(Me.ResourceId)
            searchString = searchString & "&page=" & urlencode(Me.usrctrlpagination.Page)
            lnstandinginstructions.ShowRecords(Me.lstrecords, searchString)
            ' This exact text is matched in lstrecords_MouseClick; a different spelling would
            ' leave the view with no context menu.
            DisplayMode = "STANDING INSTRUCTIONS"

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub
    ''' <summary>
    ''' Builds the interest history view, which has balance, APR, amount and posted columns, and
    ''' loads the current page.
    ''' </summary>
    Public Sub ShowInterests()
        Try
            lblhightlight.Left = btnmore.Left
            'show paginationctrl
            Me.usrctrlpagination.Visible = True
            'remove groups
            lstrecords.Groups.Clear()
            'removes the existing columns
            lstrecords.Columns.Clear()
            lstrecords.Items.Clear()
            'get total width
            Dim totalwidth As Double = lstrecords.Width - 20
            'add new profile columns
            With lstrecords
                'col0
                .Columns.Add("DATE.")
                .Columns(0).Width = 0.2 * totalwidth

                'col1
                .Columns.Add("ACCOUNT BALANCE")
                .Columns(1).Width = 0.2 * totalwidth
                .Columns(1).TextAlign = HorizontalAlignment.Right

                'col2
                .Columns.Add("APR")
                .Columns(2).Width = 0.2 * totalwidth
                .Columns(2).TextAlign = HorizontalAlignment.Right


                'col3
                .Columns.Add("INTEREST AMOUNT")
                .Columns(3).Width = 0.2 * totalwidth
                .Columns(3).TextAlign = HorizontalAlignment.Right

                'col4
                .Columns.Add("POSTED")
                .Columns(4).Width = 0.2 * totalwidth
                .Columns(4).TextAlign = HorizontalAlignment.Center

            End With

            Dim recssavingsaccountsinterests As New SavingsAccountsInterests
            Dim searchString As String = ""
            searchString = searchString & "&account_id=" & urlencode(Me.ResourceId)
            searchString = searchString & "&page=" & urlencode(Me.usrctrlpagination.Page)
            recssavingsaccountsinterests.ShowRecords(Me.lstrecords, searchString)
            ' "INTEREST" is not among the modes checked in lstrecords_MouseClick, so
            ' right-clicking this view opens no menu.
            DisplayMode = "INTEREST"

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' Builds the notes view: a date column at 0.2 of the width and a narration column at 0.8.
    ''' </summary>
    Public Sub ShowNotes()
        Try
            lblhightlight.Left = btnmore.Left
            'show paginationctrl
            Me.usrctrlpagination.Visible = True
            'remove groups
            lstrecords.Groups.Clear()
            'removes the existing columns
            lstrecords.Columns.Clear()
            lstrecords.Items.Clear()
            'get total width
            Dim totalwidth As Double = lstrecords.Width - 20
            'add new profile columns
            With lstrecords
                'col0
                .Columns.Add("DATE")
                .Columns(0).Width = 0.2 * totalwidth

                'col1
                .Columns.Add("NARRATION")
                .Columns(1).Width = 0.8 * totalwidth
                .Columns(1).TextAlign = HorizontalAlignment.Left

            End With

            Dim recsavingsaccountsnotes As New SavingsAccountsNotes
            Dim searchString As String = ""
            searchString = searchString & "&account_id=" & urlencode(Me.ResourceId)
            searchString = searchString & "&page=" & urlencode(Me.usrctrlpagination.Page)
            recsavingsaccountsnotes.ShowRecords(Me.lstrecords, searchString)
            DisplayMode = "NOTES"

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' Sets up the shared transaction dialog for a deposit ("D") and opens it modally. Withdrawal
    ''' reuses the same form with "W".
    ''' </summary>
    Private Sub btndeposit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btndeposit.Click
        With frmcreatetransaction
            .lblformtitlebar.Text = "Savings Account Deposit"
            .Resource = "savings_accounts_transactions"
            .ResourceId = Me.ResourceId
            .TransType = "D"
            .ClientName = Me.lblclientname.Text
            Dim sysPer As New SystemPermissions
            ' Permission 311 is looked up and its IsAllowed result decides whether the dialog
            ' accepts backdated entries; only the deposit path sets this flag.
            sysPer.GetPermission(311)
            .AllowBackdatedTransactions = sysPer.IsAllowed

            ' ShowDialog throws if the form is already visible, so it is hidden first.
            .Visible = False
            .ShowDialog()
        End With
    End Sub
    ''' <summary>
    ''' Opens the transfer form with type "T" for this account, modally over frmmain.
    ''' </summary>
    Private Sub btntransfer_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btntransfer.Click
        With frmcreatetransfer
            .lblformtitlebar.Text = "Savings Account Transfer"
            .Resource = "savings_accounts_transactions"
            .ResourceId = Me.ResourceId
            .TransType = "T"
            .ClientName = Me.lblclientname.Text
            .Visible = False
            .ShowDialog(frmmain)
        End With
    End Sub
    ''' <summary>
    ''' Withdrawal uses the same form as deposit. It does not set AllowBackdatedTransactions, so
    ''' that property keeps whatever value the form already has.
    ''' </summary>
    Private Sub bntwithdraw_Click(ByVal sender As Object, ByVal e As EventArgs) Handles bntwithdraw.Click
        With frmcreatetransaction
            .lblformtitlebar.Text = "Savings Account Withdrawal"
            .Resource = "savings_accounts_transactions"
            .ResourceId = Me.ResourceId
            .TransType = "W"
            .ClientName = Me.lblclientname.Text
            .Visible = False
            .ShowDialog(frmmain)
        End With

    End Sub

    ''' <summary>
    ''' Reverses the selected transaction after a Yes confirmation by sending an update for that
    ''' row's Tag with a body that names the account.
    ''' </summary>
    Private Sub mnureversetransaction_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnureversetransaction.Click
        Try
            If MsgBox("Are you sure that you want to reverse the transaction?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Confirm") = MsgBoxResult.Yes Then
                'reverse transaction
                Dim restransactions As New JSONRequest
                restransactions.ResourcePath = "savings_accounts_transactions"
                Dim transaccount As New TransactionData
                ' The body carries only the account id; the transaction comes from the row Tag
                ' passed as the record key below.
                transaccount.account_id = Me.ResourceId
                Dim javaScriptSerializer As New JavaScriptSerializer
                ' Serialising TransactionData gives JSON such as {"account_id":42}.
                Dim requestBody As String = javaScriptSerializer.Serialize(transaccount)
                ' With no row selected, SelectedItems(0) throws and the Catch shows the message
                ' instead of sending a request.
                restransactions.UpdateRecord(lstrecords.SelectedItems(0).Tag, requestBody)
                MsgBox("The transaction was reversed.", MsgBoxStyle.Information, restransactions.HttpStatusCode & " Success")
                ' ShowAccount reloads the balance and interest labels and then shows transactions
                ' again on the current page.
                ShowAccount()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' Only right-clicks open a menu, chosen from DisplayMode; left-clicks and unmatched modes do
    ''' nothing.
    ''' </summary>
    Private Sub lstrecords_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstrecords.MouseClick
        Try
            If DisplayMode = "TRANSACTIONS" Then
                If e.Button = Windows.Forms.MouseButtons.Right Then
                    ctxmnureversetransaction.Show(Cursor.Position)
                End If
            ElseIf DisplayMode = "CHARGES" Then
                If e.Button = Windows.Forms.MouseButtons.Right Then
                    ctxmnucharges.Show(Cursor.Position)
                End If
            ElseIf DisplayMode = "NOTES" Then
                If e.Button = Windows.Forms.MouseButtons.Right Then
                    ctxmnunotes.Show(Cursor.Position)
                End If
            ElseIf DisplayMode = "STANDING INSTRUCTIONS" Then
                If e.Button = Windows.Forms.MouseButtons.Right Then
                    ctxmnustandinginstructions.Show(Cursor.Position)
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' Also wired to ToolStripMenuItem2. Close runs first so the status dialog opens with this
    ''' account's id and the savings status resource set freshly.
    ''' </summary>
    Private Sub lblaccountstatus_Click(ByVal sender As Object, ByVal e As EventArgs) Handles lblaccountstatus.Click, ToolStripMenuItem2.Click
        frmaccountstatus.Close()
        frmaccountstatus.ResourceId = ResourceId
        frmaccountstatus.AppliesTo = "SAVINGS"
        frmaccountstatus.ResourcePath = "savings_accounts_statuses"
        frmaccountstatus.ShowDialog()
    End Sub
    ''' <summary>
    ''' Deletes the selected charge after confirmation, then refreshes both the header and the
    ''' charge list.
    ''' </summary>
    Private Sub mnudeletecharge_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnudeletecharge.Click
        Try
            If MsgBox("Are you sure that you want to delete the record?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Confirm") = MsgBoxResult.Yes Then
                'delete record
                Dim reslnpayments As New JSONRequest
                reslnpayments.ResourcePath = "savings_accounts_charges"
                reslnpayments.DeleteRecord(lstrecords.SelectedItems(0).Tag)
                MsgBox("The resource was deleted.", MsgBoxStyle.Information, reslnpayments.HttpStatusCode & " Success")
                ' ShowAccount ends by switching the list to transactions, so ShowCharges must come
                ' after it to return the user to the charges view.
                ShowAccount()
                ShowCharges()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' Hands the selected charge's Tag to the charge editor, set for savings and the charges
    ''' resource; the list is not refreshed here.
    ''' </summary>
    Private Sub mnueditcharge_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnueditcharge.Click
        Try
            Dim reschargepayment As New AccountCharges
            reschargepayment.AppliesTo = "SAVINGS"
            reschargepayment.ResourcePath = "savings_accounts_charges"
            reschargepayment.EditRecord(lstrecords.SelectedItems(0).Tag)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub


    Private Sub btnmore_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnmore.Click
        ' Opens the More menu at the cursor; its items lead to standing instructions, interest,
        ' notes and the statement.
        ctxmnumore.Show(Cursor.Position)
    End Sub

    Private Sub ViewStandingInstructionsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ViewStandingInstructionsToolStripMenuItem.Click
        Me.usrctrlpagination.Page = 1
        ShowStandingInstructions()
    End Sub
    ''' <summary>
    ''' Shows the standing instructions list on page 1, then opens the creation form without
    ''' blocking. The list therefore shows what existed before the new instruction was added.
    ''' </summary>
    Private Sub CreateAStandingInstructionToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CreateAStandingInstructionToolStripMenuItem.Click
        Me.usrctrlpagination.Page = 1
        ShowStandingInstructions()
        frmcreatestandinginstructions.Close()
        frmcreatestandinginstructions.AccountId = Me.ResourceId
        frmcreatestandinginstructions.Show()
    End Sub
    Private Sub InterestToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles InterestToolStripMenuItem.Click
        Try
            Me.usrctrlpagination.Page = 1
            ShowInterests()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' Closing first lets the notes form open with this account's id; it is shown without blocking,
    ''' so the notes list is not reloaded afterwards.
    ''' </summary>
    Private Sub CreateNoteToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CreateNoteToolStripMenuItem.Click
        Try
            frmcreatesavingsnotes.Close()
            frmcreatesavingsnotes.AccountId = Me.ResourceId
            frmcreatesavingsnotes.Show()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub
    Private Sub ViewNotesToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ViewNotesToolStripMenuItem.Click
        Try
            Me.usrctrlpagination.Page = 1
            ShowNotes()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub
    ''' <summary>
    ''' Edits the note whose id is in the selected row's Tag.
    ''' </summary>
    Private Sub mnueditnote_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnueditnote.Click
        Try
            Dim resnotes As New SavingsAccountsNotes
            resnotes.EditRecord(lstrecords.SelectedItems(0).Tag)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub
    Private Sub mnueditstandinginstruction_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnueditstandinginstruction.Click
        Try
            Dim resstandinginstructions As New SavingsAccountsStandingInstructions
            resstandinginstructions.EditRecord(lstrecords.SelectedItems(0).Tag)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the selected note after confirmation and reloads only the notes list, because a note
    ''' has no effect on the header figures.
    ''' </summary>
    Private Sub mnudeletenote_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnudeletenote.Click
        Try
            If MsgBox("Are you sure that you want to delete the record?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Confirm") = MsgBoxResult.Yes Then
                'delete record
                Dim recstaffguaranteenotes As New JSONRequest
                recstaffguaranteenotes.ResourcePath = "savings_accounts_notes"
                recstaffguaranteenotes.DeleteRecord(lstrecords.SelectedItems(0).Tag)
                MsgBox("The resource was deleted.", MsgBoxStyle.Information, recstaffguaranteenotes.HttpStatusCode & " Success")
                ShowNotes()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub
    ''' <summary>
    ''' Deletes the selected standing instruction after confirmation, then reloads that list on the
    ''' current page.
    ''' </summary>
    Private Sub mnudeletestandinginstruction_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnudeletestandinginstruction.Click
        Try
            If MsgBox("Are you sure that you want to delete the record?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Confirm") = MsgBoxResult.Yes Then
                'delete record
                Dim resstandinginstructions As New JSONRequest
                resstandinginstructions.ResourcePath = "savings_accounts_standing_instructions"
                resstandinginstructions.DeleteRecord(lstrecords.SelectedItems(0).Tag)
                MsgBox("The resource was deleted.", MsgBoxStyle.Information, resstandinginstructions.HttpStatusCode & " Success")
                ShowStandingInstructions()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' Opens the statement report with this account id already in its text box and the bulk
    ''' statements resource set.
    ''' </summary>
    Private Sub AccountStatementToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles AccountStatementToolStripMenuItem.Click
        frmrptaccountstatement.Close()
        frmrptaccountstatement.txtaccountid.Text = ResourceId
        frmrptaccountstatement.ResourcePath = "savings_accounts_bulk_statements"
        frmrptaccountstatement.Show()
    End Sub

    ''' <summary>
    ''' Clicking the unposted interest figure opens the post-interest dialog for this account and
    ''' client. Nothing is reloaded here when it closes.
    ''' </summary>
    Private Sub lblinterest_Click(ByVal sender As Object, ByVal e As EventArgs) Handles lblinterest.Click

        frmpostinterest.ResourceId = ResourceId
        frmpostinterest.ClientName = lblclientname.Text
        frmpostinterest.ShowDialog()
    End Sub

    ''' <summary>
    ''' Request body for reversal; the serializer writes its one property under the name account_id.
    ''' </summary>
    Private Class TransactionData
        Public Property account_id As Integer
    End Class

    ''' <summary>
    ''' Clicking the client name loads that client's accounts in the main form's client panel, using
    ''' the ClientId set by ShowAccount.
    ''' </summary>
    Private Sub lblclientname_Click(ByVal sender As Object, ByVal e As EventArgs) Handles lblclientname.Click
        'Show customer account
        With frmmain.usrctrlclientaccount
            .ResourceId = ClientId
            .LoadAccounts()
        End With
    End Sub

    ''' <summary>
    ''' Opens the interest plan dialog with the plan combo preset to the label's current text,
    ''' "PAYOUT PLAN" or "RE-INVESTMENT PLAN".
    ''' </summary>
    Private Sub lblautopayoffinterest_Click(ByVal sender As Object, ByVal e As EventArgs) Handles lblautopayoffinterest.Click
        frminterestplan.ResourceId = ResourceId
        frminterestplan.txtclientname.Text = lblclientname.Text
        frminterestplan.cbointerestplans.Text = lblautopayoffinterest.Text
        frminterestplan.ShowDialog()
    End Sub
End Class
