Public Class SystemUsersControl

    '  Global variable prevents the search combobox
    '  from triggering the selected_index_changed event
    '  until the form has finished loading.
    Public BlnReady As Boolean = False


    ''' <summary>
    ''' BlnReady goes False first so that items PopulateCombobox puts in cbooffices do not fire a
    ''' reload through SelectedIndexChanged. It stays False until GetRecords runs, so the caller
    ''' must call GetRecords after this.
    ''' </summary>
    Public Sub LoadDefaults()

        '   The search combobox by default will trigger
        '   the selected_index_changed event which calls
        '   getrecords. However this function is called
        '   when loading the form. At the stage the event
        '   is triggered then we are still loading the 
        '   form, its kind of like there is more than one
        '   parent of the form. Therefore by prevent the
        '   selected index changed event until the FORM 
        '   is fully loaded we prevent these conflicts.
        '   However this will apply anywhere that getrecords
        '   is expected to be called multiple times is the 
        '   form is about to be loaded.
        BlnReady = False

        '   ALWAYS TAKE THE USER TO PAGE 1
        '   ON LOADING
        usrctrlpagination.Page = 1

        '   ===================================
        '               DEFAULTS
        '   POPULATE THE COMBOBOXES
        '   BEGIN WITH DEFAULTS
        '   THE ITEMS IN THE SEARCH COMBOBOX ARE
        '   ALREADY LOADED. POPULATE THE CLIENT
        '   TYPE BY CREATING AN OBJECT OF THE CLASS
        '   AND CALLING THE FUNCTIONS.
        '   ===================================

        Dim offices As New Offices
        offices.PopulateCombobox(cbooffices, "ALL OFFICES")

        ' Columns get 20, 20, 30, 15 and 15 percent of the list width less 20 pixels, which sums
        ' to 100 percent. For a 1053 pixel list that is 1033, giving about 207, 207, 310, 155 and
        ' 155 once each Double is converted to the integer Width.
        Dim WidthTotal As Double = lstrecords.Width - 20
        lstrecords.Columns(0).Width = 0.2 * WidthTotal
        lstrecords.Columns(1).Width = 0.2 * WidthTotal
        lstrecords.Columns(2).Width = 0.3 * WidthTotal
        lstrecords.Columns(3).Width = 0.15 * WidthTotal
        lstrecords.Columns(4).Width = 0.15 * WidthTotal


    End Sub

    '==========================================================
    '                   CREATE USER
    '==========================================================
    Private Sub btncreate_Click(ByVal sender As Object, ByVal e As EventArgs)
        frmcreateuser.Close()
        frmcreateuser.Show()
    End Sub

    Private Sub btnrefresh_Click(sender As Object, e As EventArgs)
        GetRecords()
    End Sub

    '=============================================================
    '                   GET USER RECORDS
    '=============================================================
    Public Sub GetRecords()
        Try
            '   ASSIGN THE USER CONTROL
            '   TO CAPTURE UPDATES
            usrctrlpagination.UsrCtrl = frmmain.usrctrlsystemusers

            Dim systemusersObj = New SystemUsers
            Dim Data As String = ""
            '   GET SEARCH PARAMETERS, PAGE NUM
            '   AND SEARCH BY CLIENT TYPE
            If txtsearch.Text <> "" Then
                ' Each parameter starts with "&", and search is sent only when text is present.
                Data &= "&search=" & urlencode(txtsearch.Text)
            End If
            ' The page is always sent.
            Data &= "&page=" & urlencode(usrctrlpagination.Page)
            ' With "ALL OFFICES" or no text no office_id is sent; otherwise SelectedValue must be
            ' set, as ToString is called on it.
            If cbooffices.Text <> "ALL OFFICES" And cbooffices.Text <> "" Then
                Data &= "&office_id=" & urlencode(cbooffices.SelectedValue.ToString)
            End If

            '   QUERY THE SYSTEMUSER AND LOAD
            '   THEM INTO THE LISTVIEW...
            '   CALL THE SHOWRECORDS PRIVATE SUB
            systemusersObj.ShowRecords(lstrecords, Data)
            ' Set on success and on failure alike, so an office change reloads the list even after
            ' a failed first load.
            BlnReady = True
        Catch ex As Exception
            ' Without this, a failed first load would leave the office filter dead for good.
            BlnReady = True
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    '=============================================================
    '                   EDIT USER
    '=============================================================
    Private Sub btnedit_Click(sender As Object, e As EventArgs)
        EditRecord()
    End Sub

    '  the userid is stoted in the tag property
    '  of listview. When calling the editrecord
    '  function the caller userid is passed
    Public Sub EditRecord()
        Try
            If lstrecords.SelectedItems.Count > 0 Then
                Dim SU = New SystemUsers
                ' The Tag of each row holds the user id passed on here.
                SU.EditRecord(lstrecords.SelectedItems(0).Tag)

            Else
                MsgBox("Please select a record to edit", MsgBoxStyle.Critical, "Error")
                lstrecords.Focus()
            End If


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    Private Sub lstrecords_MouseClick(sender As Object, e As MouseEventArgs) Handles lstrecords.MouseClick
        If e.Button = MouseButtons.Right Then
            RecordContextMenu.Show(Cursor.Position)
        End If
    End Sub

    Private Sub cbooffices_SelectedIndexChanged(sender As Object, e As EventArgs)

        '   AFTER SELECTING CLIENT
        '   TYPE, TAKE THE RECORDS
        '   SERVAILABLE TO THE FIRST PAGE
        '   (OFFSET 0)
        If BlnReady = True Then
            usrctrlpagination.Page = 1
            GetRecords()
        End If

    End Sub

    Private Sub mnueditrecord_Click(sender As Object, e As EventArgs) Handles mnueditrecord.Click
        EditRecord()
    End Sub

    Private Sub mnudeleterecord_Click_1(sender As Object, e As EventArgs) Handles mnudeleterecord.Click
        Try
            '   DISPLAY THE CONFIRMATION DIALOG
            '   IF THE USER SAYS YES THEN PROCEED
            '   WITH DELETION
            If MsgBox("Are you sure that you want to delete the record?", vbQuestion + vbYesNo, "Confirm") = vbYes Then
                Dim jsonrequestObj = New JSONRequest
                jsonrequestObj.ResourcePath = "system_users"
                jsonrequestObj.DeleteRecord(lstrecords.SelectedItems(0).Tag)
                GetRecords()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    '==========================================================
    '                   CREATE USER
    '==========================================================
    Private Sub btnadd_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnadd.Click
        ' A disposed default form instance is recreated on next access, so the dialog opens fresh
        ' each time.
        frmcreateuser.Dispose()
        frmcreateuser.ShowDialog()
    End Sub

    ''' <summary>
    ''' Focus on the placeholder moves to the real search box, so typing always lands there.
    ''' </summary>
    Private Sub txtsearchplaceholder_GotFocus(sender As Object, e As EventArgs) Handles txtsearchplaceholder.GotFocus
        txtsearch.Focus()
    End Sub

    Private Sub txtsearch_TextChanged(sender As Object, e As EventArgs) Handles txtsearch.TextChanged

        ' The placeholder shows only while the search box is empty.
        If txtsearch.Text <> "" Then
            txtsearchplaceholder.Visible = False
        Else
            txtsearchplaceholder.Visible = True
        End If

    End Sub

    Private Sub txtsearch_KeyDown(sender As Object, e As KeyEventArgs) Handles txtsearch.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                '   GET FIRST PAGE FROM RESULTS
                usrctrlpagination.Page = 1
                GetRecords()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        usrctrlpagination.Page = 1
        GetRecords()
    End Sub

    Private Sub cbooffices_SelectedIndexChanged_1(sender As Object, e As EventArgs) Handles cbooffices.SelectedIndexChanged
        '   AFTER SELECTING CLIENT
        '   TYPE, TAKE THE RECORDS
        '   SERVAILABLE TO THE FIRST PAGE
        '   (OFFSET 0)
        If BlnReady = True Then
            ' Only after loading has finished, a new office filter restarts at page 1.
            usrctrlpagination.Page = 1
            GetRecords()
        End If
    End Sub

    Private Sub lstrecords_DoubleClick(sender As Object, e As EventArgs) Handles lstrecords.DoubleClick
        EditRecord()
    End Sub
End Class
