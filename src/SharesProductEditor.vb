' Builds a shares product from form input and sends it as JSON to the "shares_products" resource,
' either creating a new record or updating the one identified by ResourceId. LoadDefaults fills
' the currency and ledger-account combo boxes, lists the charges that apply to shares, and puts
' the form into create mode, so it should run before the form is used. The save handler validates
' each field, copies the values into a ProductData object, adds the chosen account mapping and the
' checked charges, then serializes and submits it. Afterwards it refreshes the shares list on the
' main form's bank products control.
Imports System.Web.Script.Serialization

Public Class SharesProductEditor
    ''' <summary>
    ''' Record id passed to UpdateRecord when the save button is in update mode; create mode does
    ''' not use it.
    ''' </summary>
    Public ResourceId As Integer
    ''' <summary>
    ''' Shape of the JSON body: JavaScriptSerializer turns each property name into a JSON key, so
    ''' renaming a property changes the payload.
    ''' </summary>
    Private Class ProductData
        Public Property product_name As String
        Public Property product_description As String
        Public Property dormancy_period As Integer
        Public Property face_value As String
        Public Property current_price As String
        Public Property min_shares_per_client As Double
        Public Property max_shares_per_client As Double
        Public Property currency_id As Integer
        ''' <summary>
        ''' Holds the Tag objects of the checked charge rows, serialized exactly as they were
        ''' stored.
        ''' </summary>
        Public Property charges As ArrayList = New ArrayList
        Public Property accounting_mappings As ArrayList = New ArrayList
    End Class
    Private Class AccountMappings
        Public Property mapping_name As String
        Public Property gl_account_id As Integer
    End Class
    ''' <summary>
    ''' Also sets the button text to "&amp;SAVE", which btnsave_Click reads as the create-mode flag.
    ''' </summary>
    Sub LoadDefaults()
        'load currencies
        Dim curr As New Currencies
        ' The placeholder text here must match the text that the validation and ClearFields check
        ' for and set.
        curr.PopulateCombobox(cbocurrencies, "SELECT CURRENCY")
        Dim glaccs As New GlAccounts
        glaccs.PopulateCombobox(cboglaccounts, "", "SELECT ACCOUNT")
        'use column percentages to auto adjust width
        Dim totalcolwidth As Double = lstrecords.Width - 20 - 2
        With lstrecords
            .Columns(0).Width = 0.25 * totalcolwidth
            .Columns(1).Width = 0.15 * totalcolwidth
            .Columns(2).Width = 0.15 * totalcolwidth
            .Columns(3).Width = 0.2 * totalcolwidth
            .Columns(4).Width = 0.25 * totalcolwidth
        End With
        'then populate the charges that apply to shares
        Dim strwhere As String = "&applies_to=" & urlencode("SHARES")
        Dim c As New Charges
        c.PopulateLstBox(lstrecords, strwhere, True)
        lbluititle.Text = "Create Shares Product"
        btnsave.Text = "&SAVE"
        btnsave.Enabled = True
        ClearFields()
    End Sub
    Private Sub btnsave_Click(sender As Object, e As EventArgs) Handles btnsave.Click
        ' Each check shows one message, focuses the offending field and exits, so the first
        ' invalid field in top-to-bottom order stops the save.
        Try
            If txtproductname.Text = "" Then
                MsgBox("Please enter the correct name of the product.", MsgBoxStyle.Critical, "Validation")
                txtproductname.Focus()
                Exit Sub
            End If
            If txtdescription.Text = "" Then
                MsgBox("Please enter the correct description.", MsgBoxStyle.Critical, "Validation")
                txtdescription.Focus()
                Exit Sub
            End If
            If txtdormancyperiod.Text = "" Or Not IsNumeric(txtdormancyperiod.Text) Then
                MsgBox("Please enter the correct dormancy period.", MsgBoxStyle.Critical, "Validation")
                txtdormancyperiod.Focus()
                Exit Sub
            End If
            If txtminsharesperclient.Text = "" Or Not IsNumeric(txtminsharesperclient.Text) Then
                MsgBox("Please enter the minimum shares that a client can purchase.", MsgBoxStyle.Critical, "Validation")
                txtminsharesperclient.Focus()
                Exit Sub
            End If
            ' This runs only after IsNumeric has passed, so the implicit string-to-number
            ' conversion in the comparison succeeds; zero is accepted for min and max shares.
            If txtminsharesperclient.Text < 0 Then
                MsgBox("Sorry negative values are not allowed for minimum shares.", MsgBoxStyle.Critical, "Validation")
                txtminsharesperclient.Focus()
                Exit Sub
            End If
            If txtmaxsharesperclient.Text = "" Or Not IsNumeric(txtmaxsharesperclient.Text) Then
                MsgBox("Please enter the maximum shares that a client can purchase.", MsgBoxStyle.Critical, "Validation")
                txtmaxsharesperclient.Focus()
                Exit Sub
            End If
            If txtmaxsharesperclient.Text < 0 Then
                MsgBox("Sorry negative values are not allowed for maximum shares.", MsgBoxStyle.Critical, "Validation")
                txtmaxsharesperclient.Focus()
                Exit Sub
            End If
            If txtfacevalue.Text = "" Or Not IsNumeric(txtfacevalue.Text) Then
                MsgBox("Please enter the correct face value of a single share.", MsgBoxStyle.Critical, "Validation")
                txtfacevalue.Focus()
                Exit Sub
            ElseIf txtfacevalue.Text <= 0 Then
                MsgBox("Sorry, shares face value can not be less or equal to zero.", MsgBoxStyle.Critical, "Validation")
                txtfacevalue.Focus()
                Exit Sub
            End If
            If txtcurrentprice.Text = "" Or Not IsNumeric(txtcurrentprice.Text) Then
                MsgBox("Please enter the correct Current Value of the Shares.", MsgBoxStyle.Critical, "Validation")
                txtcurrentprice.Focus()
                Exit Sub
            ElseIf txtcurrentprice.Text <= 0 Then
                MsgBox("Sorry, Shares current price can not be less or equal to zerio.", MsgBoxStyle.Critical, "Validation")
                txtcurrentprice.Focus()
                Exit Sub
            End If
            ' Rejects both an empty box and the placeholder left by ClearFields.
            If cbocurrencies.Text = "" Or cbocurrencies.Text = "SELECT CURRENCY" Then
                MsgBox("Please select the correct currency.", MsgBoxStyle.Critical, "Validation")
                cbocurrencies.Focus()
                Exit Sub
            End If
            If cboglaccounts.Text = "" Or cboglaccounts.Text = "SELECT ACCOUNT" Then
                MsgBox("Please select the correct general ledger account for the shares product.", MsgBoxStyle.Critical, "Validation")
                cboglaccounts.Focus()
                Exit Sub
            End If

            ' Disabled while the request is built and sent; the Catch block re-enables it if any
            ' step throws.
            btnsave.Enabled = False
            'prepare and send json data
            Dim products As New ProductData
            products.product_name = txtproductname.Text
            products.product_description = txtdescription.Text
            ' Text is converted implicitly to the Integer and Double properties; the earlier
            ' IsNumeric checks make this succeed.
            products.dormancy_period = txtdormancyperiod.Text
            products.face_value = txtfacevalue.Text
            products.current_price = txtcurrentprice.Text
            products.min_shares_per_client = txtminsharesperclient.Text
            products.max_shares_per_client = txtmaxsharesperclient.Text
            products.currency_id = cbocurrencies.SelectedValue.ToString
            'then the accounting_mappings
            Dim acc_maps As New AccountMappings
            acc_maps.mapping_name = "SHARES CONTROL"
            acc_maps.gl_account_id = cboglaccounts.SelectedValue.ToString
            products.accounting_mappings.Add(acc_maps)
            'lastly the charges
            For Each item As ListViewItem In lstrecords.Items
                If item.Checked Then
                    products.charges.Add(item.Tag)
                End If
            Next
            Dim jss As JavaScriptSerializer = New JavaScriptSerializer
            Dim jsonstring As String = jss.Serialize(products)
            Dim json As New JSONRequest
            json.ResourcePath = "shares_products"
            ' The button caption acts as the mode switch: "&SAVE" creates and "&UPDATE" updates
            ' ResourceId; any other caption sends nothing but still refreshes the list below.
            If btnsave.Text = "&SAVE" Then
                json.CreateRecord(jsonstring)
                btnsave.Enabled = True
                ClearFields()
                ' The product id is read from the response object that JSONRequest holds after the
                ' call.
                MsgBox("The product # " & json.JsonObj("product_id") & " was created succesfully", MsgBoxStyle.Information, "Success")
            ElseIf btnsave.Text = "&UPDATE" Then
                json.UpdateRecord(ResourceId, jsonstring)
                MsgBox("The product # " & json.JsonObj("product_id") & " was updated succesfully.", MsgBoxStyle.Information, "Success")
                With frmmain.usrctrlbankproducts
                    .LoadSharesProducts()
                End With
            End If
            ' Runs after either branch, switching the bank products control to the shares view and
            ' placing the highlight bar 3 pixels inside the shares label.
            With frmmain.usrctrlbankproducts
                .BringToFront()
                .ProductType = "SHARES"
                .LoadSharesProducts()
                .lblhighlight.Left = .lblsharesproducts.Left + 3
                .lblhighlight.Width = .lblsharesproducts.Width - 3
            End With
        Catch ex As Exception
            btnsave.Enabled = True
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub
    ''' <summary>
    ''' Resets only the text inputs and the combo placeholders; checked charges and the button's
    ''' mode caption stay as they are.
    ''' </summary>
    Public Sub ClearFields()
        txtproductname.Text = ""
        txtdescription.Text = ""
        txtfacevalue.Text = ""
        txtcurrentprice.Text = ""
        txtdormancyperiod.Text = ""
        txtminsharesperclient.Text = ""
        txtmaxsharesperclient.Text = ""
        cbocurrencies.Text = "SELECT CURRENCY"
        cboglaccounts.Text = "SELECT ACCOUNT"
    End Sub

    ''' <summary>
    ''' Discards the input and reloads the shares list without sending anything.
    ''' </summary>
    Private Sub btncancel_Click(sender As Object, e As EventArgs) Handles btncancel.Click
        ClearFields()
        With frmmain.usrctrlbankproducts
            .ProductType = "SHARES"
            .LoadSharesProducts()
        End With
    End Sub
End Class
