''' <summary>
''' Lists office records in a list view, one page at a time, and lets the user search, filter by
''' office type, add, edit and delete them. GetRecords builds a query string from the search box,
''' the pagination control's page and the office-type combo, then hands it to Offices.ShowRecords to
''' fill the list. Every new search or filter first resets the page to 1. BlnReady is set by the
''' first successful load and stops the combo from fetching before then. Edit and delete act on the
''' first selected item's Tag, and a delete reloads the list.
''' </summary>
Public Class usrctrloffices

    ''' <summary>
    ''' Stays False until a GetRecords call completes without an exception, so setting the combo
    ''' text in LoadDefaults does not fire a request.
    ''' </summary>
    Public BlnReady As Boolean = False

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Public Sub LoadDefaults()
        Try


            Me.usrctrlpagination.Page = 1

            Me.cboofficetype.Text = "ALL TYPES"

            ' The list width minus 20 is split 25/25/30/20 percent across the four columns. For
            ' example, a width of 420 gives 400, so the columns are 100, 100, 120 and 80.
            Dim width As Double = Me.lstrecords.Width - 20.0

            Me.lstrecords.Columns(0).Width = 0.25 * width
            Me.lstrecords.Columns(1).Width = 0.25 * width
            Me.lstrecords.Columns(2).Width = 0.3 * width
            Me.lstrecords.Columns(3).Width = 0.2 * width

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    Public Sub GetRecords()
        Try

            Dim objOffices As New Offices

            ' Each pair is appended with a leading ampersand. For example, search "abc" on page 2
            ' with HEAD OFFICE gives "&search=abc&page=2&office_type=H".
            Dim strParameters As String = ""

            If Me.txtsearch.Text <> "" Then
                strParameters += "&search=" & urlencode(Me.txtsearch.Text)
            End If

            strParameters += "&page=" & urlencode(Me.usrctrlpagination.Page)

            ' Any text other than HEAD OFFICE, including text typed into the combo, is sent as
            ' "B". ALL TYPES or empty text sends no office_type at all.
            If Me.cboofficetype.Text <> "ALL TYPES" And Me.cboofficetype.Text <> "" Then
                Dim strOfficeType As String
                If Me.cboofficetype.Text = "HEAD OFFICE" Then
                    strOfficeType = "H"
                Else
                    strOfficeType = "B"
                End If
                strParameters += "&office_type=" & urlencode(strOfficeType)
            End If

            objOffices.ShowRecords(Me.lstrecords, strParameters)

            Me.BlnReady = True

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    Public Sub EditRecord()
        Try
            ' The first selected item's Tag is passed on as the record's identifier.
            If Me.lstrecords.SelectedItems.Count > 0 Then
                Dim objOffices As New Offices
                objOffices.EditRecord(Me.lstrecords.SelectedItems(0).Tag)
            Else
                MsgBox("Please select a record to edit", MsgBoxStyle.Critical, "Error")
                Me.lstrecords.Focus()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    Private Sub lstrecords_MouseClick(sender As Object, e As MouseEventArgs) Handles lstrecords.MouseClick
        Try
            If e.Button = Windows.Forms.MouseButtons.Right Then
                ctxmnu.Show(Cursor.Position)

            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    Private Sub lstrecords_DoubleClick(sender As Object, e As EventArgs) Handles lstrecords.DoubleClick
        EditRecord()
    End Sub

    Private Sub mnudeleterecord_Click(sender As Object, e As EventArgs) Handles mnudeleterecord.Click
        Try
            ' On Yes, the record is deleted through the "offices" resource, and the HTTP status
            ' code is shown in the message title. The list is then reloaded on the same page,
            ' without resetting it.
            If MsgBox("Are you sure that you want to delete the record?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Confirm") = MsgBoxResult.Yes Then

                Dim objrequest As New JSONRequest
                objrequest.ResourcePath = "offices"
                objrequest.DeleteRecord(Me.lstrecords.SelectedItems(0).Tag)
                MsgBox("The resource was deleted.", MsgBoxStyle.Information, objrequest.HttpStatusCode & " Success")
                GetRecords()

            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    Private Sub mnueditrecord_Click(sender As Object, e As EventArgs) Handles mnueditrecord.Click
        EditRecord()
    End Sub

    Private Sub btnadd_Click(sender As Object, e As EventArgs) Handles btnadd.Click
        ' Disposing the default instance first makes ShowDialog open a freshly created form rather
        ' than one with state left from an earlier use.
        frmcreateoffice.Dispose()
        frmcreateoffice.ShowDialog()
    End Sub

    Private Sub txtsearch_KeyDown(sender As Object, e As KeyEventArgs) Handles txtsearch.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                ' A new search restarts at page 1 so that a page number from the previous results
                ' is not reused.
                Me.usrctrlpagination.Page = 1
                GetRecords()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Me.usrctrlpagination.Page = 1
        GetRecords()
    End Sub

    Private Sub txtsearch_TextChanged(sender As Object, e As EventArgs) Handles txtsearch.TextChanged
        Try
            ' Clearing the box shows the placeholder again and reloads the unfiltered list. Typing
            ' only hides the placeholder; fetching waits for Enter or the button.
            If txtsearch.Text = "" Then
                txtsearchplaceholder.Visible = True
                Me.usrctrlpagination.Page = 1
                GetRecords()

            Else
                txtsearchplaceholder.Visible = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    Private Sub cboofficetype_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboofficetype.SelectedIndexChanged
        Try
            ' BlnReady prevents a request when the combo is changed before the first load has
            ' finished.
            If Me.BlnReady Then
                Me.usrctrlpagination.Page = 1
                GetRecords()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    Private Sub txtsearchplaceholder_GotFocus(sender As Object, e As EventArgs) Handles txtsearchplaceholder.GotFocus
        ' The placeholder passes focus to the real text box, so clicking it lets the user type.
        txtsearch.Focus()
    End Sub
End Class
