''' <summary>
''' Shows one paged list of either vendors or expenses on a shared list view, switched by
''' ResourceType, and sends add, edit and delete actions to the matching forms or classes. A load
''' method (LoadVendors or LoadExpenses) rebuilds the columns and resets to page 1, then GetRecords
''' builds a query string from the search box, vendor-type combo and page, and asks Vendors or
''' Expenses to fill the list. BlnReady is shared state: it is false while columns are rebuilt and
''' becomes true only after a successful GetRecords, so combo changes do not trigger queries before
''' that.
''' </summary>
Public Class usrctrlexpenses
    Inherits UserControl
    ''' <summary>
    ''' Chooses which class GetRecords, EditRecord and delete use; any value other than "VENDORS" is
    ''' treated as expenses.
    ''' </summary>
    Public ResourceType As String = "VENDORS"
    Public BlnReady As Boolean = False

    ''' <summary>
    ''' Fills the vendor-type combo before loading, while BlnReady is still false, so any
    ''' SelectedIndexChanged raised during filling does not query. It then sets up the expense
    ''' columns only; records are fetched by a later GetRecords.
    ''' </summary>
    Public Sub LoadDefaults()
        Try
            Dim obj As New VendorTypes
            obj.PopulateCombobox(cbovendortypes, "ALL VENDOR TYPES")
            LoadExpenses()
        Catch ex As Exception
            MsgBox(ex.Message, vbOKOnly + vbCritical, "Error")
        End Try
    End Sub
    ''' <summary>
    ''' The placeholder box sits over the real search box; focusing it hands focus on so typing
    ''' always goes to txtsearch.
    ''' </summary>
    Private Sub txttooltip_GotFocus(sender As Object, e As EventArgs) Handles txtsearchplaceholder.GotFocus
        txtsearch.Focus()
    End Sub
    Private Sub txtsearch_TextChanged(sender As Object, e As EventArgs) Handles txtsearch.TextChanged
        Try
            ' Clearing the search reloads the unfiltered list from page 1. Typing text does not
            ' query; Enter or Button4 does.
            If txtsearch.Text = "" Then
                txtsearchplaceholder.Visible = True
                Me.PaginationControl.Page = 1
                GetRecords()
            Else
                txtsearchplaceholder.Visible = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message, vbOKOnly + vbCritical, "Error")
        End Try
    End Sub
    Public Sub LoadVendors()
        Try
            frmmain.lblnavigation.Text = "Home ➤ Vendors"
            BlnReady = False
            lstrecords.Columns.Clear()
            ' Columns share the list width minus 20. For a list 820 wide, Width is 800 and the
            ' columns get 80, 240, 320 and 160, which add up to 800.
            Dim Width As Double = lstrecords.Width - 20
            With lstrecords
                .Columns.Add("VENDOR ID.")
                .Columns(0).Width = 0.1 * Width
                .Columns.Add("VENDOR NAME")
                .Columns(1).Width = 0.3 * Width
                .Columns.Add("ADDRESS")
                .Columns(2).Width = 0.4 * Width
                .Columns.Add("TELEPHONE")
                .Columns(3).Width = 0.2 * Width
            End With
            frmmain.lblnavigation.Text = "Home ➤ Vendors"
            Me.PaginationControl.Page = 1
            lblhighlight.Left = lblvendors.Left + 5
        Catch ex As Exception
            MsgBox(ex.Message, vbOKOnly + vbCritical, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' The eight width fractions add up to 1.0, so with Width 800 the columns total 800, e.g. DATE
    ''' 112 and VENDOR NAME 160.
    ''' </summary>
    Public Sub LoadExpenses()
        Try
            frmmain.lblnavigation.Text = "Home ➤ Expenses"
            BlnReady = False
            lstrecords.Columns.Clear()
            Dim Width As Double = lstrecords.Width - 20
            With lstrecords
                .Columns.Add("DATE")
                .Columns(0).Width = 0.14 * Width
                .Columns.Add("EXPENSE ID")
                .Columns(1).Width = 0.1 * Width
                .Columns(1).TextAlign = HorizontalAlignment.Right
                .Columns.Add("TYPE")
                .Columns(2).Width = 0.17 * Width
                .Columns.Add("REF #")
                .Columns(3).Width = 0.09 * Width
                .Columns.Add("VENDOR NAME")
                .Columns(4).Width = 0.2 * Width
                .Columns.Add("AMOUNT")
                .Columns(5).Width = 0.1 * Width
                .Columns(5).TextAlign = HorizontalAlignment.Right
                .Columns.Add("PAID")
                .Columns(6).Width = 0.1 * Width
                .Columns(6).TextAlign = HorizontalAlignment.Right
                .Columns.Add("BALANCE")
                .Columns(7).Width = 0.1 * Width
                .Columns(7).TextAlign = HorizontalAlignment.Right
            End With
            Me.PaginationControl.Page = 1
            frmmain.lblnavigation.Text = "Home ➤ Expenses"
            lblhighlight.Left = lblexpenses.Left + 5
        Catch ex As Exception
            MsgBox(ex.Message, vbOKOnly + vbCritical, "Error")
        End Try
    End Sub
    ''' <summary>
    ''' Callers must set ResourceType before calling, since it picks the class whose ShowRecords
    ''' fills lstrecords.
    ''' </summary>
    Public Sub GetRecords()
        Try
            Dim objcls As Object = New Vendors
            If ResourceType = "VENDORS" Then
                objcls = New Vendors
            Else
                objcls = New Expenses
            End If
            'LOAD CRITERIAS
            Dim strcriterias As String = ""
            ' Each filter is added only when set. Search "abc", vendor type 3 and page 2 give
            ' "&search=abc&vendor_type_id=3&page=2". A combo value of 0 adds no vendor-type
            ' filter.
            If txtsearch.Text <> "" Then strcriterias &= "&search=" + urlencode(txtsearch.Text)
            If cbovendortypes.SelectedValue <> 0 Then strcriterias &= "&vendor_type_id=" + urlencode(CStr(cbovendortypes.SelectedValue))
            'add page
            strcriterias &= "&page=" + urlencode(Me.PaginationControl.Page)
            'CALL LISTVIEW
            objcls.ShowRecords(lstrecords, strcriterias)
            ' Set only after ShowRecords returns without error; an exception leaves BlnReady false
            ' and the combo handler stays inactive.
            BlnReady = True
            frmmain.usrctrlexpenses.BringToFront()
        Catch ex As Exception
            MsgBox(ex.Message, vbOKOnly + vbCritical, "Error")
        End Try
    End Sub
    Private Sub btnadd_Click(sender As Object, e As EventArgs) Handles btnadd.Click
        Try
            ' Expenses offer a menu of expense kinds at the cursor; vendors open the vendor form
            ' directly.
            If ResourceType = "EXPENSES" Then
                ctxmnuexpensetype.Show(Cursor.Position)
            Else
                frmcreatevendor.Show()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, vbOKOnly + vbCritical, "Error")
        End Try
    End Sub

    Private Sub cbooffices_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbovendortypes.SelectedIndexChanged
        ' Skips queries raised while the combo is being filled or the columns rebuilt.
        If BlnReady Then
            Me.PaginationControl.Page = 1
            GetRecords()
        End If
    End Sub

    Private Sub lstrecords_DoubleClick(sender As Object, e As EventArgs) Handles lstrecords.DoubleClick
        EditRecord()
    End Sub

    Private Sub txtsearch_KeyDown(sender As Object, e As KeyEventArgs) Handles txtsearch.KeyDown
        If e.KeyCode = Keys.Enter Then
            Me.PaginationControl.Page = 1
            GetRecords()
        End If
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Me.PaginationControl.Page = 1
        GetRecords()
    End Sub

    Private Sub cboaccountstatus_SelectedIndexChanged(sender As Object, e As EventArgs)
        If BlnReady Then
            Me.PaginationControl.Page = 1
            GetRecords()
        End If
    End Sub
    ''' <summary>
    ''' The order matters: the columns are built, then the type is switched, then GetRecords queries
    ''' with the new type.
    ''' </summary>
    Private Sub lblexpenses_Click(sender As Object, e As EventArgs) Handles lblexpenses.Click
        LoadExpenses()
        ResourceType = "EXPENSES"
        GetRecords()
    End Sub
    Private Sub lblvendors_Click(sender As Object, e As EventArgs) Handles lblvendors.Click
        LoadVendors()
        ResourceType = "VENDORS"
        GetRecords()
    End Sub
    ''' <summary>
    ''' The Tag of the first selected item is handed to the class chosen by ResourceType. With
    ''' nothing selected, the user is told and focus returns to the list.
    ''' </summary>
    Public Sub EditRecord()
        Try
            If lstrecords.SelectedItems.Count > 0 Then
                If ResourceType = "VENDORS" Then
                    Dim rec As New Vendors
                    rec.EditRecord(lstrecords.SelectedItems(0).Tag)
                Else
                    Dim rec As New Expenses
                    rec.EditRecord(lstrecords.SelectedItems(0).Tag)
                End If
            Else
                MsgBox("Please select a record to edit", vbOKOnly + vbCritical, "Error")
                lstrecords.Focus()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, vbOKOnly + vbCritical, "Error")
        End Try
    End Sub
    Private Sub mnueditrecord_Click(sender As Object, e As EventArgs) Handles mnueditrecord.Click
        EditRecord()
    End Sub

    Private Sub lstrecords_MouseClick(sender As Object, e As MouseEventArgs) Handles lstrecords.MouseClick
        Try
            ' Only a right click opens the record menu; left clicks just select.
            If e.Button = Windows.Forms.MouseButtons.Right Then
                RecordContextMenu.Show(Cursor.Position)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, vbOKOnly + vbCritical, "Error")
        End Try
    End Sub

    Private Sub mnucreatebill_Click(sender As Object, e As EventArgs) Handles mnucreatebill.Click
        ' The shared create-expense control is reset and then set up as a bill. Payment details
        ' are hidden and ExpenseTypeId 4 is paired with the "Bill" label.
        With frmmain.usrctrlcreateexpense
            .LoadDefaults()
            .HidePaymentDetails()
            .ExpenseTypeId = 4
            .lblexpensetype.Text = "Bill"
            .BringToFront()
        End With
    End Sub

    Private Sub mnucreatepaymentvoucher_Click(sender As Object, e As EventArgs) Handles mnucreatepaymentvoucher.Click
        ' Same setup as a bill, except payment details stay as LoadDefaults left them and
        ' ExpenseTypeId 1 goes with the "Payment Voucher" label.
        With frmmain.usrctrlcreateexpense
            .LoadDefaults()
            .ExpenseTypeId = 1
            .lblexpensetype.Text = "Payment Voucher"
            .BringToFront()
        End With

    End Sub

    Private Sub mnupaybills_Click(sender As Object, e As EventArgs) Handles mnupaybills.Click
        With frmmain.usrctrlpaybills
            .BringToFront()
            .LoadDefaults()
        End With
    End Sub

    Private Sub mnudeleterecord_Click(sender As Object, e As EventArgs) Handles mnudeleterecord.Click
        Try
            ' Nothing is deleted unless the user answers Yes.
            If MsgBox("Are you sure that you want to delete the record?", vbYesNo + vbQuestion, "Confirm") = vbYes Then
                Dim JSON As New JSONRequest
                ' The resource path follows ResourceType, matching the class used to list the
                ' records.
                If ResourceType = "VENDORS" Then
                    JSON.ResourcePath = "vendors"
                Else
                    JSON.ResourcePath = "expenses"
                End If
                JSON.DeleteRecord(lstrecords.SelectedItems(0).Tag)
                ' The HTTP status code from the delete request is shown in the message title, then
                ' the list is reloaded so the deleted row goes away.
                MsgBox("The resource was deleted.", MsgBoxStyle.Information, JSON.HttpStatusCode & " Success")
                GetRecords()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, vbOKOnly + vbCritical, "Error")
        End Try
    End Sub
End Class
