''' <summary>
''' Fills a ListView with one page of client transactions from the "clients_transactions" resource,
''' then updates the client account control's pager. It also loads one charge record into the charge
''' form for editing. ShowRecords passes its query string straight to PopulateLstBox. PopulateLstBox
''' clears the list, requests the records, and builds one row per JSON item. It then reads the page
''' values from the same request. Any failure reaches the caller as a plain Exception carrying only
''' the original message.
''' </summary>
Public Class ClientsTransactions
    Public Sub New()
    End Sub
    Public Sub ShowRecords(lbox As ListView, strparams As String)
        PopulateLstBox(lbox, strparams)
    End Sub

    ''' <summary>
    ''' strparams goes unchanged to GetRecords as the query text. The list is cleared before the
    ''' request, so a failed request leaves it empty rather than showing the previous page.
    ''' </summary>
    Public Sub PopulateLstBox(ByVal lbox As ListView, strparams As String)
        Try
            lbox.Items.Clear()
            Dim ObjJSONRequest As New JSONRequest
            Const JSON_RESOURCE As String = "clients_transactions"
            ObjJSONRequest.ResourcePath = JSON_RESOURCE
            ObjJSONRequest.GetRecords(strparams)
            Dim count As Integer = 0
            For Each JsonObjItem In ObjJSONRequest.JsonArray
                lbox.Items.Add(JsonObjItem.Item("transaction_id"))
                ' Tag keeps ref_id without a visible column. Indexing by count reaches the new row
                ' because the list was cleared and each pass adds exactly one item.
                lbox.Items(count).Tag = JsonObjItem.item("ref_id")

                ' Rows 0, 2 and 4 get Gainsboro and rows 1, 3 and 5 get white, giving alternating
                ' shading.
                If count Mod 2 = 0 Then
                    lbox.Items(lbox.Items.Count - 1).BackColor = Color.Gainsboro
                Else
                    lbox.Items(lbox.Items.Count - 1).BackColor = Color.White
                End If

                With lbox.Items(lbox.Items.Count - 1).SubItems
                    ' CDate parses the text in the current culture. The cell then uses a fixed
                    ' pattern with a three-letter month and 24-hour time.
                    Dim dtptext As Date = CDate(JsonObjItem.item("transaction_date"))

                    .Add(dtptext.ToString("dd/MMM/yyyy HH:mm:ss"))

                    Dim ref_text As String = ""
                    ' ref_text begins with a space, so payment_method_name "CASH", payment_ref_no
                    ' "123" and narration "N" give "CASH PAYMENT  REF NO. 123 N".
                    If JsonObjItem.item("payment_ref_no") <> "" Then ref_text = " REF NO. " & JsonObjItem.item("payment_ref_no")
                    ' C is a charge, RC a reversed charge, P a payment and RP a reversed payment.
                    ' Any other trans_type adds no description, so the debit, credit and balance
                    ' cells each land one column earlier.
                    If JsonObjItem.item("trans_type") = "C" Then
                        .Add(JsonObjItem.item("charge_name"))
                    ElseIf JsonObjItem.item("trans_type") = "RC" Then
                        .Add("REVERSED " & JsonObjItem.item("charge_name"))
                    ElseIf JsonObjItem.item("trans_type") = "P" Then
                        .Add(JsonObjItem.item("payment_method_name") & " PAYMENT " & ref_text & " " & JsonObjItem.item("narration"))
                    ElseIf JsonObjItem.item("trans_type") = "RP" Then
                        .Add("REVERSED " & JsonObjItem.item("payment_method_name") & " PAYMENT " & ref_text)
                    End If

                    ' A zero or negative amount leaves the cell blank. A positive one is
                    ' formatted, e.g. 1234.5 shows as 1,234.50.
                    If CDbl(JsonObjItem.item("debit")) > 0 Then
                        .Add(Format(CDbl(JsonObjItem.item("debit")), "#,##0.00"))
                    Else
                        .Add("")
                    End If

                    If CDbl(JsonObjItem.item("credit")) > 0 Then
                        .Add(Format(CDbl(JsonObjItem.item("credit")), "#,##0.00"))
                    Else
                        .Add("")
                    End If

                    ' Balance is always shown, including zero or negative values.
                    .Add(Format(CDbl(JsonObjItem.item("balance")), "#,##0.00"))
                End With
                count = count + 1
            Next
            ' Setting UsrCtrl links the pager to the main form's client account control. The label
            ' reads e.g. "Page 2 of 5" from the response that filled the list.
            With frmmain.usrctrlclientaccount.Pagination
                .UsrCtrl = frmmain.usrctrlclientaccount
                .Page = ObjJSONRequest.JsonPage
                .TotalPages = ObjJSONRequest.JsonTotalPages
                .lblnavigation.Text = "Page " & ObjJSONRequest.JsonPage & " of " & ObjJSONRequest.JsonTotalPages
            End With
        Catch ex As Exception
            ' Only the message survives; the original exception type and stack trace are not
            ' passed on.
            Throw New Exception(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Fetches one record from the "charges" resource by id and opens frmcreatecharge in update
    ''' mode. ResourceId takes charge_id so the form knows which record it edits.
    ''' </summary>
    Public Sub EditRecord(ResourceId As Double)
        Try
            Dim ObjJSONRequest As New JSONRequest
            Const JSON_RESOURCE As String = "charges"
            ObjJSONRequest.ResourcePath = JSON_RESOURCE
            ObjJSONRequest.GetRecord(ResourceId)
            With frmcreatecharge
                .Show()
                .btnsave.Text = "&UPDATE"
                .lblformtitlebar.Text = "Update Charge"
                .ResourceId = ObjJSONRequest.JsonObj.item("charge_id")
                .txtchargename.Text = ObjJSONRequest.JsonObj.item("charge_name")
                .cboappliesto.Text = ObjJSONRequest.JsonObj.item("applies_to")
                .txtchargename.Text = ObjJSONRequest.JsonObj.item("charge_name")
                .cbochargetype.Text = ObjJSONRequest.JsonObj.item("charge_type")
                .cbofrequency.Text = ObjJSONRequest.JsonObj.item("frequency")
                .txtgraceperiod.Text = ObjJSONRequest.JsonObj.item("grace_period_days")
                ' Amounts pass through CDbl before reaching the text box, so "10.50" displays as
                ' 10.5.
                .txtmaxcharge.Text = CDbl(ObjJSONRequest.JsonObj.item("max_charge"))
                .txtmincharge.Text = CDbl(ObjJSONRequest.JsonObj.item("min_charge"))
                .cbotimeofcharge.Text = ObjJSONRequest.JsonObj.item("time_of_charge")
                .cbocalculationmethod.Text = ObjJSONRequest.JsonObj.item("calculation_method")
                .txtamountorrate.Text = CDbl(ObjJSONRequest.JsonObj.item("amount_or_rate"))
                .cboratebasis.Text = ObjJSONRequest.JsonObj.item("rate_basis")
                ' Only "Y" counts as active; any other value, including blank, selects INACTIVE.
                If ObjJSONRequest.JsonObj.item("is_active") = "Y" Then
                    .cboactive.Text = "ACTIVE"
                Else
                    .cboactive.Text = "INACTIVE"
                End If
                .cbocurrencies.Text = ObjJSONRequest.JsonObj.item("currency_name")
                .cboglaccount.Text = ObjJSONRequest.JsonObj.item("gl_account_name")
            End With
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub
End Class
