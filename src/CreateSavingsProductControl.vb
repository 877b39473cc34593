' Provides a form for creating or updating a savings product. LoadDefaults fills the currency and
' ledger-account comboboxes and a checkable list of savings charges, then resets the inputs.
' btnsave_Click checks each field in a fixed order and builds a ProductData object holding two
' account mappings and the checked charges. It serializes that object to JSON and sends it to the
' "savings_products" resource. The save button's caption decides between create and update, and
' ClearFields resets it to "&SAVE". After a successful save or a cancel, the bank products control
' reloads its savings list.
Imports System.Web.Script.Serialization

Public Class CreateSavingsProductControl
    ''' <summary>
    ''' Record id passed to UpdateRecord when the button reads "&amp;UPDATE". LoadDefaults sets it
    ''' to 0, and ClearFields does not touch it.
    ''' </summary>
    Public ResourceId As Integer
    ''' <summary>
    ''' Calls ClearFields last, so the button caption and combobox placeholders always end in the
    ''' create state after loading.
    ''' </summary>
    Public Sub LoadDefaults()
        ResourceId = 0

        Dim currency As New Currencies
        currency.PopulateCombobox(cbocurrencies, "SELECT CURRENCY")
        cbocurrencies.Text = "SELECT CURRENCY"

        Dim chartofaccounts As New GlAccounts
        chartofaccounts.PopulateCombobox(cbosavingscontrol, "", "SELECT ACCOUNT")
        chartofaccounts.PopulateCombobox(cbointerestexpense, "", "SELECT ACCOUNT")

        cbointerestcompoundingperiod.Text = "SELECT PERIOD"
        cbointerestpostingperiod.Text = "SELECT PERIOD"
        cbointerestcalculationmethod.Text = "SELECT METHOD"

        ' The five column shares add up to 1.0, so the columns fill the reduced width. For
        ' example, a list 522 wide gives 500, split as 125, 75, 75, 100 and 125.
        Dim charge_list_width As Double = lstrecords.Width - 20 - 2
        With lstrecords
            .Columns(0).Width = CInt(0.25 * charge_list_width)
            .Columns(1).Width = CInt(0.15 * charge_list_width)
            .Columns(2).Width = CInt(0.15 * charge_list_width)
            .Columns(3).Width = CInt(0.2 * charge_list_width)
            .Columns(4).Width = CInt(0.25 * charge_list_width)
        End With

        ' Query fragment that limits the charge list to charges whose applies_to value is the
        ' URL-encoded "SAVINGS".
        Dim condition As String = "&applies_to=" & mdlurlencode.urlencode("SAVINGS")
        Dim product_charges As New Charges
        product_charges.PopulateLstBox(lstrecords, condition, True)
        ClearFields()
    End Sub

    Private Sub btnsave_Click(sender As Object, e As EventArgs) Handles btnsave.Click
        Try
            ' Checks run top to bottom, and only the first failure is reported. That field gets
            ' focus and nothing is sent.
            If txtproductname.Text = "" Then
                MsgBox("Please enter the correct name of the product.", MsgBoxStyle.Critical, "Validation")
                txtproductname.Focus()
            ElseIf txtdescription.Text = "" Then
                MsgBox("Please enter the correct description of the product.", MsgBoxStyle.Critical, "Validation")
                txtdescription.Focus()
            ElseIf txtdormancyperiod.Text = "" Or Not IsNumeric(txtdormancyperiod.Text) Then
                MsgBox("Please enter the correct dormancy period.", MsgBoxStyle.Critical, "Validation")
                txtdormancyperiod.Focus()
            ElseIf txtmaxamountperwithdrawal.Text = "" Or Not IsNumeric(txtmaxamountperwithdrawal.Text) Then
                MsgBox("Please enter the correct maximum amount per withdrawal.", MsgBoxStyle.Critical, "Validation")
                txtmaxamountperwithdrawal.Focus()
            ElseIf txtminoperatingbalance.Text = "" Or Not IsNumeric(txtminoperatingbalance.Text) Then
                MsgBox("Please enter the correct minimum operating balance.", MsgBoxStyle.Critical, "Validation")
                txtminoperatingbalance.Focus()
            ElseIf txtannualinterestrate.Text = "" Or Not IsNumeric(txtannualinterestrate.Text) Then
                MsgBox("Please enter the correct annual interest rate.", MsgBoxStyle.Critical, "Validation")
                txtannualinterestrate.Focus()
            ElseIf cbocurrencies.Text = "" Or cbocurrencies.Text = "SELECT CURRENCY" Then
                MsgBox("Please select the correct currency.", MsgBoxStyle.Critical, "Validation")
                cbocurrencies.Focus()
            ElseIf txtmininterestearningbalance.Text = "" Or Not IsNumeric(txtmininterestearningbalance.Text) Then
                MsgBox("Please enter the correct minimum interest earning balance.", MsgBoxStyle.Critical, "Validation")
                txtmininterestearningbalance.Focus()
            ElseIf cbointerestcompoundingperiod.Text = "" Or cbointerestcompoundingperiod.Text = "SELECT PERIOD" Then
                MsgBox("Please select the correct interest compounding period.", MsgBoxStyle.Critical, "Validation")
                cbointerestcompoundingperiod.Focus()
            ElseIf cbointerestpostingperiod.Text = "" Or cbointerestpostingperiod.Text = "SELECT PERIOD" Then
                MsgBox("Please select the correct interest posting period.", MsgBoxStyle.Critical, "Validation")
                cbointerestpostingperiod.Focus()
            ElseIf cbointerestcalculationmethod.Text = "" Or cbointerestcalculationmethod.Text = "SELECT METHOD" Then
                MsgBox("Please select the correct interest calculation method.", MsgBoxStyle.Critical, "Validation")
                cbointerestcalculationmethod.Focus()
            ElseIf cbosavingscontrol.Text = "" Or cbosavingscontrol.Text = "SELECT ACCOUNT" Then
                MsgBox("Please select savings control general ledger account.", MsgBoxStyle.Critical, "Validation")
                cbosavingscontrol.Focus()
            ElseIf cbointerestexpense.Text = "" Or cbointerestexpense.Text = "SELECT ACCOUNT" Then
                MsgBox("Please select interest expense general ledger account.", MsgBoxStyle.Critical, "Validation")
                cbointerestexpense.Focus()
            Else
                ' After a success the button stays disabled until ClearFields re-enables it. The
                ' Catch block re-enables it when any step throws.
                btnsave.Enabled = False
                Dim product_data As New ProductData
                product_data.product_name = txtproductname.Text
                product_data.product_description = txtdescription.Text
                product_data.dormancy_period = CType(txtdormancyperiod.Text, Integer)
                product_data.max_amount_per_withdrawal = CType(txtmaxamountperwithdrawal.Text, Double)
                product_data.min_operating_balance = CType(txtminoperatingbalance.Text, Double)
                product_data.annual_interest_rate = CType(txtannualinterestrate.Text, Double)
                product_data.min_interest_earning_balance = CType(txtmininterestearningbalance.Text, Double)
                product_data.interest_compounding_period = cbointerestcompoundingperiod.Text
                product_data.interest_posting_period = cbointerestpostingperiod.Text
                product_data.interest_calculation_method = cbointerestcalculationmethod.Text
                ' The id comes from SelectedValue, not from the text checked above. If
                ' SelectedValue is Nothing, ToString throws and the Catch block shows the message.
                product_data.currency_id = CType(cbocurrencies.SelectedValue.ToString, Integer)

                ' Each mapping pairs a fixed name with the ledger account id chosen in its
                ' combobox.
                Dim mapping_one As New AccountMappings
                mapping_one.mapping_name = "SAVINGS CONTROL"
                mapping_one.gl_account_id = CType(cbosavingscontrol.SelectedValue.ToString, Integer)
                product_data.accounting_mappings.Add(mapping_one)

                Dim mapping_two As New AccountMappings
                mapping_two.mapping_name = "INTEREST EXPENSE"
                mapping_two.gl_account_id = CType(cbointerestexpense.SelectedValue.ToString, Integer)
                product_data.accounting_mappings.Add(mapping_two)

                ' Whatever object a checked item holds in Tag is added to the charges list as it
                ' is. Unchecked charges are left out.
                For Each itm As ListViewItem In lstrecords.Items
                    If itm.Checked Then
                        product_data.charges.Add(itm.Tag)
                    End If
                Next

                Dim jsonserializer As New JavaScriptSerializer
                ' JavaScriptSerializer writes public properties by name, so ProductData's property
                ' names become the JSON keys.
                Dim json As String = jsonserializer.Serialize(product_data)

                Dim json_request As New JSONRequest
                json_request.ResourcePath = "savings_products"
                ' The caption picks the request type: "&SAVE" creates a record and "&UPDATE"
                ' updates ResourceId. Any other caption sends nothing.
                If btnsave.Text = "&SAVE" Then
                    json_request.CreateRecord(json)
                    ClearFields()
                    ' product_id is read from JsonObj after CreateRecord returns. The fields are
                    ' cleared before the message shows.
                    MsgBox("The product # " & json_request.JsonObj("product_id") & " was created succesfully", MsgBoxStyle.Information, "Success")

                    ' Sets ProductType before LoadSavingsProducts so the products control reloads
                    ' the savings list.
                    With frmmain.usrctrlbankproducts
                        .ProductType = "SAVINGS"
                        .LoadSavingsProducts()
                    End With
                ElseIf btnsave.Text = "&UPDATE" Then
                    json_request.UpdateRecord(ResourceId, json)
                    MsgBox("The product # " & json_request.JsonObj("product_id") & " was updated succesfully.", MsgBoxStyle.Information, "Success")
                    ClearFields()

                    With frmmain.usrctrlbankproducts
                        .ProductType = "SAVINGS"
                        .LoadSavingsProducts()
                    End With
                End If
            End If
        Catch ex As Exception
            btnsave.Enabled = True
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub
    ''' <summary>
    ''' Puts the form back in create mode with empty text boxes and placeholder selections. It
    ''' leaves ResourceId, the charge check marks and the interest comboboxes' Enabled state
    ''' unchanged.
    ''' </summary>
    Public Sub ClearFields()
        btnsave.Text = "&SAVE"
        btnsave.Enabled = True
        txtproductname.Text = ""
        txtdescription.Text = ""
        txtmaxamountperwithdrawal.Text = ""
        txtminoperatingbalance.Text = ""
        txtdormancyperiod.Text = ""
        txtannualinterestrate.Text = ""
        cbointerestcompoundingperiod.Text = "SELECT PERIOD"
        cbointerestpostingperiod.Text = "SELECT PERIOD"
        cbointerestcalculationmethod.Text = "SELECT METHOD"
        txtmininterestearningbalance.Text = ""
        cbocurrencies.Text = "SELECT CURRENCY"
        cbosavingscontrol.Text = "SELECT ACCOUNT"
        cbointerestexpense.Text = "SELECT ACCOUNT"
    End Sub

    ''' <summary>
    ''' Throws away any input and returns the products control to its savings list without sending
    ''' anything.
    ''' </summary>
    Private Sub btncancel_Click(sender As Object, e As EventArgs) Handles btncancel.Click
        ClearFields()
        With frmmain.usrctrlbankproducts
            .ProductType = "SAVINGS"
            .LoadSavingsProducts()
        End With
    End Sub

    ''' <summary>
    ''' Non-numeric text changes nothing here. "0" or "-1" sets the three interest comboboxes to
    ''' "NONE" and disables them, while "5" restores the placeholders and enables them. Each change
    ''' to a positive value resets those selections, so typing "1" then "2" clears anything picked
    ''' after the first key.
    ''' </summary>
    Private Sub txtannualinterestrate_TextChanged(sender As Object, e As EventArgs) Handles txtannualinterestrate.TextChanged
        If IsNumeric(txtannualinterestrate.Text) Then
            Dim rate As Double = CType(txtannualinterestrate.Text, Double)
            If rate <= 0 Then
                cbointerestcompoundingperiod.Text = "NONE"
                cbointerestpostingperiod.Text = "NONE"
                cbointerestcalculationmethod.Text = "NONE"

                cbointerestcompoundingperiod.Enabled = False
                cbointerestpostingperiod.Enabled = False
                cbointerestcalculationmethod.Enabled = False
            Else
                cbointerestcompoundingperiod.Text = "SELECT PERIOD"
                cbointerestpostingperiod.Text = "SELECT PERIOD"
                cbointerestcalculationmethod.Text = "SELECT METHOD"

                cbointerestcompoundingperiod.Enabled = True
                cbointerestpostingperiod.Enabled = True
                cbointerestcalculationmethod.Enabled = True
            End If
        End If

    End Sub
    ''' <summary>
    ''' Request body for the savings_products resource. Both ArrayLists start out created, so Add
    ''' works straight away, and they serialize as JSON arrays.
    ''' </summary>
    Private Class ProductData
        Public Property product_name As String
        Public Property product_description As String
        Public Property dormancy_period As Integer
        Public Property max_amount_per_withdrawal As Double
        Public Property min_operating_balance As Double
        Public Property annual_interest_rate As Double
        Public Property min_interest_earning_balance As Double
        Public Property interest_compounding_period As String
        Public Property interest_calculation_method As String
        Public Property interest_posting_period As String
        Public Property currency_id As Integer
        Public Property accounting_mappings As New ArrayList
        Public Property charges As New ArrayList
    End Class
    ''' <summary>
    ''' Pairs a mapping name with a general ledger account id, and serializes as one element of
    ''' accounting_mappings.
    ''' </summary>
    Private Class AccountMappings
        Public Property mapping_name As String
        Public Property gl_account_id As Integer
    End Class

End Class
