' Loads one page of shares account transactions from the "shares_accounts_transactions" resource
' into a ListView and then updates the pager on the main form's shares account view. Each record
' becomes a row keyed by transaction_id and tagged with ref_id. Its columns are date, a
' description built from trans_type, charge amount, credit, debit and balance. The list is cleared
' before the request, so a failing request leaves it empty.
Imports System.Drawing
Imports System.Runtime.Caching
Imports System.Web.Script.Serialization
Imports System.Web.Script.Services
Imports System.Windows.Forms.ListView


Public Class SharesAccountsTransactions
    Public Sub ShowRecords(ByVal lbox As System.Windows.Forms.ListView, ByVal strparams As String)
        PopulateLstBox(lbox, strparams)
    End Sub
    Sub PopulateLstBox(ByVal lbox As System.Windows.Forms.ListView, ByVal strparams As String)
        Try
            ' Clearing first keeps idx equal to the index of each new row, which the Tag
            ' assignment below relies on.
            lbox.Items.Clear()

            Dim jsn As New JSONRequest
            jsn.ResourcePath = "shares_accounts_transactions"
            jsn.GetRecords(strparams)

            Dim idx = 0
            For Each itm In jsn.JsonArray
                lbox.Items.Add(itm("transaction_id"))
                lbox.Items(idx).Tag = itm("ref_id")

                ' Rows alternate shading by position: idx 0 and 2 get Gainsboro, idx 1 gets White.
                If idx Mod 2 = 0 Then
                    lbox.Items(lbox.Items.Count - 1).BackColor = Color.Gainsboro
                Else
                    lbox.Items(lbox.Items.Count - 1).BackColor = Color.White
                End If

                With lbox.Items(lbox.Items.Count - 1).SubItems
                    'transaction dates
                    Dim dtn As String = itm("transaction_date")
                    ' The date text is parsed and then turned back into text in the current
                    ' culture, so an unparsable date throws and stops the whole load.
                    .Add(Convert.ToDateTime(dtn))
                    Dim strref = ""
                    ' With payment_ref_no "12", strref becomes " REF NO. 12"; with an empty value
                    ' it stays empty and no reference is shown.
                    If (itm("payment_ref_no") <> "") Then
                        strref = " REF NO. " & itm("payment_ref_no")
                    End If


                    If (itm("trans_type") = "C") Then
                        .Add(itm("charge_name"))
                    ElseIf (itm("trans_type") = "RC") Then
                        .Add("REVERSED " & itm("charge_name"))
                    ElseIf (itm("trans_type") = "P") Then
                        .Add(itm("payment_method_name") & " PURCHASE " & strref & " " & itm("narration"))
                    ElseIf (itm("trans_type") = "RP") Then
                        .Add("REVERSED " & itm("payment_method_name") & " PURCHASE " & strref)
                    ElseIf (itm("trans_type") = "R") Then
                        .Add(itm("payment_method_name") & " REDEMPTION " & strref & " " & itm("narration"))
                    ElseIf (itm("trans_type") = "RR") Then
                        .Add("REVERSED " & itm("payment_method_name") & " REDEMPTION " & strref)
                    ElseIf (itm("trans_type") = "T") Then

                        ' Direction comes from the debit amount: a debit above zero reads TRANSFER
                        ' TO, and zero or less reads TRANSFER FROM.
                        If (CDbl(itm("debit")) > 0) Then
                            .Add(" TRANSFER TO " & itm("transfer_account_id"))
                        Else
                            .Add(" TRANSFER FROM " & itm("transfer_account_id"))
                        End If
                    Else
                        .Add("UNKNOWN")
                    End If

                    ' Amounts are shown with grouping and two decimals, so 1234.5 appears as
                    ' "1,234.50".
                    .Add(Format(CDbl(itm("charge_amount")), "#,##0.00"))

                    ' Credit and debit cells stay blank unless the amount is above zero, so each
                    ' row keeps the same column count.
                    If (CDbl(itm("credit")) > 0) Then
                        .Add(Format(CDbl(itm("credit")), "#,##0.00"))
                    Else
                        .Add("")
                    End If

                    If (CDbl(itm("debit")) > 0) Then
                        .Add(Format(CDbl(itm("debit")), "#,##0.00"))
                    Else
                        .Add("")
                    End If

                    .Add(Format(CDbl(itm("balance")), "#,##0.00"))

                End With

                idx += 1

            Next

            ' The page numbers reported by the request drive the pager, for example "Page 2 of 5".
            With frmmain.usrctrlsharesaccount.usrctrlpagination
                .UsrCtrl = frmmain.usrctrlsharesaccount
                .Page = jsn.JsonPage
                .TotalPages = jsn.JsonTotalPages
                .lblnavigation.Text = "Page " & jsn.JsonPage & " of " & jsn.JsonTotalPages
            End With

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub
End Class
