' Collects a loan product's settings from the form, checks them in a fixed order, packs them into
' a nested object and sends it as JSON to the "loans_products" resource. The save button's caption
' decides whether the record is created or updated. LoadDefaults has to run before saving, because
' saving reads the combo boxes' SelectedValue and the Tag of each checked charge row that it fills
' in. After a successful save, ClearFields puts the form back into create mode and the bank
' products control reloads its loan list.
Imports System.Web.Script.Serialization

Public Class usrctrlcreateloanproduct

    ''' <summary>
    ''' Passed to UpdateRecord only when the button caption is "&amp;UPDATE". It is read and never
    ''' set in this class, and create mode ignores it.
    ''' </summary>
    Public ResourceId As Integer

    ''' <summary>
    ''' JavaScriptSerializer uses these property names unchanged as JSON keys, so renaming one
    ''' changes the payload sent to the resource. The numeric types force the form's text values to
    ''' be converted on assignment.
    ''' </summary>
    Private Class ProductData

        Public Property product_name As String
        Public Property product_description As String
        Public Property interest_type As String
        Public Property repayment_frequency As String
        Public Property grace_period As Integer
        Public Property currency_id As Integer
        Public Property can_waive_interest As String
        Public Property default_principal As Double
        Public Property min_principal As Double
        Public Property max_principal As Double
        Public Property default_annual_interest_rate As Double
        Public Property min_annual_interest_rate As Double
        Public Property max_annual_interest_rate As Double
        Public Property default_repayments As Integer
        Public Property min_repayments As Integer
        Public Property max_repayments As Integer
        ''' <summary>
        ''' Both lists serialize as JSON arrays. accounting_mappings gets AccountMappings objects,
        ''' and charges gets the Tag objects of checked charge rows exactly as they are.
        ''' </summary>
        Public Property accounting_mappings As New ArrayList()
        Public Property charges As New ArrayList()
    End Class

    ''' <summary>
    ''' Save always adds exactly two of these, named "LOAN PORTFOLIO" and "INTEREST INCOME", each
    ''' carrying the chosen GL account id.
    ''' </summary>
    Private Class AccountMappings
        Public Property mapping_name As String
        Public Property gl_account_id As Integer
    End Class

    Public Sub LoadDefaults()
        Dim lclsCurrencies As New Currencies
        ' The placeholder strings passed here and set below are the same texts btnsave_Click
        ' treats as "nothing selected", so the two places must stay in step.
        lclsCurrencies.PopulateCombobox(cbocurrencies, "SELECT CURRENCY")
        Dim lclsGlAccounts As New GlAccounts
        lclsGlAccounts.PopulateCombobox(cboloanportfolioglaccount, "", "SELECT ACCOUNT")
        lclsGlAccounts.PopulateCombobox(cbointerestincomeglaccount, "", "SELECT ACCOUNT")
        cborepaymentfrequency.Text = "SELECT FREQUENCY"

        Dim lstrecords_width As Double
        ' Subtracts 22 pixels of slack from the list width. The fractions below add up to 1.0, so
        ' with a width of 522 the usable 500 splits into columns of 125, 75, 75, 100 and 125.
        lstrecords_width = lstrecords.Width - 20 - 2
        Dim apply_to As String
        Dim lclsCharge As Charges
        With lstrecords
            .Columns(0).Width = 0.25 * lstrecords_width
            .Columns(1).Width = 0.15 * lstrecords_width
            .Columns(2).Width = 0.15 * lstrecords_width
            .Columns(3).Width = 0.2 * lstrecords_width
            .Columns(4).Width = 0.25 * lstrecords_width
        End With
        ' Builds an extra query parameter, "&applies_to=" followed by the URL-encoded word LOANS,
        ' which goes to the charge lookup that fills the list.
        apply_to = "&applies_to=" & urlencode("LOANS")
        lclsCharge = New Charges
        lclsCharge.PopulateLstBox(lstrecords, apply_to, True)
    End Sub
    ''' <summary>
    ''' Checks each field in turn and stops at the first failure, showing a message and focusing
    ''' that control. Only when every check passes is the record built and sent.
    ''' </summary>
    Private Sub btnsave_Click(sender As Object, e As EventArgs) Handles btnsave.Click
        Try
            If txtproductname.Text = "" Then
                MsgBox("Please enter the correct name of the product.", MsgBoxStyle.Critical, "Validation")
                txtproductname.Focus()
            ElseIf txtdescription.Text = "" Then
                MsgBox("Please enter the correct description.", MsgBoxStyle.Critical, "Validation")
                txtdescription.Focus()
            ElseIf cbointeresttype.Text = "" Or cbointeresttype.Text = "SELECT INTEREST TYPE" Then
                MsgBox("Please select the correct interest type.", MsgBoxStyle.Critical, "Validation")
                cbointeresttype.Focus()
            ElseIf cborepaymentfrequency.Text = "" Or cborepaymentfrequency.Text = "SELECT FREQUENCY" Then
                MsgBox("Please select the correct repayment frequency.", MsgBoxStyle.Critical, "Validation")
                cborepaymentfrequency.Focus()
            ElseIf txtgraceperiod.Text = "" Or IsNumeric(txtgraceperiod.Text) = False Then
                MsgBox("Please enter the correct grace period.", MsgBoxStyle.Critical, "Validation")
                txtgraceperiod.Focus()
            ElseIf cbocurrencies.Text = "" Or cbocurrencies.Text = "SELECT CURRENCY" Then
                MsgBox("Please select the correct currency.", MsgBoxStyle.Critical, "Validation")
                cbocurrencies.Focus()
            ElseIf cboloanportfolioglaccount.Text = "" Or cboloanportfolioglaccount.Text = "SELECT ACCOUNT" Then
                MsgBox("Please select the correct general ledger account for loan portfolio.", MsgBoxStyle.Critical, "Validation")
                cboloanportfolioglaccount.Focus()
            ElseIf cbointerestincomeglaccount.Text = "" Or cbointerestincomeglaccount.Text = "SELECT ACCOUNT" Then
                MsgBox("Please select the correct general ledger account for interest.", MsgBoxStyle.Critical, "Validation")
                cbointerestincomeglaccount.Focus()
            ElseIf txtdefaultprincipal.Text = "" Or IsNumeric(txtdefaultprincipal.Text) = False Then
                MsgBox("Please enter the correct default principal.", MsgBoxStyle.Critical, "Validation")
                txtdefaultprincipal.Focus()
            ElseIf txtminprincipal.Text = "" Or IsNumeric(txtminprincipal.Text) = False Then
                MsgBox("Please enter the correct minimum principal.", MsgBoxStyle.Critical, "Validation")
                txtminprincipal.Focus()
            ElseIf txtmaxprincipal.Text = "" Or IsNumeric(txtmaxprincipal.Text) = False Then
                MsgBox("Please enter the correct maximum principal.", MsgBoxStyle.Critical, "Validation")
                txtmaxprincipal.Focus()
            ElseIf txtdefaultinterestrate.Text = "" Or IsNumeric(txtdefaultinterestrate.Text) = False Then
                MsgBox("Please enter the correct default interest rate.", MsgBoxStyle.Critical, "Validation")
                txtdefaultinterestrate.Focus()
            ElseIf txtmininterestrate.Text = "" Or IsNumeric(txtmininterestrate.Text) = False Then
                MsgBox("Please enter the correct minimum interest rate.", MsgBoxStyle.Critical, "Validation")
                txtmininterestrate.Focus()
            ElseIf txtmaxinterestrate.Text = "" Or IsNumeric(txtmaxinterestrate.Text) = False Then
                MsgBox("Please enter the correct maximum interest rate.", MsgBoxStyle.Critical, "Validation")
                txtmaxinterestrate.Focus()
            ElseIf txtdefaultrepayments.Text = "" Or IsNumeric(txtdefaultrepayments.Text) = False Then
                MsgBox("Please enter the correct default repayments.", MsgBoxStyle.Critical, "Validation")
                txtdefaultrepayments.Focus()
            ElseIf txtminrepayments.Text = "" Or IsNumeric(txtminrepayments.Text) = False Then
                MsgBox("Please enter the correct min repayments.", MsgBoxStyle.Critical, "Validation")
                txtminrepayments.Focus()
            ElseIf txtmaxrepayments.Text = "" Or IsNumeric(txtmaxrepayments.Text) = False Then
                MsgBox("Please enter the correct maximum repayments.", MsgBoxStyle.Critical, "Validation")
                txtmaxrepayments.Focus()
            Else
                ' Disabled while the request runs. Success re-enables it through ClearFields, and
                ' the Catch block re-enables it on any exception.
                btnsave.Enabled = False
                Dim data As New ProductData
                data.product_name = txtproductname.Text
                data.product_description = txtdescription.Text
                data.interest_type = cbointeresttype.Text
                data.repayment_frequency = cborepaymentfrequency.Text
                data.grace_period = txtgraceperiod.Text
                ' If no item is selected, SelectedValue is Nothing and ToString throws, which the
                ' Catch block reports as an error message.
                data.currency_id = cbocurrencies.SelectedValue.ToString
                ' The checkbox state is sent as the letter "Y" or "N" rather than a boolean.
                If chkwaiveinterestonearlyrepayment.Checked = True Then
                    data.can_waive_interest = "Y"
                Else
                    data.can_waive_interest = "N"
                End If
                data.default_principal = txtdefaultprincipal.Text
                data.min_principal = txtminprincipal.Text
                data.max_principal = txtmaxprincipal.Text
                data.default_annual_interest_rate = txtdefaultinterestrate.Text
                data.min_annual_interest_rate = txtmininterestrate.Text
                data.max_annual_interest_rate = txtmaxinterestrate.Text
                data.default_repayments = txtdefaultrepayments.Text
                data.min_repayments = txtminrepayments.Text
                data.max_repayments = txtmaxrepayments.Text
                Dim acctmapping As New AccountMappings
                acctmapping.mapping_name = "LOAN PORTFOLIO"
                acctmapping.gl_account_id = cboloanportfolioglaccount.SelectedValue.ToString
                data.accounting_mappings.Add(acctmapping)
                acctmapping = New AccountMappings
                acctmapping.mapping_name = "INTEREST INCOME"
                acctmapping.gl_account_id = cbointerestincomeglaccount.SelectedValue.ToString
                data.accounting_mappings.Add(acctmapping)
                ' Only checked rows become charges. An unchecked list sends an empty charges
                ' array.
                For Each itm As ListViewItem In lstrecords.Items
                    If itm.Checked Then
                        data.charges.Add(itm.Tag)
                    End If
                Next
                Dim jsonSerialiser = New JavaScriptSerializer()
                Dim jsonString = jsonSerialiser.Serialize(data)
                Dim lclsjsonrequest As New JSONRequest
                lclsjsonrequest.ResourcePath = "loans_products"
                ' The mode comes from the caption, including the "&" mnemonic. A caption matching
                ' neither branch sends nothing, yet the form is still cleared and the products
                ' view still reloaded below.
                If btnsave.Text = "&SAVE" Then
                    lclsjsonrequest.CreateRecord(jsonString)
                    btnsave.Enabled = True
                    ' product_id is read from the response that the request object holds after
                    ' CreateRecord.
                    MsgBox("The product # " & lclsjsonrequest.JsonObj("product_id") & " was created succesfully", MsgBoxStyle.Information, "Success")
                ElseIf btnsave.Text = "&UPDATE" Then
                    lclsjsonrequest.UpdateRecord(ResourceId, jsonString)
                    MsgBox("The product # " & lclsjsonrequest.JsonObj("product_id") & " was updated succesfully.", MsgBoxStyle.Information, "Success")
                End If
                ' Resets the caption to "&SAVE", so the next save creates a new product even after
                ' an update.
                ClearFields()
                ' Shows the loans list on the shared bank products control and places the
                ' highlight label under the loans label, inset by 3 pixels on the left.
                With frmmain.usrctrlbankproducts
                    .BringToFront()
                    .ProductType = "LOANS"
                    .LoadLoansProducts()
                    .lblhighlight.Left = .lblloansproducts.Left + 3
                    .lblhighlight.Width = .lblloansproducts.Width - 3
                End With
            End If
        Catch ex As Exception
            ' Any failure, whether from conversion, a missing selection or the request itself,
            ' lands here. The typed values are kept so the user can correct them and retry.
            btnsave.Enabled = True
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try

    End Sub

    ''' <summary>
    ''' Restores the placeholder texts the save checks look for. The checked state of the charge
    ''' rows in lstrecords is left unchanged.
    ''' </summary>
    Public Sub ClearFields()
        txtproductname.Text = ""
        txtdescription.Text = ""
        txtgraceperiod.Text = ""
        cbocurrencies.Text = "SELECT CURRENCY"
        cborepaymentfrequency.Text = "SELECT FREQUENCY"
        cbointeresttype.Text = "SELECT INTEREST TYPE"
        cbocurrencies.Text = "SELECT CURRENCY"
        cbointerestincomeglaccount.Text = "SELECT ACCOUNT"
        cboloanportfolioglaccount.Text = "SELECT ACCOUNT"
        txtdefaultprincipal.Text = ""
        txtminprincipal.Text = ""
        txtmaxprincipal.Text = ""
        txtdefaultinterestrate.Text = ""
        txtmininterestrate.Text = ""
        txtmaxinterestrate.Text = ""
        txtdefaultrepayments.Text = ""
        txtminrepayments.Text = ""
        txtmaxrepayments.Text = ""
        chkwaiveinterestonearlyrepayment.Checked = False
        ' Switching the caption back to "&SAVE" is what returns the control to create mode.
        btnsave.Text = "&SAVE"
        btnsave.Enabled = True
    End Sub

    ''' <summary>
    ''' Discards the input and reloads the loan product list. Unlike a save, it neither brings that
    ''' control to the front nor moves the highlight label.
    ''' </summary>
    Private Sub btncancel_Click(sender As Object, e As EventArgs) Handles btncancel.Click
        ClearFields()
        With frmmain.usrctrlbankproducts
            .ProductType = "LOANS"
            .LoadLoansProducts()
        End With
    End Sub
End Class
