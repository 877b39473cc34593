' Windows form that collects a new or edited GL account, checks each field, packs the values into
' a JSON object and sends it to the "gl_accounts" resource through JSONRequest. On load the type
' and parent combos are filled and the other combos get placeholder texts. Choosing an account
' type refills the parent combo with that type's header accounts. The save button's caption
' decides whether the request creates a record or updates the one given by ResourceId.
Imports System.Web.Script.Serialization

Public Class frmcreateglaccount

    'Create a data structure of the JSON request.
    Private Class AccountData
        ''' <summary>
        ''' JavaScriptSerializer uses these property names as the JSON keys, so renaming a property
        ''' changes the request body.
        ''' </summary>
        Property gl_account_name As String
        Property gl_account_type_id As Integer
        Property parent_account_id As Integer
        Property usage_type As String
        Property allow_manual_entry As String
        Property sort_order As Integer
        Property is_active As String
    End Class

    'Load events
    Private Sub frmcreateglaccount_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Try

            'Populate the account type combo box
            Dim GlAccountTypes As New GlAccountTypes
            ' The "SELECT TYPE" text passed here is the same text the save handler rejects as no
            ' selection.
            GlAccountTypes.PopulateCombobox(cboaccounttype, "SELECT TYPE")

            'Set the parent account value
            cboparentaccount.SelectedValue = "SELECT ACCOUNT"

            'Populate the combobox
            Dim GlAccounts As New GlAccounts
            ' This passes an empty filter, while the type-change handler passes a query string
            ' that narrows the list.
            GlAccounts.PopulateCombobox(cboparentaccount, "", "NONE")

            'Reset combos default values
            cbousagetype.Text = "SELECT TYPE"
            ' These texts match the placeholders the save checks treat as unselected.
            cboallowmanualentry.Text = "SELECT"
            cboactive.Text = "SELECT"

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try

    End Sub

    'Cancel button click
    Private Sub btncancel_Click(sender As Object, e As EventArgs) Handles btncancel.Click
        Me.Close()
    End Sub

    'Close button click
    Private Sub bntclose_Click(sender As Object, e As EventArgs) Handles bntclose.Click
        Me.Close()
    End Sub

    Private Sub btnsave_Click(sender As Object, e As EventArgs) Handles btnsave.Click

        Try

            'User input validations
            If (txtaccountname.Text = "") Then
                ' The ElseIf chain stops at the first failing field, so each click shows one
                ' message and focuses that control.
                MsgBox("Please enter the account name.", MsgBoxStyle.Critical, "Validation")
                txtaccountname.Focus()

            ElseIf (cboaccounttype.Text = "" Or cboaccounttype.Text = "SELECT TYPE") Then
                MsgBox("Please select the account type.", MsgBoxStyle.Critical, "Validation")
                cboaccounttype.Focus()

            ElseIf (cboparentaccount.Text = "" Or cboparentaccount.Text = "SELECT ACCOUNT") Then
                MsgBox("Please select the parent account.", MsgBoxStyle.Critical, "Validation")
                cboparentaccount.Focus()

            ElseIf (cbousagetype.Text = "" Or cbousagetype.Text = "SELECT TYPE") Then
                MsgBox("Please select the usage type.", MsgBoxStyle.Critical, "Validation")
                cbousagetype.Focus()

            ElseIf (cboallowmanualentry.Text = "" Or cboallowmanualentry.Text = "SELECT") Then
                MsgBox("Please select whether manual entry is allowed.", MsgBoxStyle.Critical, "Validation")
                cboallowmanualentry.Focus()

            ElseIf (txtsortorder.Text = "" Or Not IsNumeric(txtsortorder.Text)) Then
                MsgBox("Please enter the sort order.", MsgBoxStyle.Critical, "Validation")
                txtsortorder.Focus()

            ElseIf (cboactive.Text = "" Or cboactive.Text = "SELECT") Then
                MsgBox("Please select the status of the account", MsgBoxStyle.Critical, "Validation")
                cboactive.Focus()

            Else

                'Disable save button
                btnsave.Enabled = False

                'Create a data object
                Dim accountdata As New AccountData

                'Store data in the object
                accountdata.gl_account_name = txtaccountname.Text
                ' SelectedValue comes from the bound combo items. A value that CInt cannot convert
                ' throws into the Catch block, which turns the save button back on.
                accountdata.gl_account_type_id = CInt(cboaccounttype.SelectedValue)
                accountdata.parent_account_id = CInt(cboparentaccount.SelectedValue)
                accountdata.usage_type = cbousagetype.Text

                ' Any text other than "YES", including "NO", is stored as "N". The active flag
                ' below follows the same rule.
                If cboallowmanualentry.Text = "YES" Then
                    accountdata.allow_manual_entry = "Y"
                Else
                    accountdata.allow_manual_entry = "N"
                End If

                accountdata.sort_order = CInt(txtsortorder.Text)

                If cboactive.Text = "YES" Then
                    accountdata.is_active = "Y"
                Else
                    accountdata.is_active = "N"
                End If

                'Serialize the data object to JSON
                Dim js As New JavaScriptSerializer
                Dim jsonData As String = js.Serialize(accountdata)

                Dim RequestHeader As New JSONRequest
                RequestHeader.ResourcePath = "gl_accounts"

                ' The caption is compared with its "&" access-key marker included. A caption other
                ' than these two sends no request.
                If btnsave.Text = "&SAVE" Then

                    ' Create a record.
                    RequestHeader.CreateRecord(jsonData)
                    ' The button is turned back on as soon as CreateRecord returns, before the
                    ' success message is read from JsonObj.
                    btnsave.Enabled = True

                    'User alert
                    MsgBox("The account # " & RequestHeader.JsonObj("gl_account_id") & " was created succesfully", MsgBoxStyle.Information, "Success")

                    'Close the window
                    Me.Close()


                ElseIf btnsave.Text = "&UPDATE" Then

                    ' Update a record.
                    RequestHeader.UpdateRecord(ResourceId, jsonData)

                    'User alert
                    MsgBox("The account # " & RequestHeader.JsonObj("gl_account_id") & " was updated succesfully.", MsgBoxStyle.Information, "Success")

                    'Close the window
                    Me.Close()

                End If

            End If

        Catch ex As Exception
            ' Turning the button back on lets the user correct the input and retry after a failed
            ' conversion or request.
            btnsave.Enabled = True
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try


    End Sub

    ''' <summary>
    ''' For a selected type id of 3, the filter becomes
    ''' "gl_account_type_id=3&amp;usage_type=HEADER". This limits parent choices to header accounts
    ''' of that type, and UsageType is set to the same value.
    ''' </summary>
    Private Sub cboaccounttype_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboaccounttype.SelectedIndexChanged

        'Url
        Dim Url As String = "gl_account_type_id=" & cboaccounttype.SelectedValue

        'Url 
        Url += "&usage_type=HEADER"

        'Populate the combobox
        Dim GlAccounts As New GlAccounts

        'Set usage type
        GlAccounts.UsageType = "HEADER"

        'Populate the combobox
        GlAccounts.PopulateCombobox(cboparentaccount, Url, "NONE")

    End Sub


End Class
