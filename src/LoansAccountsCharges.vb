''' <summary>
''' Fills a ListView with loan account charge rows fetched through JSONRequest from the
''' "loans_accounts_charges" resource, then updates the pagination control of frmMain's loan account
''' user control with the page numbers that request returned. ShowRecords only forwards to
''' PopulateLstBox. Each row shows the transaction date, charge name, type, time of charge, a
''' formatted amount or rate, and the active flag. The row is also given a group by frequency, a tag
''' with the charge id and an alternating background colour.
''' </summary>
Public Class LoansAccountsCharges

    Public Sub ShowRecords(lbox As ListView, strparams As String)
        PopulateLstBox(lbox, strparams)
    End Sub


    Sub PopulateLstBox(lbox As ListView, strparams As String)
        Try
            lbox.Items.Clear()
            Dim JReq = New JSONRequest With {.ResourcePath = "loans_accounts_charges"}
            JReq.GetRecords(strparams)

            Dim p As Integer = 0
            For Each j In JReq.JsonArray
                With lbox
                    ' CDate throws on a date string it cannot parse, and the Catch below turns
                    ' that into a new Exception carrying the same message.
                    Dim trnsdate = CDate(j("transaction_date"))

                    .Items.Add(trnsdate.ToString("dd/MMM/yyyy"))
                    ' The ListView must already have at least two groups: "ONE TIME" charges go to
                    ' the second group and every other frequency goes to the first.
                    If j("frequency") = "ONE TIME" Then
                        .Items(.Items.Count - 1).Group = .Groups(1)

                    Else
                        .Items(.Items.Count - 1).Group = .Groups(0)
                    End If

                    ' Because the list is cleared first, p always equals the index of the row just
                    ' added.
                    .Items(p).Tag = j("account_charge_id")
                    If p Mod 2 = 0 Then .Items(.Items.Count - 1).BackColor = Color.Gainsboro Else .Items(.Items.Count - 1).BackColor = Color.White
                    With .Items(.Items.Count - 1).SubItems
                        .Add(j("charge_name"))

                        .Add(j("charge_type"))

                        .Add(j("time_of_charge"))


                        ' Fixed amounts get a currency prefix, for example "USD 1,500.00". Any
                        ' other method is shown as a rate, for example 2.5 with basis "PRINCIPAL"
                        ' giving "2.50% OF PRINCIPAL".
                        If j("calculation_method") = "FIXED AMOUNT" Then
                            .Add(j("currency_code") & " " & Format(CDbl(j("amount_or_rate")), "#,##0.00"))

                        Else
                            .Add(Format(CDbl(j("amount_or_rate")), "#,##0.00") & "% OF " & j("rate_basis"))

                        End If
                        .Add(j("is_active"))


                    End With

                End With
                p += 1
            Next
            With frmMain.usrctrlloanaccount.usrctrlpagination
                .UsrCtrl = frmMain.usrctrlloanaccount
                .Page = JReq.JsonPage
                .TotalPages = JReq.JsonTotalPages
                .lblnavigation.Text = "Page " & JReq.JsonPage & " of " & JReq.JsonTotalPages
            End With
        Catch ex As Exception
            Throw New Exception(ex.Message)

        End Try
    End Sub

End Class
