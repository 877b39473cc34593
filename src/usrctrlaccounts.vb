''' <summary>
''' A user control that lists savings, shares or loan accounts and filters them by office, product,
''' status, free-text search and page. LoadDefaults and the three account-type label click handlers
''' do the same setup: reset to page 1, refill the product and status combos for the account kind,
''' set ResourceType and call GetRecords. GetRecords picks the accounts class that matches
''' ResourceType, builds a query string from the filters and has that class fill lstrecords.
''' BlnReady is set false while the combos are being refilled, so their change handlers do not
''' fetch, and GetRecords sets it true after a successful fetch. Double-clicking a row opens that
''' account in the matching detail control on frmmain.
''' </summary>
Public Class usrctrlaccounts
    Public ResourceType As String = "SAVINGS"
    Dim BlnReady As Boolean = False

    ''' <summary>
    ''' Moves focus from the placeholder to txtsearch, so typing goes into the real search box.
    ''' </summary>
    Private Sub txttooltip_GotFocus(sender As Object, e As EventArgs) Handles txtsearchplaceholder.GotFocus
        txtsearch.Focus()
    End Sub

    Private Sub txtsearch_TextChanged(sender As Object, e As EventArgs) Handles txtsearch.TextChanged
        ' Clearing the box shows the placeholder again and reloads from page 1 straight away.
        ' Typing other text does not fetch anything; that waits for Enter or the search button.
        If txtsearch.Text = "" Then
            txtsearchplaceholder.Visible = True
            usrctrlpagination.Page = 1
            GetRecords()
        Else
            txtsearchplaceholder.Visible = False
        End If
    End Sub

    Public Sub LoadDefaults()
        Try
            ' Combo refills below raise SelectedIndexChanged. With BlnReady false, those handlers
            ' skip GetRecords, so there is only one fetch, at the end.
            BlnReady = False
            ResourceType = "SAVINGS"

            usrctrlpagination.Page = 1
            txtsearch.Text = ""

            'set the width of the listview columns
            Dim listviewwith As Double = lstrecords.Width
            ' Column 0 gets a fixed 100, and 20 more is held back. The rest is split
            ' 15/32/20/18/15 percent, which adds up to 100. For example, a width of 1000 leaves
            ' 880, giving columns 1–5 widths of 132, 281.6, 176, 158.4 and 132.
            listviewwith = listviewwith - 20 - 100
            lstrecords.Columns(0).Width = 100
            lstrecords.Columns(1).Width = 0.15 * listviewwith
            lstrecords.Columns(2).Width = 0.32 * listviewwith
            lstrecords.Columns(3).Width = 0.2 * listviewwith
            lstrecords.Columns(4).Width = 0.18 * listviewwith
            lstrecords.Columns(5).Width = 0.15 * listviewwith


            '-------------------Populate the offices combobox--------------------
            Dim offices As New Offices
            offices.PopulateCombobox(cbooffices, "ALL OFFICES")


            Dim savingsproducts As New SavingsProducts
            savingsproducts.PopulateCombobox(cboproducts, "ALL PRODUCTS")

            'select account type Savings
            'get the records
            Dim accountstatuses As New StatusTypes
            ' The status list is filtered for savings to match the default ResourceType set above.
            accountstatuses.PopulateStatusCombobox(cboaccountstatus, "ALL STATUSES", "SAVINGS")


            GetRecords()
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Error")
        End Try
    End Sub

    Public Sub GetRecords()
        Try
            'get the records

            Dim accounts As Object
            Dim accountstatuses As New StatusTypes

            ' accounts is declared as Object, so the later ShowRecords call is bound at run time
            ' against whichever class is picked here. The highlight label also moves under the
            ' selected tab.
            If ResourceType = "SAVINGS" Then
                accounts = New SavingsAccounts
                lblhighlight.Left = lblsavingsaccounts.Left + 5
                frmmain.lblnavigation.Text = "Home ➤ Money ➤ Savings Accounts"
            ElseIf ResourceType = "SHARES" Then
                accounts = New SharesAccounts
                lblhighlight.Left = lblshares.Left + 5
                frmmain.lblnavigation.Text = "Home ➤ Money ➤ Shares Accounts"
            Else
                ' Any ResourceType other than SAVINGS or SHARES is treated as loans here.
                accounts = New LoansAccounts
                lblhighlight.Left = lblloanaccounts.Left + 5
                frmmain.lblnavigation.Text = "Home ➤ Money ➤ Loan Accounts"
            End If

            ' Every filter part starts with "&", so the result starts with "&". For example,
            ' search "abc" on page 2 gives "&search=abc&page=2&fields=...".
            Dim where As String = ""

            'Add a filter
            If txtsearch.Text <> "" Then where = where & "&search=" & urlencode(txtsearch.Text)
            'pagination
            where = where & "&page=" & urlencode(usrctrlpagination.Page)

            ' Only these columns are requested for the list.
            where = where & "&fields=" & urlencode("account_id, office_name, client_type_id, first_name, middle_name, last_name, business_name, product_name, account_balance, status_type_name, currency_code")


            'add a filter for offices
            If cbooffices.Text <> "ALL OFFICES" And cbooffices.Text <> "" Then where = where & "&office_id=" & urlencode(cbooffices.SelectedValue.ToString)

            'add a filter for products
            If cboproducts.Text <> "ALL PRODUCTS" And cboproducts.Text <> "" Then where = where & "&product_id=" & urlencode(cboproducts.SelectedValue.ToString)

            'add a filter for account status
            If cboaccountstatus.Text <> "ALL STATUSES" And cboaccountstatus.Text <> "" Then where = where & "&status_type_id=" & urlencode(cboaccountstatus.SelectedValue.ToString)

            accounts.ShowRecords(lstrecords, where)
            ' BlnReady is set only when ShowRecords succeeds. If an exception is raised, the catch
            ' runs, BlnReady stays as it was, and combo changes keep being ignored until a later
            ' GetRecords succeeds.
            BlnReady = True
            ' Puts the account list in front of the other controls on frmmain.
            frmmain.usrctrlaccounts.BringToFront()

        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Error")
        End Try
    End Sub

    Private Sub cbooffices_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbooffices.SelectedIndexChanged
        Try
            ' Skips the fetch while LoadDefaults or a tab click is refilling the combos; those
            ' callers fetch once at the end themselves.
            If BlnReady = True Then
                usrctrlpagination.Page = 1
                GetRecords()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Error")
        End Try
    End Sub

    Private Sub lblshares_Click(sender As Object, e As EventArgs) Handles lblshares.Click
        Try
            'select account type Shares
            'get the records
            BlnReady = False
            usrctrlpagination.Page = 1

            ' Resetting the office filter while BlnReady is false stops its change handler from
            ' fetching. GetRecords then leaves out office_id because of this text.
            cbooffices.Text = "ALL OFFICES"

            Dim sharesproducts As New SharesProducts
            sharesproducts.PopulateCombobox(cboproducts, "ALL PRODUCTS")

            Dim accountstatuses As New StatusTypes
            accountstatuses.PopulateStatusCombobox(cboaccountstatus, "ALL STATUSES", "SHARES")

            ' ResourceType is set after the combos are filled and before GetRecords, so GetRecords
            ' picks SharesAccounts with the new filters.
            ResourceType = "SHARES"
            GetRecords()
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Error")
        End Try
    End Sub

    Private Sub lblsavingsaccounts_Click(sender As Object, e As EventArgs) Handles lblsavingsaccounts.Click
        Try
            'select account type Savings
            'get the records
            BlnReady = False
            usrctrlpagination.Page = 1

            ' Same reset-and-refill sequence as the shares tab, for savings products and statuses.
            cbooffices.Text = "ALL OFFICES"

            Dim savingsproducts As New SavingsProducts
            savingsproducts.PopulateCombobox(cboproducts, "ALL PRODUCTS")

            Dim accountstatuses As New StatusTypes
            accountstatuses.PopulateStatusCombobox(cboaccountstatus, "ALL STATUSES", "SAVINGS")

            ResourceType = "SAVINGS"
            GetRecords()
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Error")
        End Try
    End Sub

    Private Sub lblloanaccounts_Click(sender As Object, e As EventArgs) Handles lblloanaccounts.Click
        Try
            'select account type Loans
            'get the records
            BlnReady = False
            usrctrlpagination.Page = 1

            ' Same sequence again, for loan products and statuses.
            cbooffices.Text = "ALL OFFICES"

            Dim loansproducts As New LoansProducts
            loansproducts.PopulateCombobox(cboproducts, "ALL PRODUCTS")

            Dim accountstatuses As New StatusTypes
            accountstatuses.PopulateStatusCombobox(cboaccountstatus, "ALL STATUSES", "LOANS")

            ResourceType = "LOANS"
            GetRecords()
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Error")
        End Try
    End Sub

    Private Sub lstrecords_DoubleClick(sender As Object, e As EventArgs) Handles lstrecords.DoubleClick
        Try
            ' The first selected row's Tag becomes the detail control's ResourceId. With no row
            ' selected, SelectedItems(0) throws, and the catch shows the error. The detail
            ' control's page is reset before ShowAccount so it starts from the first page.
            If ResourceType = "SAVINGS" Then
                With frmmain.usrctrlsavingsaccount
                    .BringToFront()
                    .ResourceId = lstrecords.SelectedItems(0).Tag
                    .usrctrlpagination.Page = 1
                    .ShowAccount()
                End With

            ElseIf ResourceType = "SHARES" Then
                With frmmain.usrctrlsharesaccount
                    .BringToFront()
                    .ResourceId = lstrecords.SelectedItems(0).Tag
                    .usrctrlpagination.Page = 1
                    .ShowAccount()
                End With
            ElseIf ResourceType = "LOANS" Then
                With frmmain.usrctrlloanaccount
                    .BringToFront()
                    .ResourceId = lstrecords.SelectedItems(0).Tag
                    .usrctrlpagination.Page = 1
                    .ShowAccount()
                End With
            End If

        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Error")
        End Try
    End Sub


    Private Sub cboaccountstatus_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboaccountstatus.SelectedIndexChanged
        Try
            If BlnReady = True Then
                usrctrlpagination.Page = 1
                GetRecords()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Error")
        End Try
    End Sub

    Private Sub cboproducts_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboproducts.SelectedIndexChanged
        Try
            If BlnReady = True Then
                usrctrlpagination.Page = 1
                GetRecords()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Error")
        End Try
    End Sub

    Private Sub txtsearch_KeyDown(sender As Object, e As KeyEventArgs) Handles txtsearch.KeyDown
        Try
            ' Enter runs the search from page 1, using the current filters.
            If e.KeyCode = Keys.Enter Then
                usrctrlpagination.Page = 1
                GetRecords()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Error")
        End Try
    End Sub

    Private Sub btnsearch_Click(sender As Object, e As EventArgs) Handles btnsearch.Click
        ' Same as pressing Enter in the search box, except that there is no Try here; errors
        ' inside GetRecords are still caught there.
        usrctrlpagination.Page = 1
        GetRecords()
    End Sub
End Class
