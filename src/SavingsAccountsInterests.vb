Public Class SavingsAccountsInterests


    Public Sub ShowRecords(ByVal lbox As ListView, ByVal strparams As String)
        PopulateLstBox(lbox, strparams)
    End Sub

    Public Sub PopulateLstBox(ByVal lbox As ListView, ByVal strparams As String)
        Try
            lbox.Items.Clear()

            ' API instance
            Dim JsonRequest1 As New JSONRequest
            JsonRequest1.ResourcePath = "savings_accounts_interests"
            JsonRequest1.GetRecords(strparams)

            ' Populate the Listview
            Dim n As Integer = 0
            ' n matches the new item's index only because the list was cleared first.
            For Each i In JsonRequest1.JsonArray
                With lbox

                    ' Add dates to the listview
                    .Items.Add(i("transaction_date")) 'Date

                    ' Set tag values
                    .Items(n).Tag = i("ref_id")

                    ' Format background colour for alternate listview items
                    If n Mod 2 = 0 Then
                        .Items(.Items.Count - 1).BackColor = Color.Gainsboro
                    Else
                        .Items(.Items.Count - 1).BackColor = Color.White
                    End If

                    ' Subitems follow the column order: balance, rate, interest, posted.
                    With .Items(.Items.Count - 1).SubItems
                        ' populate listview items
                        .Add(Format(CDbl(i("interest_account_balance")), "#,##0.00")) ' opening balance
                        ' For example, 3.75 shows as "3.75%". If CDbl can't convert a value, the
                        ' loop stops and the rows added so far stay in the list.
                        .Add(Format(CDbl(i("annual_interest_rate")), "#,##0.00") & "%") ' effective interest rate
                        .Add(Format(CDbl(i("interest_amount")), "#,##0.00")) ' Interest Amount 
                        .Add(i("is_posted")) ' posted flag
                    End With
                End With

                n = n + 1
            Next

            'Pagination
            With frmmain.usrctrlsavingsaccount.usrctrlpagination
                .UsrCtrl = frmmain.usrctrlsavingsaccount 'Saving a reference of the instance on each object instance allows for multiple instances
                ' Paging reflects the page the API returned.
                .Page = JsonRequest1.JsonPage
                .TotalPages = JsonRequest1.JsonTotalPages
                .lblnavigation.Text = "Page " & JsonRequest1.JsonPage & " of " & JsonRequest1.JsonTotalPages
            End With

        Catch ex As Exception
            Throw New Exception(ex.Message)

        End Try
    End Sub



End Class
