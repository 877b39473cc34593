''' <summary>
''' Lists savings account transactions page by page in a ListView, with one row per transaction.
''' PopulateLstBox clears the list and fetches the "savings_accounts_transactions" resource through
''' JSONRequest using the caller's query string. Each record becomes a row with alternating shading,
''' a description built from its transaction type, and credit, debit and balance columns. The page
''' numbers returned with the data are then pushed into the pagination control of the savings
''' account user control on frmmain. ShowRecords only forwards to PopulateLstBox.
''' </summary>
Public Class SavingsAccountsTransactions

    Public Sub ShowRecords(ByVal lbox As ListView, ByVal strparams As String)

        PopulateLstBox(lbox, strparams)

    End Sub

    Public Sub PopulateLstBox(ByVal lbox As ListView, ByVal strparams As String)
        Try

            ' Clearing first means intcounter always equals the index of the row just added, so
            ' Items(intcounter) and Items(Count - 1) refer to the same item.
            lbox.Items.Clear()

            Dim Records As New JSONRequest
            Records.ResourcePath = "savings_accounts_transactions"
            Records.GetRecords(strparams)

            Dim intcounter As Integer = 0

            For Each record In Records.JsonArray

                lbox.Items.Add(record.Item("transaction_id"))

                ' The row shows transaction_id, while the Tag keeps ref_id for whoever reads the
                ' selected row.
                lbox.Items(intcounter).Tag = record.Item("ref_id")

                ' Even-numbered rows (0, 2, 4…) are Gainsboro and odd rows are White, which gives
                ' striped rows.
                If intcounter Mod 2 = 0 Then
                    lbox.Items(lbox.Items.Count - 1).BackColor = Color.Gainsboro
                Else
                    lbox.Items(lbox.Items.Count - 1).BackColor = Color.White
                End If

                Dim subitems As ListViewItem.ListViewSubItemCollection = lbox.Items(lbox.Items.Count - 1).SubItems

                Dim Date1 As Date
                ' The server date string is parsed and then turned back into text with VB's
                ' Date-to-String conversion, so the shown form follows the current culture.
                Date1 = Convert.ToDateTime(CStr(record.Item("transaction_date")))
                subitems.Add(CType(Date1, String))

                ' The reference text stays empty unless the record has a payment_ref_no, so
                ' deposit and withdrawal descriptions only mention a reference when one exists.
                Dim payment_ref_no As String = ""
                If record.Item("payment_ref_no") <> "" Then
                    payment_ref_no = " REF NO. " & record.Item("payment_ref_no")
                End If

                ' Each trans_type code picks a description, and reversal codes prefix "REVERSED".
                ' Any code not listed here shows as "UNKNOWN".
                If record.Item("trans_type") = "C" Then

                    subitems.Add(record.Item("charge_name"))

                ElseIf record.Item("trans_type") = "RC" Then

                    subitems.Add("REVERSED " & record.Item("charge_name"))

                ElseIf record.Item("trans_type") = "D" Then

                    subitems.Add(record.Item("payment_method_name") & " DEPOSIT " & payment_ref_no & " " & record.Item("narration"))

                ElseIf record.Item("trans_type") = "RD" Then

                    subitems.Add("REVERSED " & record.Item("payment_method_name") & " DEPOSIT " & payment_ref_no)

                ElseIf record.Item("trans_type") = "W" Then

                    subitems.Add(record.Item("payment_method_name") & " WITHDRAWAL " & payment_ref_no & " " & record.Item("narration"))


                ElseIf record.Item("trans_type") = "RW" Then

                    subitems.Add("REVERSED " & record.Item("payment_method_name") & " WITHDRAWAL " & payment_ref_no)

                ElseIf record.Item("trans_type") = "T" Then


                    ' The direction of a transfer comes from the debit amount. For example, debit
                    ' 500 with transfer_account_id 1234 gives "TRANSFER TO 1234 …", and debit 0
                    ' gives "TRANSFER FROM 1234 …".
                    If CDbl(record.Item("debit")) > 0 Then

                        subitems.Add("TRANSFER TO " & record.Item("transfer_account_id") & " " & record.Item("narration"))

                    Else

                        subitems.Add("TRANSFER FROM " & record.Item("transfer_account_id") & " " & record.Item("narration"))

                    End If


                ElseIf record.Item("trans_type") = "INT" Then

                    subitems.Add("INTEREST")

                Else

                    subitems.Add("UNKNOWN")

                End If


                ' Only positive amounts are shown. For example, credit 1234.5 becomes "1,234.50",
                ' while zero or negative leaves the cell blank so the columns stay aligned.
                If CDbl(record("credit")) > 0 Then
                    subitems.Add(Format(CDbl(record("credit")), "#,##0.00"))
                Else
                    subitems.Add("")
                End If

                If CDbl(record("debit")) > 0 Then
                    subitems.Add(Format(CDbl(record("debit")), "#,##0.00"))
                Else
                    subitems.Add("")
                End If

                ' Balance is always shown, even when zero ("0.00").
                subitems.Add(Format(CDbl(record("balance")), "#,##0.00"))

                subitems = Nothing
                intcounter += 1

            Next

            ' The server's paging info drives the pager. For example, page 2 of 5 sets the label
            ' to "Page 2 of 5".
            With frmmain.usrctrlsavingsaccount.usrctrlpagination
                .UsrCtrl = frmmain.usrctrlsavingsaccount
                .Page = Records.JsonPage
                .TotalPages = Records.JsonTotalPages
                .lblnavigation.Text = "Page " & Records.JsonPage & " of " & Records.JsonTotalPages
            End With


        Catch ex As Exception
            ' Callers get a plain Exception that carries only the original message.
            Throw New Exception(ex.Message)
        End Try

    End Sub


End Class
