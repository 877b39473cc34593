''' <summary>
''' Loads a page of a loan account's transaction ledger from the "loans_accounts_transactions"
''' resource into a ListView, one row per transaction. The description is built from the transaction
''' type code, together with payment method, reference and narration where they apply. Credit and
''' debit go in separate columns, and the balance column comes from the record without being
''' computed here. The page position is then passed to the pagination control on the main form's
''' loan account control.
''' </summary>
Public Class LoansAccountsTransactions
    Public Sub ShowRecords(lbox As ListView, strparams As String)
        PopulateLstBox(lbox, strparams)
    End Sub

    Public Sub PopulateLstBox(lbox As ListView, strparams As String)
        Try
            lbox.Items.Clear()
            Dim objjson As JSONRequest = New JSONRequest
            objjson.ResourcePath = "loans_accounts_transactions"
            objjson.GetRecords(strparams)
            Dim intx As Integer = 0
            For Each rec In objjson.JsonArray
                With lbox
                    .Items.Add(rec("transaction_id"))
                    ' The Tag holds ref_id, not the transaction id shown in the first column.
                    .Items.Item(intx).Tag = rec("ref_id")
                    If intx Mod 2 = 0 Then .Items.Item(.Items.Count - 1).BackColor = Color.Gainsboro _
                    Else .Items.Item(.Items.Count - 1).BackColor = Color.White

                    With .Items.Item(.Items.Count - 1).SubItems
                        ' The date arrives as text and is parsed with Convert.ToDateTime, so the
                        ' parse follows the current culture's date rules.
                        Dim strtrans_date As String = CStr(rec("transaction_date"))
                        Dim dtins As Date = Convert.ToDateTime(strtrans_date)

                        .Add(dtins)

                        Dim strrefno As String = ""
                        ' The reference fragment is added only when payment_ref_no is non-empty,
                        ' otherwise it adds nothing.
                        If rec("payment_ref_no") <> "" Then strrefno = " REF NO. " & rec("payment_ref_no")

                        ' DP, P and RP describe payment-method movements. DI and IW describe
                        ' interest. C, DC and RC take their text from the charge name. Any other
                        ' code shows UNKNOWN.
                        If rec("trans_type") = "DP" Then
                            .Add(rec("payment_method_name") & " DISBURSAL " & strrefno & " " & rec("narration"))
                        ElseIf rec("trans_type") = "P" Then
                            .Add(rec("payment_method_name") & " PAYMENT " & strrefno & " " & rec("narration"))
                        ElseIf rec("trans_type") = "RP" Then
                            .Add("REVERSED " & rec("payment_method_name") & " PAYMENT " & strrefno & " " & rec("narration"))
                        ElseIf rec("trans_type") = "DI" Then
                            .Add("INTEREST")
                        ElseIf rec("trans_type") = "C" Then
                            .Add(rec("charge_name"))
                        ElseIf rec("trans_type") = "IW" Then
                            .Add("INTEREST WAIVED")
                        ElseIf rec("trans_type") = "DC" Then
                            .Add(rec("charge_name"))
                        ElseIf rec("trans_type") = "RC" Then
                            .Add("REVERSED " & rec("charge_name"))
                        Else
                            .Add("UNKNOWN")
                        End If

                        ' A credit of zero or less shows a blank cell, so a row with credit 0 and
                        ' debit 250 displays "" then "250.00".
                        If CDbl(rec("credit")) > 0 Then .Add(Format(CDbl(rec("credit")), "#,##0.00")) _
                        Else .Add("")

                        If CDbl(rec("debit")) > 0 Then .Add(Format(CDbl(rec("debit")), "#,##0.00")) _
                        Else .Add("")

                        .Add(Format(CDbl(rec("balance")), "#,##0.00"))
                    End With
                End With
                intx += 1
            Next
            ' Pagination is set after the rows are filled, so the pager shows the page that was
            ' just loaded.
            With frmmain.usrctrlloanaccount.usrctrlpagination
                .UsrCtrl = frmmain.usrctrlloanaccount
                .Page = objjson.JsonPage
                .TotalPages = objjson.JsonTotalPages
                .lblnavigation.Text = "Page " & objjson.JsonPage & " of " & objjson.JsonTotalPages
            End With
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub
End Class
