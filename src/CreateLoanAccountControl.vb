''' <summary>
''' A Windows Forms user control for opening a loan account for the client in ClientId. The user
''' picks a product and a loan officer, enters principal, annual rate and number of repayments, and
''' sees a repayment schedule that updates as they type. LoadDefaults fills the combo boxes and the
''' charges headers, and ClearFields returns everything to a "nothing chosen" state. Picking a
''' product loads its settings, limits and charges. Edits to principal, rate, repayments or first
''' payment date rebuild the schedule through CalculateSchedule. Saving serializes a ProductData as
''' JSON, posts it to the loans_accounts resource, and switches to the client accounts view on
''' frmmain.
''' </summary>
Public Class CreateLoanAccountControl

    ''' <summary>
    ''' Saved as client_id and used to reload the accounts view. It is reset to 0 after a successful
    ''' save, so it must be set again before another account is created.
    ''' </summary>
    Public ClientId As Integer


    ''' <summary>
    ''' Prepares the control for use: both combo boxes get their lists and prompt texts, the fields
    ''' are cleared, and the charges list gets its headers. Any exception is shown in a message box
    ''' rather than thrown.
    ''' </summary>
    Public Sub LoadDefaults()
        Try

            Dim objProducts As New LoansProducts()
            objProducts.PopulateCombobox(cboproducts, "SELECT PRODUCT")

            Dim objSystemUsers As New SystemUsers()
            ' Set before PopulateCombobox so that call runs with the flag on.
            objSystemUsers.IsLoanOfficer = True
            objSystemUsers.PopulateCombobox(cboloanofficers, "SELECT LOAN OFFICER")

            ClearFields()

            'Initialize the headers
            With lstcharges
                .Columns.Clear()
                ' The five column shares add up to 100% (15+25+12+15+33) of the width less 20
                ' pixels. For a 520-pixel list the widths are 75, 125, 60, 75 and 165.
                Dim vWidth As Double = lstcharges.Width - 20

                .Columns.Add("CHARGE TYPE")
                .Columns(0).Width = (0.15 * vWidth)

                .Columns.Add("CHARGE NAME")
                .Columns(1).Width = (0.25 * vWidth)

                .Columns.Add("FREQUENCY")
                .Columns(2).Width = (0.12 * vWidth)

                .Columns.Add("CHARGE TIME")
                .Columns(3).Width = (0.15 * vWidth)

                .Columns.Add("AMOUNT/RATE")
                .Columns(4).Width = (0.33 * vWidth)

            End With
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try

    End Sub

    ''' <summary>
    ''' Also called after a save and by Button1, so it must leave the form ready for a fresh entry.
    ''' </summary>
    Public Sub ClearFields()
        Try

            txtdate.Value = Now()
            ' A single-space CustomFormat makes the picker look blank. CalculateSchedule and
            ' btnsave_Click test for exactly this format to mean "no date chosen" until a
            ' ValueChanged or CloseUp handler sets a real format.
            txtdate.CustomFormat = " "
            txtdate.Format = DateTimePickerFormat.Custom

            txtfirstpaymentdate.Value = Now()
            txtfirstpaymentdate.CustomFormat = " "
            txtfirstpaymentdate.Format = DateTimePickerFormat.Custom


            ' The product prompt is the text that cboproducts_SelectedIndexChanged skips and
            ' btnsave_Click rejects, so a reset combo counts as no selection.
            cboproducts.Text = "SELECT PRODUCT"
            cboloanofficers.Text = "SELECT LOAN OFFICER"
            ' Emptying the three input boxes raises their TextChanged handlers, which show the
            ' placeholders again and rebuild the now-empty schedule.
            txtprincipal.Text = ""
            txtannualinterestrate.Text = ""
            txtrepayments.Text = ""
            txtcurrency.Text = ""

            txtrepaymentfrequency.Text = ""
            txtinterestype.Text = ""
            chkcanwaiveinterestonearlyrepayment.Checked = False
            lblproductdescription.Text = ""
            txtgraceperiod.Text = ""
            lstcharges.Items.Clear()

            lstschedule.Items.Clear()

            ' Generic hints. Product-specific ranges replace them when a product is chosen.
            txtprincipalplaceholder.Text = "Enter principal"
            txtinterestplaceholder.Text = "Enter interest rate"
            txtrepaymentsplaceholder.Text = "Enter repayments"

            lstcharges.Items.Clear()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the schedule from the current inputs. Non-numeric input counts as zero, and zero
    ''' repayments gives no rows. A blank first payment date stops the method after the headers and
    ''' rows are cleared, which leaves lbltotalprincipal unchanged.
    ''' </summary>
    Private Sub CalculateSchedule()

        Try

            'Initialize the headers
            With lstschedule
                .Columns.Clear()
                ' Five equal columns, each 20% of the width less 25 pixels.
                Dim vWidth As Double = lstschedule.Width - 25

                .Columns.Add("INSTALLMENT NO.")
                .Columns(0).Width = (0.2 * vWidth)

                .Columns.Add("DATE")
                .Columns(1).Width = (0.2 * vWidth)
                .Columns(1).TextAlign = HorizontalAlignment.Left

                .Columns.Add("PRINCIPAL")
                .Columns(2).Width = (0.2 * vWidth)
                .Columns(2).TextAlign = HorizontalAlignment.Right

                .Columns.Add("INTEREST")
                .Columns(3).Width = (0.2 * vWidth)
                .Columns(3).TextAlign = HorizontalAlignment.Right

                .Columns.Add("TOTAL")
                .Columns(4).Width = (0.2 * vWidth)
                .Columns(4).TextAlign = HorizontalAlignment.Right
            End With

            lstschedule.Items.Clear()

            Dim vPrincipal As Double = 0
            Dim vInterestRate As Double = 0
            Dim vRepayments As Integer = 0
            Dim vRepaymentFrequency As String = txtrepaymentfrequency.Text

            'Get the input
            If IsNumeric(txtprincipal.Text) Then vPrincipal = CDbl(txtprincipal.Text)
            If IsNumeric(txtannualinterestrate.Text) Then vInterestRate = CDbl(txtannualinterestrate.Text)
            If IsNumeric(txtrepayments.Text) Then vRepayments = CInt(txtrepayments.Text)

            'Calculate the repayment amounts
            Dim vPrincipalPerInstallment As Double = 0
            Dim vInterestPerInstallment As Double = 0
            Dim vEMIPerInstallment As Double = 0
            Dim vPeriodInterestRate As Double = 0

            ' The period rate is the annual percentage divided by 100 and by the periods per year.
            ' For 12% monthly that is 12 / 12 / 100 = 0.01. A frequency other than the three
            ' listed leaves it at zero.
            If vRepayments > 0 Then
                vPrincipalPerInstallment = Math.Round(vPrincipal / vRepayments, 2)

                If txtrepaymentfrequency.Text = "WEEKLY" Then
                    vInterestPerInstallment = Math.Round(vPrincipal * vInterestRate / 52 / 100 / vRepayments, 2)
                    vPeriodInterestRate = (vInterestRate / 52) / 100
                ElseIf txtrepaymentfrequency.Text = "BI-WEEKLY" Then
                    vInterestPerInstallment = Math.Round(vPrincipal * vInterestRate / 26 / 100 / vRepayments, 2)
                    vPeriodInterestRate = (vInterestRate / 26) / 100
                ElseIf txtrepaymentfrequency.Text = "MONTHLY" Then
                    vInterestPerInstallment = Math.Round(vPrincipal * vInterestRate / 12 / 100 / vRepayments, 2)
                    vPeriodInterestRate = (vInterestRate / 12) / 100
                End If
            End If

            If txtfirstpaymentdate.CustomFormat = " " Then
                Exit Sub
            End If

            ' DateValue drops the picker's time of day, so only dates appear in the rows.
            Dim DateRepayment As Date = DateValue(txtfirstpaymentdate.Value)
            Dim OutstandingPrincipal As Double = vPrincipal
            Dim TotalPrincipal As Double = 0

            For Counter = 1 To vRepayments Step 1
                ' Flat rate charges interest on the original principal every period. For example,
                ' 1200 at 0.01 over 12 repayments gives 100.00 principal and 12.00 interest in
                ' each row. Any other interest type text, including an empty one, takes the
                ' equal-payment branch.
                If txtinterestype.Text = "FLAT RATE" Then
                    vInterestPerInstallment = Math.Round(vPrincipal * vPeriodInterestRate, 2)
                    vPrincipalPerInstallment = Math.Round(vPrincipal / vRepayments, 2)

                Else
                    ' Equal-payment formula P * (r + r / ((1 + r)^n - 1)). For 1000 at r = 0.01
                    ' over 2 repayments the payment is 507.51: the first row is 497.51 principal
                    ' plus 10.00 interest, the second 502.49 plus 5.02. At r = 0 the payment is the
                    ' principal split evenly.
                    If vPeriodInterestRate = 0 Then vEMIPerInstallment = Math.Round(vPrincipal / vRepayments, 2) _
                    Else vEMIPerInstallment = Math.Round(vPrincipal * (vPeriodInterestRate + (vPeriodInterestRate) / ((vPeriodInterestRate + 1) ^ vRepayments - 1)), 2)
                    ' Interest is taken on the balance before this row's principal comes off. As a
                    ' result the interest share falls row by row while the payment stays fixed.
                    vInterestPerInstallment = Math.Round(OutstandingPrincipal * vPeriodInterestRate, 2)
                    vPrincipalPerInstallment = Math.Round(vEMIPerInstallment - vInterestPerInstallment, 2)
                End If

                OutstandingPrincipal -= vPrincipalPerInstallment
                ' Rounding leaves a small balance after the last row, and it is added to that
                ' row's principal. For example, 1000 over 3 flat-rate rows of 333.33 leaves about
                ' 0.01, so the last row shows 333.34.
                If Counter = vRepayments And OutstandingPrincipal <> 0 Then vPrincipalPerInstallment += OutstandingPrincipal


                With lstschedule
                    .Items.Add(Counter)
                    ' Tag keeps the installment number alongside the row's display text.
                    .Items(.Items.Count - 1).Tag = Counter

                    ' Even rows are shaded and odd rows are white, which gives the schedule its
                    ' stripes.
                    If Counter Mod 2 = 0 Then
                        .Items(.Items.Count - 1).BackColor = Color.Gainsboro
                    Else
                        .Items(.Items.Count - 1).BackColor = Color.White
                    End If

                    With .Items(.Items.Count - 1).SubItems
                        ' CStr formats the date by the current culture, not the pickers'
                        ' dd/MMM/yyyy.
                        .Add(CStr(DateRepayment))
                        .Add(Format(vPrincipalPerInstallment, "#,##0.00"))
                        ' Summed after the last-row adjustment, so the total equals the principal
                        ' up to floating-point error.
                        TotalPrincipal += vPrincipalPerInstallment

                        .Add(Format(vInterestPerInstallment, "#,##0.00"))
                        .Add(Format(vPrincipalPerInstallment + vInterestPerInstallment, "#,##0.00"))
                        'Increment the repayment date
                        If txtrepaymentfrequency.Text = "WEEKLY" Then
                            DateRepayment = DateRepayment.AddDays(7)
                        ElseIf txtrepaymentfrequency.Text = "BI-WEEKLY" Then
                            DateRepayment = DateRepayment.AddDays(14)
                        ElseIf txtrepaymentfrequency.Text = "MONTHLY" Then
                            ' Each date builds on the previous one, and AddMonths clamps to the
                            ' month end. A first date of 31 January therefore gives 28 February in
                            ' a non-leap year, then 28 March.
                            DateRepayment = DateRepayment.AddMonths(1)
                        End If

                    End With
                End With
            Next

            ' CStr shows the raw Double, not the #,##0.00 format used in the rows.
            lbltotalprincipal.Text = CStr(TotalPrincipal)

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try

    End Sub

    ''' <summary>
    ''' Checks the inputs in a fixed order and reports only the first failure, moving focus to that
    ''' control. The save button is disabled during the post and enabled again on success or on any
    ''' exception.
    ''' </summary>
    Private Sub btnsave_Click(sender As Object, e As EventArgs) Handles btnsave.Click


        Try
            If txtdate.CustomFormat = " " Then
                MsgBox("Please select a date.", MsgBoxStyle.Critical, "Validation")
                txtdate.Focus()
            ElseIf cboproducts.Text = "" Or cboproducts.Text = "SELECT PRODUCT" Then
                MsgBox("Please select a product.", MsgBoxStyle.Critical, "Validation")
                cboproducts.Focus()
            ElseIf txtprincipal.Text = "" Or Not IsNumeric(txtprincipal.Text) Then
                MsgBox("Please enter the correct principal.", MsgBoxStyle.Critical, "Validation")
                txtprincipal.Focus()
            ElseIf txtannualinterestrate.Text = "" Or Not IsNumeric(txtannualinterestrate.Text) Then
                MsgBox("Please enter the correct interest rate.", MsgBoxStyle.Critical, "Validation")
                txtannualinterestrate.Focus()
            ElseIf txtrepayments.Text = "" Or Not IsNumeric(txtrepayments.Text) Then
                MsgBox("Please enter the correct number of repayments ", MsgBoxStyle.Critical, "Validation")
                txtrepayments.Focus()
            ElseIf txtfirstpaymentdate.CustomFormat = " " Then
                MsgBox("Please select the first repayment date.", MsgBoxStyle.Critical, "Validation")
                txtfirstpaymentdate.Focus()
            Else
                btnsave.Enabled = False
                Dim objData As New ProductData
                With objData
                    ' The text values go into Integer and Double properties through VB's implicit
                    ' conversion. A repayments entry such as 2.5 passes IsNumeric and becomes 2
                    ' under banker's rounding.
                    .client_id = ClientId


                    ' Dates are sent as yyyy-MM-dd strings, whatever format the pickers display.
                    .created_on = Format(txtdate.Value, "yyyy-MM-dd")
                    .product_id = cboproducts.SelectedValue.ToString
                    .principal = txtprincipal.Text
                    .annual_interest_rate = txtannualinterestrate.Text
                    .repayments = txtrepayments.Text
                    .first_repayment_date = Format(txtfirstpaymentdate.Value, "yyyy-MM-dd")
                    .loan_officer_id = cboloanofficers.SelectedValue.ToString
                End With

                Dim objSerializer As New System.Web.Script.Serialization.JavaScriptSerializer()
                ' JavaScriptSerializer uses the property names as JSON keys, so ProductData's
                ' snake_case names are the field names that loans_accounts receives.
                Dim jsonString As String = objSerializer.Serialize(objData)

                Dim objData1 As New JSONRequest()
                objData1.ResourcePath = "loans_accounts"
                objData1.CreateRecord(jsonString)
                btnsave.Enabled = True
                MsgBox("The account # " & objData1.JsonObj("account_id") & " was created succesfully", MsgBoxStyle.Information, "Success")
                'clear fields 
                ClearFields()

                'Refresh the client accounts
                With frmmain.usrctrlclientaccount
                    ' ResourceId selects whose accounts LoadAccounts shows. The view is brought to
                    ' the front before ClientId is cleared.
                    .ResourceId = ClientId
                    .LoadAccounts()
                    .BringToFront()
                End With
                ClientId = 0

            End If
        Catch ex As Exception
            btnsave.Enabled = True
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' Leaves without saving: it clears the form and shows the same client's accounts. Unlike a
    ''' save, it keeps ClientId.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ClearFields()
        With frmmain.usrctrlclientaccount
            .ResourceId = ClientId
            .LoadAccounts()
            .BringToFront()
        End With
    End Sub

    ''' <summary>
    ''' The request body for a new account. Its property names and types decide the JSON keys and
    ''' value kinds sent.
    ''' </summary>
    Private Class ProductData
        Public Property product_id As Integer
        Public Property client_id As Integer
        Public Property created_on As String
        Public Property principal As Double
        Public Property annual_interest_rate As Double
        Public Property first_repayment_date As String
        Public Property repayments As Integer
        Public Property loan_officer_id As Integer
    End Class

    ''' <summary>
    ''' Fills the read-only product fields, range hints and charges for the chosen product. The
    ''' prompt text is skipped, so the reset in ClearFields does nothing here.
    ''' </summary>
    Private Sub cboproducts_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboproducts.SelectedIndexChanged
        Try
            'Validate the selection
            If cboproducts.Text <> "SELECT PRODUCT" Then
                ' At this point the frequency and interest type boxes still hold the previous
                ' product's values. Clearing the three inputs below rebuilds the schedule again
                ' through their TextChanged handlers.
                CalculateSchedule()
                txtprincipal.Text = ""
                txtannualinterestrate.Text = ""
                txtrepayments.Text = ""

                'Get the details of the product
                Dim objProduct As New LoansProducts()
                objProduct.GetProduct(cboproducts.SelectedValue.ToString)

                'Assign the scripting object
                Dim vProduct = objProduct.Product

                'Assign the object 
                lblproductdescription.Text = vProduct("product_description")
                txtinterestype.Text = vProduct("interest_type")
                txtcurrency.Text = vProduct("currency_code")
                ' The grace period is only shown as text with a day suffix. The schedule does not
                ' use it.
                txtgraceperiod.Text = vProduct("grace_period") & " DAY(S)"
                txtrepaymentfrequency.Text = vProduct("repayment_frequency")

                ' The box mirrors the product setting and is disabled in both branches, so the
                ' user cannot change it.
                If vProduct("can_waive_interest") = "Y" Then
                    chkcanwaiveinterestonearlyrepayment.Checked = True
                    chkcanwaiveinterestonearlyrepayment.Enabled = False
                Else
                    chkcanwaiveinterestonearlyrepayment.Checked = False
                    chkcanwaiveinterestonearlyrepayment.Enabled = False

                End If

                'Set a place holder
                txtprincipalplaceholder.Text = vProduct("currency_code") & " " & Math.Round(CDbl(vProduct("min_principal")), 2) & " - " & Math.Round(CDbl(vProduct("max_principal")), 2)
                ' Limits are rounded to 2 decimals for display only. A rate range of 5 to 18.5
                ' shows as "5% -18.5%".
                txtinterestplaceholder.Text = Math.Round(CDbl(vProduct("min_annual_interest_rate")), 2) & "% -" & Math.Round(CDbl(vProduct("max_annual_interest_rate")), 2) & "%"

                ' The unit of the repayments hint follows the frequency. Any other frequency keeps
                ' the previous hint.
                If vProduct("repayment_frequency") = "WEEKLY" Then
                    txtrepaymentsplaceholder.Text = vProduct("min_repayments") & " - " & vProduct("max_repayments") & " WEEKS"
                ElseIf vProduct("repayment_frequency") = "BI-WEEKLY" Then
                    txtrepaymentsplaceholder.Text = vProduct("min_repayments") & " - " & vProduct("max_repayments") & " /2 WEEKS"
                ElseIf vProduct("repayment_frequency") = "MONTHLY" Then
                    txtrepaymentsplaceholder.Text = vProduct("min_repayments") & " - " & vProduct("max_repayments") & " MONTHS"
                End If

                'Populate the object
                Dim objCharges As New AccountCharges()

                objCharges.ResourcePath = "charges"
                objCharges.AppliesTo = "LOANS"
                ' The product's charges value fills lstcharges under the headers set by
                ' LoadDefaults.
                objCharges.PopulateLstBox(lstcharges, vProduct("charges"))


            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' The placeholder boxes sit over the real inputs. Focus on a placeholder passes to its input
    ''' so that typing lands there.
    ''' </summary>
    Private Sub txtprincipalplaceholder_GotFocus(sender As Object, e As EventArgs) Handles txtprincipalplaceholder.GotFocus
        txtprincipal.Focus()
    End Sub

    ''' <summary>
    ''' The placeholder shows only while the input is empty, and every change rebuilds the schedule.
    ''' </summary>
    Private Sub txtprincipal_TextChanged(sender As Object, e As EventArgs) Handles txtprincipal.TextChanged
        If txtprincipal.Text = "" Then
            txtprincipalplaceholder.Visible = True
        Else
            txtprincipalplaceholder.Visible = False
        End If
        CalculateSchedule()
    End Sub

    Private Sub txtinterestplaceholder_GotFocus(sender As Object, e As EventArgs) Handles txtinterestplaceholder.GotFocus
        txtannualinterestrate.Focus()
    End Sub

    ''' <summary>
    ''' Same placeholder rule and schedule rebuild as for the principal.
    ''' </summary>
    Private Sub txtannualinterestrate_TextChanged(sender As Object, e As EventArgs) Handles txtannualinterestrate.TextChanged
        If txtannualinterestrate.Text = "" Then
            txtinterestplaceholder.Visible = True
        Else
            txtinterestplaceholder.Visible = False
        End If
        CalculateSchedule()
    End Sub

    Private Sub txtrepaymentsplaceholder_GotFocus(sender As Object, e As EventArgs) Handles txtrepaymentsplaceholder.GotFocus
        txtrepayments.Focus()
    End Sub

    ''' <summary>
    ''' Same placeholder rule and schedule rebuild as for the principal.
    ''' </summary>
    Private Sub txtrepayments_TextChanged(sender As Object, e As EventArgs) Handles txtrepayments.TextChanged
        If txtrepayments.Text = "" Then
            txtrepaymentsplaceholder.Visible = True
        Else
            txtrepaymentsplaceholder.Visible = False
        End If
        CalculateSchedule()
    End Sub

    ''' <summary>
    ''' The handler also runs on CloseUp. Picking the value the picker already holds, such as today
    ''' after ClearFields, raises no ValueChanged, so CloseUp is what replaces the blank format in
    ''' that case.
    ''' </summary>
    Private Sub txtfirstpaymentdate_ValueChanged(sender As Object, e As EventArgs) Handles txtfirstpaymentdate.ValueChanged, txtfirstpaymentdate.CloseUp
        txtfirstpaymentdate.CustomFormat = "dd/MMM/yyyy"
        CalculateSchedule()
    End Sub

    ''' <summary>
    ''' This date only needs its blank format replaced. The schedule does not depend on it.
    ''' </summary>
    Private Sub txtdate_ValueChanged(sender As Object, e As EventArgs) Handles txtdate.ValueChanged, txtdate.CloseUp
        txtdate.CustomFormat = "dd/MMM/yyyy"
    End Sub
End Class
