''' <summary>
''' Lists savings, loan or shares products in one list view and lets the user switch between the
''' three, filter by currency, search, page, add, edit and delete. The ProductType string is the
''' shared state: a tab label handler sets it, then calls the matching Load routine, which rebuilds
''' the columns, resets the page to 1 and calls GetRecords. GetRecords picks the product class from
''' ProductType and asks it to fill the list, using a query string built from the search text,
''' currency and page. BlnReady stays False until the first GetRecords gets through without an
''' error, so a currency change raised before that, such as while LoadDefaults fills the combo, does
''' not fetch. Edit and delete act on the Tag of the first selected row.
''' </summary>
Public Class BankProductsControl
    ''' <summary>
    ''' Set True only after ShowRecords returns without throwing, and never set back to False here,
    ''' so the currency filter stays live once any list has loaded.
    ''' </summary>
    Public BlnReady As Boolean = False
    ''' <summary>
    ''' Expected to be "SAVINGS", "LOANS" or "SHARES"; the tab handlers set it before calling the
    ''' matching Load routine so that GetRecords fetches the new type.
    ''' </summary>
    Public ProductType As String = "SAVINGS"
    Public Sub LoadDefaults()
        Dim clsfilter As New Currencies
        ' GetRecords treats this same "ALL CURRENCIES" text as no currency filter, so the two
        ' strings must stay identical.
        clsfilter.PopulateCombobox(cbocurrencies, "ALL CURRENCIES")

        'Load savings products
        ProductType = "SAVINGS"
        ' ProductType is set first because LoadSavingsProducts ends in GetRecords, which reads it.
        LoadSavingsProducts()

    End Sub


    Public Sub LoadSavingsProducts()
        Try
            'Update user interface
            lblhighlight.Left = lblsavingsproducts.Left + 3
            lblhighlight.Width = lblsavingsproducts.Width - 3

            'Reset pagination
            usrctrlpagination.Page = 1

            With lstrecords

                ' Columns are cleared so the previous product type's layout does not remain before
                ' the new columns are added by index.
                .Columns.Clear()
                ' Widths are fractions of the list width less 20; 0.3 + 0.4 + 0.15 + 0.15 = 1.0,
                ' so a 620-wide list gives 600 usable and columns of 180, 240, 90 and 90.
                Dim usablewidth As Double = lstrecords.Width - 20

                .Columns.Add("PRODUCT NAME")
                .Columns(0).TextAlign = HorizontalAlignment.Left
                lstrecords.Columns(0).Width = (0.3) * usablewidth

                .Columns.Add("DESCRIPTION")
                .Columns(1).TextAlign = HorizontalAlignment.Left
                lstrecords.Columns(1).Width = (0.4) * usablewidth

                .Columns.Add("ANNUAL INT. RATE")
                .Columns(2).TextAlign = HorizontalAlignment.Right
                lstrecords.Columns(2).Width = (0.15) * usablewidth


                .Columns.Add("CURRENCY")
                .Columns(3).TextAlign = HorizontalAlignment.Center
                lstrecords.Columns(3).Width = (0.15) * usablewidth

            End With

            ' Called after the columns exist and the page is back to 1, so the first page fills
            ' the new layout.
            GetRecords()

            'Bring the user control into view inside the main form
            frmmain.usrctrlbankproducts.BringToFront()
            frmmain.lblnavigation.Text = "Home ➤ Settings ➤ Products ➤ Savings Products"
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical Or vbOKOnly, "Error")
        End Try
    End Sub
    Public Sub LoadLoansProducts()
        Try
            'Reset pagination
            usrctrlpagination.Page = 1

            With lstrecords

                .Columns.Clear()
                ' Six columns sharing 0.25 + 0.2 + 0.15 × 3 + 0.1 = 1.0 of the usable width; a
                ' 620-wide list gives 150, 120, 90, 90, 90 and 60.
                Dim usablewidth As Double = lstrecords.Width - 20

                .Columns.Add("PRODUCT NAME")
                .Columns(0).TextAlign = HorizontalAlignment.Left
                lstrecords.Columns(0).Width = (0.25) * usablewidth

                .Columns.Add("DESCRIPTION")
                .Columns(1).TextAlign = HorizontalAlignment.Left
                lstrecords.Columns(1).Width = (0.2) * usablewidth

                .Columns.Add("MAX PRINCIPAL")
                .Columns(2).TextAlign = HorizontalAlignment.Left
                lstrecords.Columns(2).Width = (0.15) * usablewidth

                .Columns.Add("APR")
                .Columns(3).TextAlign = HorizontalAlignment.Left
                lstrecords.Columns(3).Width = (0.15) * usablewidth

                .Columns.Add("REPAYMENTS")
                .Columns(4).TextAlign = HorizontalAlignment.Left
                lstrecords.Columns(4).Width = (0.15) * usablewidth

                .Columns.Add("CURRENCY")
                .Columns(5).TextAlign = HorizontalAlignment.Center
                lstrecords.Columns(5).Width = (0.1) * usablewidth


            End With

            GetRecords()

            'Bring the user control into view inside the main form
            frmmain.usrctrlbankproducts.BringToFront()
            frmmain.lblnavigation.Text = "Home ➤ Settings ➤ Products ➤ Loan Products"
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical Or vbOKOnly, "Error")
        End Try
    End Sub
    Public Sub LoadSharesProducts()
        Try
            'Reset pagination
            usrctrlpagination.Page = 1

            With lstrecords

                .Columns.Clear()
                ' Same split as savings, with the third column holding the price instead of the
                ' interest rate.
                Dim usablewidth As Double = lstrecords.Width - 20

                .Columns.Add("PRODUCT NAME")
                .Columns(0).TextAlign = HorizontalAlignment.Left
                lstrecords.Columns(0).Width = (0.3) * usablewidth

                .Columns.Add("DESCRIPTION")
                .Columns(1).TextAlign = HorizontalAlignment.Left
                lstrecords.Columns(1).Width = (0.4) * usablewidth

                .Columns.Add("CURRENT PRICE")
                .Columns(2).TextAlign = HorizontalAlignment.Right
                lstrecords.Columns(2).Width = (0.15) * usablewidth


                .Columns.Add("CURRENCY")
                .Columns(3).TextAlign = HorizontalAlignment.Center
                lstrecords.Columns(3).Width = (0.15) * usablewidth
            End With

            GetRecords()

            'Bring the user control into view inside the main form
            frmmain.usrctrlbankproducts.BringToFront()
            frmmain.lblnavigation.Text = "Home ➤ Settings ➤ Products ➤ Shares Products"
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical Or vbOKOnly, "Error")
        End Try
    End Sub
    ''' <summary>
    ''' Builds a query string and hands it with the list view to the chosen product class. Searching
    ''' "gold" with a currency whose SelectedValue is 3 on page 2 gives
    ''' "&amp;search=gold&amp;currency_id=3&amp;page=2"; the string always begins with "&amp;" and
    ''' always ends with the page.
    ''' </summary>
    Public Sub GetRecords()
        Try
            'Determine product type
            Dim product As Object = New SavingsProducts
            If ProductType = "SHARES" Then
                product = New SharesProducts
            ElseIf ProductType = "LOANS" Then
                product = New LoansProducts
            End If

            Dim qryParams As String = ""

            If txtsearch.Text <> "" Then qryParams = String.Concat(qryParams, "&search=", urlencode(txtsearch.Text))
            ' The filter is skipped when the combo shows "ALL CURRENCIES" or nothing; otherwise it
            ' sends the SelectedValue, not the displayed text.
            If cbocurrencies.Text <> "ALL CURRENCIES" And cbocurrencies.Text <> "" Then qryParams = String.Concat(qryParams, "&currency_id=", urlencode(cbocurrencies.SelectedValue.ToString))
            qryParams = String.Concat(qryParams, "&page=", urlencode(usrctrlpagination.Page))

            ' product is typed Object, so ShowRecords is late-bound and resolved at run time on
            ' whichever class was created.
            product.ShowRecords(lstrecords, qryParams)
            BlnReady = True
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical Or vbOKOnly, "Error")
        End Try
    End Sub
    ''' <summary>
    ''' Opens the create screen matching ProductType; for any other value nothing happens.
    ''' </summary>
    Private Sub btnadd_Click(sender As Object, e As EventArgs) Handles btnadd.Click

        If ProductType = "SAVINGS" Then 'Add savings
            With frmmain
                .usrctrlcreatesavingsproduct.LoadDefaults()

                'Bring the user control into view
                .usrctrlcreatesavingsproduct.BringToFront()
                .lblnavigation.Text = "Home ➤ Settings ➤ Create Savings Product"
            End With
        ElseIf ProductType = "LOANS" Then 'Add loan
            With frmmain
                .usrctrlcreateloanproduct.LoadDefaults()

                'Bring the user control into view
                .usrctrlcreateloanproduct.BringToFront()
                .lblnavigation.Text = "Home ➤ Settings ➤ Create Loan Product"
            End With
        ElseIf ProductType = "SHARES" Then 'Add shares
            With frmmain
                .usrctrlcreatesharesproduct.LoadDefaults()

                'Bring the user control into view
                .usrctrlcreatesharesproduct.BringToFront()
                .lblnavigation.Text = "Home ➤ Settings ➤ Create Shares Product"
            End With
        End If
    End Sub

    Private Sub cboofficetype_SelectedIndexChanged(sender As Object, e As EventArgs)
        Try
            'Refresh records list data
            If BlnReady = True Then
                usrctrlpagination.Page = 1
                GetRecords()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical Or vbOKOnly, "Error")
        End Try
    End Sub
    ''' <summary>
    ''' The placeholder only forwards focus, so clicking it puts the caret in the real search box.
    ''' </summary>
    Private Sub txtsearchplaceholder_GotFocus(sender As Object, e As EventArgs) Handles txtsearchplaceholder.GotFocus
        txtsearch.Focus()
    End Sub

    Private Sub txtsearch_TextChanged(sender As Object, e As EventArgs) Handles txtsearch.TextChanged
        Try

            ' Clearing the box reloads the unfiltered list at once, while typing only hides the
            ' placeholder; the search itself runs on Enter or Button4.
            If txtsearch.Text = "" Then
                txtsearchplaceholder.Visible = True

                'Refresh records list
                usrctrlpagination.Page = 1
                GetRecords()
            Else
                txtsearchplaceholder.Visible = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical Or vbOKOnly, "Error")
        End Try
    End Sub

    Private Sub txtsearch_KeyDown(sender As Object, e As KeyEventArgs) Handles txtsearch.KeyDown
        Try
            ' Enter starts a new search from page 1 so the results are not opened on a stale page.
            If e.KeyCode = Keys.Enter Then
                'Refresh records list
                usrctrlpagination.Page = 1
                GetRecords()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical Or vbOKOnly, "Error")
        End Try
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        ' Page is reset before fetching because a new search can return fewer pages than the
        ' current one.
        usrctrlpagination.Page = 1
        GetRecords()
    End Sub

    Private Sub lstrecords_MouseClick(sender As Object, e As MouseEventArgs) Handles lstrecords.MouseClick
        'Show contextmenustrip
        If e.Button = MouseButtons.Right Then _
            ctxmnu.Show(Cursor.Position)
    End Sub
    ''' <summary>
    ''' Passes the Tag of the first selected row to the product class's EditRecord, which is
    ''' late-bound like ShowRecords.
    ''' </summary>
    Public Sub EditRecord()
        Try
            'Determine product type
            Dim product As Object = New SavingsProducts
            If ProductType = "SAVINGS" Then
                product = New SavingsProducts
            ElseIf ProductType = "SHARES" Then
                product = New SharesProducts
            ElseIf ProductType = "LOANS" Then
                product = New LoansProducts
            End If
            If lstrecords.SelectedItems.Count > 0 Then
                product.EditRecord(lstrecords.SelectedItems(0).Tag)
            Else
                ' With nothing selected the user is warned and focus returns to the list.
                MsgBox("Please select a record to edit", vbOKOnly Or vbCritical, "Error")
                lstrecords.Focus()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical Or vbOKOnly, "Error")
        End Try
    End Sub
    Private Sub mnueditrecord_Click(sender As Object, e As EventArgs) Handles mnueditrecord.Click
        EditRecord()
    End Sub
    Private Sub mnudeleterecord_Click(sender As Object, e As EventArgs) Handles mnudeleterecord.Click
        Try
            ' Nothing is deleted unless the user answers Yes.
            If MsgBox("Are you sure that you want to delete the record?", vbYesNo Or vbOKOnly Or vbQuestion, "Confirm") = vbYes Then
                ' The resource path is chosen by ProductType and names the collection the record
                ' is deleted from.
                Dim apiresource As String = ""
                If ProductType = "SAVINGS" Then
                    apiresource = "savings_products"
                ElseIf ProductType = "SHARES" Then
                    apiresource = "shares_products"
                ElseIf ProductType = "LOANS" Then
                    apiresource = "loans_products"
                End If

                Dim jreq As New JSONRequest
                jreq.ResourcePath = apiresource
                ' With no selected row, SelectedItems(0) throws and the catch shows its message;
                ' no request is sent.
                jreq.DeleteRecord(lstrecords.SelectedItems(0).Tag)

                ' The title shows the HTTP status code left on the request after the delete, and
                ' the list is refetched so the deleted row disappears.
                MsgBox("The resource was deleted.", vbOKOnly Or vbInformation, jreq.HttpStatusCode & " Success")
                GetRecords()

            End If
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical Or vbOKOnly, "Error")
        End Try
    End Sub

    Private Sub lblloansproducts_Click(sender As Object, e As EventArgs) Handles lblloansproducts.Click
        Try
            ' ProductType must change before LoadLoansProducts because its GetRecords call reads
            ' it.
            ProductType = "LOANS"
            LoadLoansProducts()

            'Update UI
            lblhighlight.Left = lblloansproducts.Left + 3
            lblhighlight.Width = lblloansproducts.Width - 3

        Catch ex As Exception
            MsgBox(ex.Message, vbCritical Or vbOKOnly, "Error")
        End Try

    End Sub

    Private Sub lblsavingsproducts_Click(sender As Object, e As EventArgs) Handles lblsavingsproducts.Click
        Try
            ' The highlight is not moved here because LoadSavingsProducts moves it itself.
            ProductType = "SAVINGS"
            LoadSavingsProducts()

        Catch ex As Exception
            MsgBox(ex.Message, vbCritical Or vbOKOnly, "Error")
        End Try

    End Sub

    Private Sub lblsharesproducts_Click(sender As Object, e As EventArgs) Handles lblsharesproducts.Click
        Try
            ' ProductType is set before loading, and the highlight is moved only after
            ' LoadSharesProducts returns.
            ProductType = "SHARES"
            LoadSharesProducts()

            'Update UI
            lblhighlight.Left = lblsharesproducts.Left + 3
            lblhighlight.Width = lblsharesproducts.Width - 3

        Catch ex As Exception
            MsgBox(ex.Message, vbCritical Or vbOKOnly, "Error")
        End Try

    End Sub

    Private Sub cbocurrencies_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbocurrencies.SelectedIndexChanged
        Try
            'Refresh records list data
            If BlnReady = True Then
                usrctrlpagination.Page = 1
                GetRecords()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical Or vbOKOnly, "Error")
        End Try
    End Sub

    Private Sub lstrecords_DoubleClick(sender As Object, e As EventArgs) Handles lstrecords.DoubleClick
        ' Double-clicking a row has the same effect as the Edit menu item.
        EditRecord()
    End Sub
End Class
