''' <summary>
''' Loads shares accounts from the shares_accounts resource in one of two ways: a filtered page
''' listed in a ListView with the accounts pagination control updated, or one record kept in Account
''' for callers to read. Errors are rethrown as plain Exceptions carrying only the message.
''' </summary>
Public Class SharesAccounts
    Public Account

    Public Sub ShowRecords(lbox As ListView, strparams As String)
        PopulateLstBox(lbox, strparams)
    End Sub

    ''' <summary>
    ''' Clears the list first, so the counter i matches each new item's index.
    ''' </summary>
    Public Sub PopulateLstBox(lbox As ListView, strparams As String)
        Try
            lbox.Items.Clear()
            Dim json As New JSONRequest
            json.ResourcePath = "shares_accounts"
            json.GetRecords(strparams)
            Dim i As Integer = 0
            For Each item In json.JsonArray
                lbox.Items.Add(item("account_id"))
                lbox.Items(i).Tag = item("account_id")
                ' Even rows get Gainsboro and odd rows White, giving alternating stripes.
                If i Mod 2 = 0 Then
                    lbox.Items(lbox.Items.Count - 1).BackColor = Color.Gainsboro
                Else : lbox.Items(lbox.Items.Count - 1).BackColor = Color.White
                End If
                With lbox.Items(lbox.Items.Count - 1).SubItems
                    .Add(item("office_name"))

                    ' Client type 1 shows the joined first, middle and last names; any other type
                    ' shows business_name.
                    If item("client_type_id") = 1 Then
                        .Add(item("first_name") & " " & item("middle_name") & " " & item("last_name"))
                    Else : .Add(item("business_name"))
                    End If

                    .Add(item("product_name"))
                    .Add(item("currency_code") & " " & Format(Math.Round(CDbl(item("account_balance")), 2), "#,##0.00"))
                    .Add(item("status_type_name"))
                End With
                i += 1
            Next

            ' Paging state comes from the same response, so the navigation text reads, for
            ' example, 'Page 2 of 5'.
            With frmmain.usrctrlaccounts.usrctrlpagination
                .UsrCtrl = frmmain.usrctrlaccounts
                .Page = json.JsonPage
                .TotalPages = json.JsonTotalPages
                .lblnavigation.Text = "Page " & json.JsonPage & " of " & json.JsonTotalPages
            End With

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    Public Sub GetRecord(ResourceId As Double)
        Try
            Dim json As New JSONRequest
            json.ResourcePath = "shares_accounts"
            json.GetRecord(ResourceId)
            Account = json.JsonObj

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub
End Class
