''' <summary>
''' Loads one shares account by ResourceId, fills the header labels and photo, and then lists either
''' its transactions or its charges in the shared lstrecords list view, one view at a time.
''' ShowAccount must run first, because it sets CurrentPrice and ClientId, which the purchase,
''' redeem, transfer and client-link handlers read later. Both list views clear and rebuild the same
''' columns, send account_id and the pager's page to a records helper, and then record which view is
''' showing in DisplayMode. The right-click menus and the refresh steps after deleting or reversing
''' a record depend on DisplayMode and on the Tag of the selected row.
''' </summary>
Public Class SharesAccountControl
    ''' <summary>
    ''' Account id used for every load and request here; the caller sets it before calling
    ''' ShowAccount.
    ''' </summary>
    Public ResourceId As Integer
    ''' <summary>
    ''' Share price taken from the account's current_price during ShowAccount and copied into the
    ''' price box of the purchase, redeem and transfer dialogs.
    ''' </summary>
    Public CurrentPrice As Double
    Public CalculationMethod As String
    Public AmountOrRate As Double
    ''' <summary>
    ''' Declared without a type, so it is an Object; it holds whatever the charges helper's Charges
    ''' returned for the last purchase or redeem click.
    ''' </summary>
    Public Charges
    ''' <summary>
    ''' Owner client's id, filled by ShowAccount; it stays 0 until then, which is the id
    ''' lblclientname_Click would pass on.
    ''' </summary>
    Public ClientId As Integer
    ''' <summary>
    ''' Either "TRANSACTIONS" or "CHARGES", set only after a list loads without error, so a failed
    ''' load leaves the earlier value in place.
    ''' </summary>
    Public DisplayMode As String

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Body for the reverse request; JavaScriptSerializer uses the property name as the JSON key,
    ''' giving {"account_id":7} for account 7.
    ''' </summary>
    Private Class TransactionData
        Property account_id As Integer
    End Class

    ''' <summary>
    ''' Fills the header from the account record and finishes by switching the list to transactions,
    ''' so every caller ends up on the transactions view.
    ''' </summary>
    Public Sub ShowAccount()
        Try
            Dim accountobject As New SharesAccounts
            accountobject.GetRecord(ResourceId)

            Dim nickname As String = accountobject.Account("account_nickname")

            ' A nickname such as "Gold" goes on a new line as "[Gold]" under the client name; an
            ' empty nickname adds nothing.
            If nickname <> "" Then
                nickname = vbNewLine + "[" + nickname + "]"
            End If

            ' Client type 1 joins first, middle and last names with single spaces; any other type
            ' shows the business name.
            If accountobject.Account("client_type_id") = 1 Then
                lblclientname.Text = accountobject.Account("first_name") & " " & accountobject.Account("middle_name") & " " & accountobject.Account("last_name")
            Else
                lblclientname.Text = accountobject.Account("business_name")
            End If

            lblclientname.Text = lblclientname.Text + nickname

            lblcustomerid.Text = "ACCOUNT ID : " & accountobject.Account("account_id")

            ' CInt rounds a fractional balance to a whole share count, so 1500.6 displays as
            ' "1,501".
            lblaccountbalance.Text = Format(CInt(accountobject.Account("account_balance")), "#,###")
            ' Value is balance times price with the currency code in front, for example 1500
            ' shares at 2.5 gives "<code> 3,750.00".
            lblsharesvalue.Text = accountobject.Account("currency_code") & " " & Format((CDbl(accountobject.Account("account_balance")) * CDbl(accountobject.Account("current_price"))), "#,##0.00")
            lblcreatedon.Text = accountobject.Account("created_on")
            lblproductname.Text = accountobject.Account("product_name")

            lblaccountstatus.Text = accountobject.Account("status_type_name")

            '==set current share price
            CurrentPrice = accountobject.Account("current_price")

            '==client id. the transactions will refer to the customer id with the customer control
            ClientId = accountobject.Account("client_id")

            ' The photo is stored as a hex string, turned into bytes and then into an image; an
            ' empty value falls back to the picture box's InitialImage.
            If accountobject.Account("profile_photo") <> "" Then
                picclient.Image = byteArrayToImage(HexToByteArray(accountobject.Account("profile_photo")))
            Else
                picclient.Image = picclient.InitialImage
            End If

            Dim formatobj As FormatImages = New FormatImages
            ' The rounding is applied after the image is set, so whichever picture was chosen gets
            ' the same shape.
            formatobj.Round(picclient)

            ShowTransactions()

            frmmain.lblnavigation.Text = "Home ➤ Shares Account # " & ResourceId

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the list for transactions on the pager's current page; it does not reset the page,
    ''' so callers that want the first page set it beforehand.
    ''' </summary>
    Public Sub ShowTransactions()
        Try
            ' Moves the highlight bar under the active tab button.
            lblhightlight.Left = btntransactions.Left
            usrctrlpagination.Visible = True

            '==reset controls
            lstrecords.Groups.Clear()
            lstrecords.Columns.Clear()
            lstrecords.Items.Clear()

            ' The 20 pixels are held back from the width, and the seven shares below add up to
            ' exactly 1.00; at a list width of 820 the base is 800, so TRANS # gets 80 and
            ' DESCRIPTION gets 216.
            Dim collection_width As Double = lstrecords.Width - 20

            With lstrecords
                .Columns.Add("TRANS #")
                .Columns(0).Width = 0.1 * collection_width

                .Columns.Add("DATE")
                .Columns(1).Width = 0.17 * collection_width
                .Columns(1).TextAlign = HorizontalAlignment.Left

                .Columns.Add("DESCRIPTION")
                .Columns(2).Width = 0.27 * collection_width

                .Columns.Add("CHARGES")
                .Columns(3).Width = 0.11 * collection_width
                .Columns(3).TextAlign = HorizontalAlignment.Right

                .Columns.Add("SHARES IN")
                .Columns(4).Width = 0.11 * collection_width
                .Columns(4).TextAlign = HorizontalAlignment.Right

                .Columns.Add("SHARES OUT")
                .Columns(5).Width = 0.11 * collection_width
                .Columns(5).TextAlign = HorizontalAlignment.Right

                .Columns.Add("BALANCE")
                .Columns(6).Width = 0.13 * collection_width
                .Columns(6).TextAlign = HorizontalAlignment.Right
            End With

            Dim account_charges As New SharesAccountsTransactions
            Dim urlparamters As String = ""

            ' Produces a fragment such as "&account_id=7&page=2", which ShowRecords receives
            ' together with the list to fill.
            urlparamters += "&account_id=" + urlencode(ResourceId)
            urlparamters += "&page=" + urlencode(usrctrlpagination.Page)

            account_charges.ShowRecords(lstrecords, urlparamters)

            ' Set last, so the right-click menu only offers reversing once transaction rows have
            ' actually loaded.
            DisplayMode = "TRANSACTIONS"
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    Private Sub btntransactions_Click(sender As Object, e As EventArgs) Handles btntransactions.Click
        Try
            ' Going back to page 1 stops a page number left over from the charges view from being
            ' reused here.
            usrctrlpagination.Page = 1
            ShowTransactions()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    Private Sub btnaddcharge_Click(sender As Object, e As EventArgs) Handles btnaddcharge.Click
        ' Properties go on the dialog's default instance before ShowDialog opens it modally over
        ' frmmain; the list is not reloaded when the dialog closes.
        With frmapplycharge
            .AppliesTo = "SHARES"
            .ResourceId = ResourceId
            .Resource = "shares_accounts_charges"
            .ShowDialog(frmmain)
        End With
    End Sub

    Private Sub btncharges_Click(sender As Object, e As EventArgs) Handles btncharges.Click
        usrctrlpagination.Page = 1
        ShowCharges()
    End Sub

    ''' <summary>
    ''' Same steps as ShowTransactions, but with charge columns, two groups and the charges helper.
    ''' </summary>
    Public Sub ShowCharges()
        Try
            lblhightlight.Left = btncharges.Left
            usrctrlpagination.Visible = True

            '==reset controls
            lstrecords.Groups.Clear()
            lstrecords.Columns.Clear()
            lstrecords.Items.Clear()

            '==create the groups
            lstrecords.Groups.Add(New ListViewGroup("RECURRING CHARGES", HorizontalAlignment.Left))
            lstrecords.Groups.Add(New ListViewGroup("ONE TIME CHARGES", HorizontalAlignment.Left))

            ' The six shares below also add up to 1.00; with a base of 800, CHARGE NAME gets 208
            ' and AMOUNT OR RATE gets 176.
            Dim collection_width As Double = lstrecords.Width - 20

            With lstrecords
                .Columns.Add("DATE.")
                .Columns(0).Width = 0.15 * collection_width

                .Columns.Add("CHARGE NAME")
                .Columns(1).Width = 0.26 * collection_width
                .Columns(1).TextAlign = HorizontalAlignment.Left

                .Columns.Add("CHARGE TYPE")
                .Columns(2).Width = 0.12 * collection_width

                .Columns.Add("TIME OF CHARGE")
                .Columns(3).Width = 0.15 * collection_width

                .Columns.Add("AMOUNT OR RATE")
                .Columns(4).Width = 0.22 * collection_width
                .Columns(4).TextAlign = HorizontalAlignment.Right

                .Columns.Add("ACTIVE")
                .Columns(5).Width = 0.1 * collection_width
                .Columns(5).TextAlign = HorizontalAlignment.Center
            End With

            Dim sharescharges As New SharesAccountsCharges
            Dim urlparamters As String = ""

            urlparamters += "&account_id=" + urlencode(ResourceId)
            urlparamters += "&page=" + urlencode(usrctrlpagination.Page)

            sharescharges.ShowRecords(lstrecords, urlparamters)

            DisplayMode = "CHARGES"
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' Wired to btnpurchase. It first loads only the charges whose time of charge is PURCHASE into
    ''' Charges, then opens the transaction dialog with type "P".
    ''' </summary>
    Private Sub btndeposit_Click(sender As Object, e As EventArgs) Handles btnpurchase.Click
        Try
            '==pick the charges for purchases
            Dim sharescharges As New SharesAccountsCharges
            Dim urlparameters As String = ""

            urlparameters += "&account_id=" + urlencode(ResourceId)
            urlparameters += "&time_of_charge=" + urlencode("PURCHASE")

            sharescharges.LoadCharges(urlparameters)
            Me.Charges = sharescharges.Charges

            '=====show the form for creating the transactions
            With frmcreatesharestransactions
                .lblformtitlebar.Text = "Purchase Shares"
                .Resource = "shares_accounts_transactions"
                .ResourceId = ResourceId
                .TransType = "P"
                .ClientName = Me.lblclientname.Text
                .txtpricepershare.Text = CurrentPrice
                .ShowDialog(frmmain)
            End With
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' Opens the separate transfer dialog with type "T"; it loads no charges, so Charges keeps
    ''' whatever was loaded last.
    ''' </summary>
    Private Sub btntransfer_Click(sender As Object, e As EventArgs) Handles btntransfer.Click
        Try
            '==show the form for creating the transfers
            With frmcreatesharestransfer
                .lblformtitlebar.Text = "Transfer Shares"
                .Resource = "shares_accounts_transactions"
                .ResourceId = ResourceId
                .TransType = "T"
                .ClientName = Me.lblclientname.Text
                .txtpricepershare.Text = CurrentPrice
                .ShowDialog(frmmain)
            End With
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' Wired to btnredeem. It matches the purchase handler, except that it loads REDEMPTION charges
    ''' and uses type "R".
    ''' </summary>
    Private Sub bntwithdraw_Click(sender As Object, e As EventArgs) Handles btnredeem.Click
        Try
            '==pick the charges for redemptions
            Dim sharescharges As New SharesAccountsCharges
            Dim urlparameters As String = ""

            urlparameters += "&account_id=" + urlencode(ResourceId)
            urlparameters += "&time_of_charge=" + urlencode("REDEMPTION")

            sharescharges.LoadCharges(urlparameters)
            Me.Charges = sharescharges.Charges

            '=====show the form for creating the transactions
            With frmcreatesharestransactions
                .lblformtitlebar.Text = "Redeem Shares"
                .Resource = "shares_accounts_transactions"
                .ResourceId = ResourceId
                .TransType = "R"
                .ClientName = Me.lblclientname.Text
                .txtpricepershare.Text = CurrentPrice
                .ShowDialog(frmmain)
            End With
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' Serves both the status label and a menu item. Closing the default instance first means
    ''' ShowDialog is never called on a form that is already showing, which would throw.
    ''' </summary>
    Private Sub lblaccountstatus_Click(sender As Object, e As EventArgs) Handles lblaccountstatus.Click, ToolStripMenuItem2.Click
        Try
            frmaccountstatus.Close()

            frmaccountstatus.ResourceId = Me.ResourceId
            frmaccountstatus.AppliesTo = "SHARES"
            frmaccountstatus.ResourcePath = "shares_accounts_statuses"

            frmaccountstatus.ShowDialog()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' Sends the account id as the update body for the transaction whose id is in the selected
    ''' row's Tag; if no row is selected, SelectedItems(0) throws and the message box shows the
    ''' error.
    ''' </summary>
    Private Sub mnureversetransaction_Click(sender As Object, e As EventArgs) Handles mnureversetransaction.Click
        '==reverse transaction
        Try
            If MsgBox("Are you sure that you want to reverse the transaction?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Confirm") = MsgBoxResult.Yes Then
                Dim request As New JSONRequest
                request.ResourcePath = "shares_accounts_transactions"

                Dim requestdata As New TransactionData
                requestdata.account_id = ResourceId

                Dim serializer As New System.Web.Script.Serialization.JavaScriptSerializer
                Dim postinfo As String = serializer.Serialize(requestdata)

                request.UpdateRecord(lstrecords.SelectedItems(0).Tag, postinfo)

                MsgBox("The transaction was reversed.", 64, request.HttpStatusCode & " Success")

                ' Reloading the whole account refreshes the balance and value labels and returns
                ' to the transactions list on the current page.
                Me.ShowAccount()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' A right-click opens the menu that matches the view now loaded; any other button, or an unset
    ''' DisplayMode, does nothing.
    ''' </summary>
    Private Sub lstrecords_MouseClick(sender As Object, e As MouseEventArgs) Handles lstrecords.MouseClick
        Try
            If DisplayMode = "TRANSACTIONS" Then
                If e.Button = MouseButtons.Right Then
                    ctxmnureversetransaction.Show(Cursor.Position)
                End If
            ElseIf DisplayMode = "CHARGES" Then
                If e.Button = MouseButtons.Right Then
                    ctxmnucharges.Show(Cursor.Position)
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the charge whose id is in the selected row's Tag, after confirmation.
    ''' </summary>
    Private Sub mnudeletecharge_Click(sender As Object, e As EventArgs) Handles mnudeletecharge.Click
        '==delete charge
        Try
            If MsgBox("Are you sure that you want to delete the record?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Confirm") = MsgBoxResult.Yes Then
                Dim request As New JSONRequest
                request.ResourcePath = "shares_accounts_charges"

                request.DeleteRecord(lstrecords.SelectedItems(0).Tag)

                MsgBox("The resource was deleted.", 64, request.HttpStatusCode & " Success")

                ' ShowAccount always ends on the transactions view, so ShowCharges runs after it
                ' to return the list to the charges the user was working on.
                Me.ShowAccount()
                Me.ShowCharges()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' Hands the selected row's Tag to the shared charge editor; this handler does not reload the
    ''' charges list afterwards.
    ''' </summary>
    Private Sub mnueditcharge_Click(sender As Object, e As EventArgs) Handles mnueditcharge.Click
        Try
            Dim accountcharge As New AccountCharges
            accountcharge.AppliesTo = "SHARES"
            accountcharge.ResourcePath = "shares_accounts_charges"
            accountcharge.EditRecord(lstrecords.SelectedItems(0).Tag)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    Private Sub btnmore_Click(sender As Object, e As EventArgs) Handles btnmore.Click
        ctxmnumore.Show(Cursor.Position)
    End Sub

    ''' <summary>
    ''' Closes any open statement form first, then opens it without blocking, with the account id
    ''' already filled in and the statement path set.
    ''' </summary>
    Private Sub StatementToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles StatementToolStripMenuItem.Click
        Try
            frmrptaccountstatement.Close()
            frmrptaccountstatement.txtaccountid.Text = ResourceId
            frmrptaccountstatement.ResourcePath = "shares_accounts_bulk_statements"
            frmrptaccountstatement.Show()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' Opens the owning client's accounts in the main form's client control, using the ClientId
    ''' that ShowAccount set.
    ''' </summary>
    Private Sub lblclientname_Click(sender As Object, e As EventArgs) Handles lblclientname.Click
        Try
            With frmmain.usrctrlclientaccount
                .ResourceId = ClientId
                .LoadAccounts()
            End With
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub
End Class
