Public Class SavingsAccountsCharges

    Public Sub ShowRecords(ByVal lbox As ListView, ByVal strparams As String)
        PopulateLstBox(lbox, strparams)
    End Sub

    Public Sub PopulateLstBox(ByVal lbox As ListView, ByVal strparams As String)
        Try
            lbox.Items.Clear()

            ' API instance
            Dim JsonRequest1 As New JSONRequest
            JsonRequest1.ResourcePath = "savings_accounts_charges"
            JsonRequest1.GetRecords(strparams)

            ' Populate the Listview
            Dim n As Integer = 0
            ' n is the index of the item just added. This holds only because the list is cleared
            ' first, so Items(n) and Items(Count - 1) are the same row.
            For Each i In JsonRequest1.JsonArray
                With lbox


                    ' Add dates to the listview
                    .Items.Add(CDate(i("transaction_date")).ToString("dd/MMM/yyyy")) 'Date

                    ' group one time charges
                    If i("frequency") = "ONE TIME" Then
                        ' The ListView must already have at least two groups: index 1 holds
                        ' one-time charges and index 0 holds every other frequency.
                        .Items(.Items.Count - 1).Group = .Groups(1)
                    Else
                        .Items(.Items.Count - 1).Group = .Groups(0)
                    End If


                    ' Set tag values
                    .Items(n).Tag = i("account_charge_id")

                    ' Format background colour for alternate listview items
                    If n Mod 2 = 0 Then
                        .Items(.Items.Count - 1).BackColor = Color.Gainsboro
                    Else
                        .Items(.Items.Count - 1).BackColor = Color.White
                    End If

                    ' Subitems are added in the column order of the ListView, so adding or moving
                    ' a column means changing this order.
                    With .Items(.Items.Count - 1).SubItems

                        ' populate listview items
                        .Add(i("charge_name")) ' charge Name
                        .Add(i("charge_type")) ' charge Type

                        .Add(i("time_of_charge")) ' charge timing

                        ' fixed charge
                        If (i("calculation_method") = "FIXED AMOUNT") Then
                            ' Any method other than FIXED AMOUNT is shown as a rate. For example,
                            ' 1234.5 in USD shows as "USD 1,234.50", and a rate of 2.5 shows as
                            ' "2.50% OF " plus the rate basis.
                            .Add(i("currency_code") & " " & Format(CDbl(i("amount_or_rate")), "#,##0.00"))
                        Else ' percentage charge
                            .Add(Format(CDbl(i("amount_or_rate")), "#,##0.00") & "% OF " & i("rate_basis"))
                        End If

                        .Add(i("is_active")) ' active flag

                    End With
                End With

                n = n + 1
            Next

            'Pagination
            With frmmain.usrctrlsavingsaccount.usrctrlpagination
                .UsrCtrl = frmmain.usrctrlsavingsaccount 'Saving a reference of the instance on each object instance allows for multiple instances
                ' Page and total come from the API response, not from the requested params.
                .Page = JsonRequest1.JsonPage
                .TotalPages = JsonRequest1.JsonTotalPages
                .lblnavigation.Text = "Page " & JsonRequest1.JsonPage & " of " & JsonRequest1.JsonTotalPages
            End With

        Catch ex As Exception
            Throw New Exception(ex.Message)

        End Try
    End Sub

End Class
