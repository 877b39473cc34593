' Lets the user open a shares account for one client. LoadDefaults fills the product list and
' charge grid headers, and picking a product loads its details and charges. Saving posts the date,
' product, nickname and ClientId as JSON to the shares_accounts resource. The date picker's
' CustomFormat works as a "date chosen" flag: a single space means unset, and the picker's events
' switch it to a visible format. ClientId must be set before saving, since it is both sent and
' used to reload the client's account list on save or cancel.
Imports System.Web.Script.Serialization

Public Class CreateSharesAccountControl
    ''' <summary>
    ''' Client the new account belongs to; it is sent as client_id and passed back as ResourceId to
    ''' the accounts view.
    ''' </summary>
    Public ClientId As Integer

    Public Sub LoadDefaults()
        Dim objshares As New SharesProducts
        objshares.PopulateCombobox(cboproducts, "SELECT PRODUCT")

        ' Clears all fields so in case of an error during product selection, we are good.
        ClearFields()

        With Me.lstcharges
            .Columns.Clear()

            Dim ColsWidth As Double
            ' The fractions below add up to 1.00 of the width less 20; e.g. a width of 520 gives
            ' 500, so columns of 75, 125, 60, 75 and 165.
            ColsWidth = lstcharges.Width - 20

            .Columns.Add("CHARGE TYPE")
            .Columns(0).Width = 0.15 * ColsWidth

            .Columns.Add("CHARGE NAME")
            .Columns(1).Width = 0.25 * ColsWidth

            .Columns.Add("FREQUENCY")
            .Columns(2).Width = 0.12 * ColsWidth

            .Columns.Add("CHARGE TIME")
            .Columns(3).Width = 0.15 * ColsWidth

            .Columns.Add("AMOUNT/RATE")
            .Columns(4).Width = 0.33 * ColsWidth
        End With

    End Sub

    ''' <summary>
    ''' Its property names become the field names in the JSON the serializer writes.
    ''' </summary>
    Private Class MyProductData
        Property product_id As Integer
        Property account_nickname As String
        Property client_id As Integer
        Property created_on As String
    End Class

    Sub ClearFields()
        txtdate.Value = Now()
        ' A single space shows an empty picker even though Value holds now, and marks the date as
        ' not yet chosen for btnsave_Click.
        txtdate.CustomFormat = " "
        txtdate.Format = DateTimePickerFormat.Custom
        cboproducts.Text = "SELECT PRODUCT"
        lblproductdescription.Text = ""
        txtminsharesperclient.Text = ""
        txtmaxsharesperclient.Text = ""
        txtdormancyperiod.Text = ""
        txtcurrentprice.Text = ""
        txtcurrency.Text = ""
        lstcharges.Items.Clear()
    End Sub

    Private Sub btnsave_Click(sender As Object, e As EventArgs) Handles btnsave.Click
        Try
            If txtdate.CustomFormat = " " Then
                MsgBox("Please select a date.", vbCritical, "Validation")
                txtdate.Focus()
                Exit Sub
            End If

            If cboproducts.Text = "" Or cboproducts.Text = "SELECT PRODUCT" Then
                MsgBox("Please select a product.", vbCritical, "Validation")
                cboproducts.Focus()
                Exit Sub
            End If

            ' Stays disabled while the request runs; both the success path and the Catch turn it
            ' back on.
            btnsave.Enabled = False

            Dim accountdata As New MyProductData
            accountdata.created_on = Format(txtdate.Value, "yyyy-MM-dd")
            ' The selected value's text is converted to Integer implicitly; a non-numeric value
            ' throws and ends in the Catch.
            accountdata.product_id = cboproducts.SelectedValue.ToString
            accountdata.account_nickname = txtaccountnickname.Text

            accountdata.client_id = ClientId

            Dim json_serializer As New JavaScriptSerializer
            Dim json_string As String = json_serializer.Serialize(accountdata)

            Dim apiconnect As New JSONRequest
            apiconnect.ResourcePath = "shares_accounts"
            apiconnect.CreateRecord(json_string)

            btnsave.Enabled = True
            MsgBox("The account # " & apiconnect.JsonObj("account_id") & " was created succesfully", vbInformation, "Success")
            txtaccountnickname.Text = ""

            ' Goes back to the client's account list, reloaded so the new account appears.
            With frmmain.usrctrlclientaccount
                .ResourceId = Me.ClientId
                .LoadAccounts()
                .BringToFront()
            End With

        Catch ex As Exception
            btnsave.Enabled = True
            MsgBox(ex.Message, vbCritical, "Error")
        End Try
    End Sub

    Private Sub btncancel_Click(sender As Object, e As EventArgs) Handles btncancel.Click
        ClearFields()
        With frmmain.usrctrlclientaccount
            .ResourceId = Me.ClientId
            .LoadAccounts()
            .BringToFront()
        End With
    End Sub

    Private Sub cboproducts_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboproducts.SelectedIndexChanged
        ' The placeholder entry has no product id behind it, so nothing is looked up.
        If cboproducts.Text = "SELECT PRODUCT" Then
            Exit Sub
        End If

        Dim objshares As New SharesProducts
        objshares.GetProduct(CDbl(cboproducts.SelectedValue.ToString))

        With objshares.Product
            lblproductdescription.Text = .Item("product_description")
            txtminsharesperclient.Text = .Item("min_shares_per_client")
            txtmaxsharesperclient.Text = .Item("max_shares_per_client")
            txtdormancyperiod.Text = .Item("dormancy_period") & " DAYS"
            ' E.g. currency USD and price 1250.5 gives "USD 1,250.50/SHARE".
            txtcurrentprice.Text = .Item("currency_code") & " " & Format(CDbl(.Item("current_price")), "#,##0.00") & "/SHARE"
            txtcurrency.Text = .Item("currency_code")

            Dim objcharges As New AccountCharges
            objcharges.ResourcePath = "charges"
            objcharges.AppliesTo = "SHARES"
            ' The grid is filled from the charges entry of the product record just fetched.
            objcharges.PopulateLstBox(Me.lstcharges, .Item("charges"))
        End With
    End Sub

    Private Sub txtdate_ValueChanged(sender As Object, e As EventArgs) Handles txtdate.ValueChanged, txtdate.CloseUp
        ' Any pick, including re-picking the shown date through CloseUp, makes the date visible
        ' and counts as chosen.
        txtdate.CustomFormat = "dd/MMM/yyyy"
    End Sub
End Class
