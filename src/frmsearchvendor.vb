''' <summary>
''' Lets the user search vendors, pick one, and write its id and name into a control on frmmain
''' chosen by CallerForm. GetRecords turns the search text into a filter and has Vendors fill the
''' list. The search button, the Enter key and clearing the box all rerun it. Picking by button or
''' double-click goes through SelectRecord, which closes the form. Two title-bar mouse-move handlers
''' share pos to drag the borderless window.
''' </summary>
Public Class frmsearchvendor
    ''' <summary>
    ''' Last screen position of the cursor, updated on every title-bar mouse move so each drag step
    ''' moves the form by the delta since then.
    ''' </summary>
    Dim pos As Point
    ''' <summary>
    ''' Decides where SelectRecord writes the choice; values other than "CREATE EXPENSE" or "CREATE
    ''' PAYMENT" just close the form.
    ''' </summary>
    Public CallerForm As String

    Private Sub frmsearchvendor_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' After 20 and the fixed 80-wide first column, the rest is split 45/30/25; a 600-wide list
        ' gives w=500 and columns of 225, 150 and 125.
        Dim w As Double = lstrecords.Width - 20 - 80

        lstrecords.Columns(0).Width = 80
        lstrecords.Columns(1).Width = CInt(0.45 * w)
        lstrecords.Columns(2).Width = CInt(0.3 * w)
        lstrecords.Columns(3).Width = CInt(0.25 * w)

        GetRecords()
    End Sub

    Sub GetRecords()
        ' The text is URL-encoded before it is joined as a query-style fragment, so spaces or
        ' ampersands don't break the filter.
        Dim filter As String = "&search=" + urlencode(txtsearch.Text)

        Dim vendors As New Vendors
        vendors.PopulateLstBox(lstrecords, filter)
    End Sub

    Private Sub txtsearchplaceholder_GotFocus(sender As Object, e As EventArgs) Handles txtsearchplaceholder.GotFocus
        txtsearch.Focus()
    End Sub

    Private Sub txtsearch_TextChanged(sender As Object, e As EventArgs) Handles txtsearch.TextChanged
        ' Typing alone never searches; only emptying the box reloads the unfiltered list and shows
        ' the placeholder again.
        If txtsearch.Text = "" Then
            txtsearchplaceholder.Visible = True
            GetRecords()
        Else
            txtsearchplaceholder.Visible = False
        End If
    End Sub

    Private Sub txtsearch_KeyDown(sender As Object, e As KeyEventArgs) Handles txtsearch.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                GetRecords()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Error")
        End Try
    End Sub

    Private Sub btnsearch_Click(sender As Object, e As EventArgs) Handles btnsearch.Click
        GetRecords()
    End Sub

    Private Sub btnclose_Click(sender As Object, e As EventArgs) Handles btnclose.Click
        Close()
    End Sub

    Private Sub btncancel_Click(sender As Object, e As EventArgs) Handles btncancel.Click
        Close()
    End Sub

    Private Sub lblformtitlebar_MouseMove(sender As Object, e As MouseEventArgs) Handles lblformtitlebar.MouseMove
        If (e.Button = MouseButtons.Left) Then
            Me.Location += CType(Control.MousePosition - CType(pos, Size), Size)
        End If
        pos = Control.MousePosition
    End Sub

    Private Sub pnltitlebar_MouseMove(sender As Object, e As MouseEventArgs) Handles pnltitlebar.MouseMove
        If (e.Button = MouseButtons.Left) Then
            Me.Location += CType(Control.MousePosition - CType(pos, Size), Size)
        End If
        pos = Control.MousePosition
    End Sub

    Sub SelectRecord()
        ' The vendor id comes from the item's Tag and the name from its second column, as Vendors
        ' filled them.
        If lstrecords.SelectedItems.Count > 0 Then
            If CallerForm = "CREATE EXPENSE" Then
                frmmain.usrctrlcreateexpense.VendorId = CInt(lstrecords.SelectedItems(0).Tag)
                frmmain.usrctrlcreateexpense.txtvendorname.Text = lstrecords.SelectedItems(0).SubItems(1).Text
            ElseIf CallerForm = "CREATE PAYMENT" Then
                frmmain.usrctrlpaybills.VendorId = CInt(lstrecords.SelectedItems(0).Tag)
                frmmain.usrctrlpaybills.txtvendorname.Text = lstrecords.SelectedItems(0).SubItems(1).Text
            End If
            Me.Close()
        Else
            MsgBox("Please select a record.", vbCritical, "Error")
            lstrecords.Focus()
        End If
    End Sub

    Private Sub btnselect_Click(sender As Object, e As EventArgs) Handles btnselect.Click
        SelectRecord()
    End Sub

    Private Sub lstrecords_DoubleClick(sender As Object, e As EventArgs) Handles lstrecords.DoubleClick
        SelectRecord()
    End Sub
End Class
