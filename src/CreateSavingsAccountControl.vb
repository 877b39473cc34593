' Lets a user open a savings account for the client in ClientId, which the caller sets before
' saving. LoadDefaults fills the product list and lays out the charges grid. Picking a product
' fetches its terms and charges into display fields. Saving validates the date, product and
' interest-payout choices, posts a ProductData as JSON to the "savings_accounts" resource, and
' then returns to the client's account list. A blank custom date format marks "no date chosen" and
' links ClearFields, the date handler and the save check.
Imports System.Web.Script.Serialization

Public Class CreateSavingsAccountControl
    Public ClientId As Integer
    Public Sub LoadDefaults()
        Dim savingsproductsdatasource As New SavingsProducts
        savingsproductsdatasource.PopulateCombobox(cboproducts, "SELECT PRODUCT")


        ClearFields()
        'lstcharges
        With lstcharges
            .Columns.Clear()
            ' The columns share the list width less 20, and the fractions sum to 1.0. For example,
            ' width 820 gives total 800 and columns of 120, 200, 96, 120 and 264.
            Dim total As Double = lstcharges.Width - 20
            .Columns.Add("CHARGE TYPE")
            .Columns.Item(0).Width = 0.15 * total
            .Columns.Add("CHARGE NAME")
            .Columns.Item(1).Width = 0.25 * total
            .Columns.Add("FREQUENCY")
            .Columns.Item(2).Width = 0.12 * total
            .Columns.Add("CHARGE TIME")
            .Columns.Item(3).Width = 0.15 * total
            .Columns.Add("AMOUNT/RATE")
            .Columns.Item(4).Width = 0.33 * total
        End With

    End Sub
    Public Sub ClearFields()
        ' Setting Value can raise ValueChanged, which applies the visible format. The blank format
        ' must therefore be set after this line, or the picker would show a date that counts as
        ' chosen.
        txtdate.Value = Now
        txtdate.CustomFormat = " "
        txtdate.Format = DateTimePickerFormat.Custom
        cboproducts.Text = "SELECT PRODUCT"
        cboautopayinterest.Text = "NOT SELECTED"
        txtmaxamountperwithdrawal.Text = ""
        txtminoperatingbalance.Text = ""
        txtdormancyperiod.Text = ""
        lblproductdescription.Text = ""
        txtannualinterestrate.Text = ""
        txtinterestcompoundingperiod.Text = ""
        txtmininterestearmingbalance.Text = ""
        txtinterestpostingperiod.Text = ""
        txtinterestcalculationmethod.Text = ""
        txtdormancyperiod.Text = ""
        txtcurrency.Text = ""
        lstcharges.Items.Clear()
    End Sub

    Private Sub btnsave_Click(sender As Object, e As EventArgs) Handles btnsave.Click

        Try
            ' The single-space format is the "not chosen" marker set by ClearFields. Only
            ' txtdate_ValueChanged replaces it.
            If txtdate.CustomFormat = " " Then
                MsgBox("Please select a date.", vbCritical, "Validation")
                txtdate.Focus()
            ElseIf cboproducts.Text = "" Or cboproducts.Text = "SELECT PRODUCT" Then
                MsgBox("Please select a product.", vbCritical, "Validation")
                cboproducts.Focus()
            ElseIf cboautopayinterest.Text = "" Or cboautopayinterest.Text = "NOT SELECTED" Then
                MsgBox("Please select whether the account interest will be automatically paid of or not.", vbCritical, "Validation")
                cboautopayinterest.Focus()
            Else
                ' The button stays disabled while the request runs. It is re-enabled both after
                ' success and in the Catch block, so a failure never leaves it locked.
                btnsave.Enabled = False

                Dim savingsdata As New ProductData
                savingsdata.created_on = Format(txtdate.Value, "yyyy-MM-dd")
                savingsdata.product_id = cboproducts.SelectedValue.ToString
                savingsdata.client_id = ClientId
                ' Only the exact text "PAYOUT PLAN" maps to "Y". Every other non-placeholder
                ' choice sends "N".
                If cboautopayinterest.Text = "PAYOUT PLAN" Then savingsdata.auto_pay_off_interest = "Y" Else savingsdata.auto_pay_off_interest = "N"


                Dim js As New JavaScriptSerializer()
                Dim jsonstring As String = js.Serialize(savingsdata)

                Dim dataclass As New JSONRequest
                dataclass.ResourcePath = "savings_accounts"
                dataclass.CreateRecord(jsonstring)

                btnsave.Enabled = True
                ' The new account number is read from the "account_id" entry of the request's
                ' JsonObj after CreateRecord returns.
                MsgBox("The account # " & dataclass.JsonObj("account_id") & " was created succesfully", vbInformation, "Success")
                ClearFields()
                ' The client account view is reloaded for the same client before ClientId is
                ' reset, so the list includes the new account.
                With frmmain.usrctrlclientaccount
                    .ResourceId = ClientId
                    .LoadAccounts()
                    .BringToFront()
                End With
                ' Nothing on an Integer resets ClientId to 0.
                ClientId = Nothing
            End If

        Catch ex As Exception
            btnsave.Enabled = True
            MsgBox(ex.Message, vbCritical, "Error")
        End Try

    End Sub

    ''' <summary>
    ''' Cancel returns to the same client's account list without saving and leaves ClientId
    ''' unchanged.
    ''' </summary>
    Private Sub btncancel_Click(sender As Object, e As EventArgs) Handles btncancel.Click
        ClearFields()
        With frmmain.usrctrlclientaccount
            .ResourceId = ClientId
            .LoadAccounts()
            .BringToFront()
        End With
    End Sub

    Private Sub txtdate_ValueChanged(sender As Object, e As EventArgs) Handles txtdate.ValueChanged, txtdate.CloseUp
        ' Any value change, or closing the calendar, counts as choosing a date and clears the
        ' blank-format flag.
        txtdate.CustomFormat = "dd/MMM/yyyy"
    End Sub

    Private Sub cboproducts_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboproducts.SelectedIndexChanged

        ' The placeholder entry has no product behind it, so the lookup is skipped for it.
        If cboproducts.Text <> "SELECT PRODUCT" Then
            Dim savingsproduct As New SavingsProducts
            savingsproduct.GetProduct(CDbl(cboproducts.SelectedValue.ToString))
            With savingsproduct.Product
                ' Amounts are rounded to two places and shown with a thousands separator after the
                ' currency code. For example, 1234.567 becomes "<code> 1,234.57".
                txtmaxamountperwithdrawal.Text = .Item("currency_code") & " " & Format(Math.Round(CDbl(.Item("max_amount_per_withdrawal")), 2), "#,##0.00")
                txtminoperatingbalance.Text = .Item("currency_code") & " " & Format(Math.Round(CDbl(.Item("min_operating_balance")), 2), "#,##0.00")
                txtdormancyperiod.Text = .Item("currency_code") & " " & Format(Math.Round(CDbl(.Item("max_amount_per_withdrawal")), 2), "#,##0.00")
                lblproductdescription.Text = .Item("product_description")
                txtannualinterestrate.Text = .Item("annual_interest_rate") & "%"
                txtinterestcompoundingperiod.Text = .Item("interest_compounding_period")
                txtmininterestearmingbalance.Text = .Item("currency_code") & " " & Format(Math.Round(CDbl(.Item("min_interest_earning_balance")), 2), "#,##0.00")
                txtinterestpostingperiod.Text = .Item("interest_posting_period")
                txtinterestcalculationmethod.Text = .Item("interest_calculation_method")
                txtdormancyperiod.Text = .Item("dormancy_period") & " DAYS"
                txtcurrency.Text = .Item("currency_code")

                Dim chargesource As New AccountCharges
                chargesource.ResourcePath = "charges"
                chargesource.AppliesTo = "SAVINGS"
                ' Only charges whose AppliesTo is "SAVINGS" under the "charges" resource are used.
                ' They are taken from the product's "charges" entry and fill the grid laid out in
                ' LoadDefaults.
                chargesource.PopulateLstBox(lstcharges, .Item("charges"))

            End With
        End If


    End Sub

    ''' <summary>
    ''' JavaScriptSerializer uses these property names as the JSON keys, so renaming a property
    ''' changes the payload sent to "savings_accounts".
    ''' </summary>
    Private Class ProductData
        Public Property product_id As Integer
        Public Property client_id As Integer
        Public Property created_on As String
        Public Property auto_pay_off_interest As String

    End Class
End Class
