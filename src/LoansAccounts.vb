''' <summary>
''' Fetches loan accounts from the server's loans_accounts resource through JSONRequest.
''' PopulateLstBox lists one page of accounts into a ListView supplied by the caller and updates the
''' accounts screen's pagination control. GetRecord fetches one account and keeps its JSON object in
''' the Account field for other code to read. Each call builds its own JSONRequest, so Account is
''' the only state kept between calls.
''' </summary>
Public Class LoansAccounts

    ''' <summary>
    ''' Holds the JSON object of the account last fetched by GetRecord; it is Nothing until
    ''' GetRecord has run and is replaced by each later call.
    ''' </summary>
    Public Account
    Public Sub ShowRecords(ByVal lbox As ListView, ByVal strparams As String)
        PopulateLstBox(lbox, strparams)
    End Sub

    ''' <summary>List View</summary>
    ''' <remarks>Populates the loans accounts into the ListView</remarks>
    Public Sub PopulateLstBox(ByVal lbox As ListView, ByVal strparams As String)

        Dim JSONDot As JSONRequest
        Dim Count As Integer
        Try
            lbox.Items.Clear()
            JSONDot = New JSONRequest
            JSONDot.ResourcePath = "loans_accounts"
            JSONDot.GetRecords(strparams)
            ' The list is cleared again after the request returns, so each item's index matches
            ' Count in the loop below.
            lbox.Items.Clear()
            Count = 0
            For Each JsonObj In JSONDot.JsonArray
                With lbox
                    .Items.Add(JsonObj("account_id"))
                    .Items(Count).Tag = JsonObj("account_id")
                    ''Set the background rows color to differentiate each row.
                    If Count Mod 2 = 0 Then
                        .Items(.Items.Count - 1).BackColor = Color.Gainsboro
                    Else
                        .Items(.Items.Count - 1).BackColor = Color.White
                    End If
                    With .Items(.Items.Count - 1).SubItems
                        .Add(JsonObj("office_name"))
                        ' Client type 1 is shown as the first, middle and last names joined by
                        ' spaces, and any other type as the business name; an empty middle name
                        ' leaves two spaces between the other names.
                        If JsonObj("client_type_id") = 1 Then
                            .Add(JsonObj("first_name") & " " & JsonObj("middle_name") & " " & JsonObj("last_name"))
                        Else
                            .Add(JsonObj("business_name"))
                        End If
                        .Add(JsonObj("product_name"))
                        ' The balance is rounded to two places and then formatted with separators,
                        ' so 1234.567 becomes 1,234.57, shown after the currency code and a space.
                        .Add(JsonObj("currency_code") & " " & Format(Math.Round(CDbl(JsonObj("account_balance")), 2), "#,##0.00"))
                        .Add(JsonObj("status_type_name"))
                    End With
                End With

                Count = Count + 1
            Next

            With frmmain.usrctrlaccounts.usrctrlpagination
                .UsrCtrl = frmmain.usrctrlaccounts
                .Page = JSONDot.JsonPage
                .TotalPages = JSONDot.JsonTotalPages
                .lblnavigation.Text = "Page " & JSONDot.JsonPage & " of " & JSONDot.JsonTotalPages
            End With
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>Reads access  Account Resource</summary> 
    ''' <remarks>Others use this data to populate the UI</remarks>
    Public Sub GetRecord(ByVal ResourceId As Double)
        Try
            Dim JSONDot As New JSONRequest
            JSONDot.ResourcePath = "loans_accounts"
            JSONDot.GetRecord(ResourceId)
            ' Account takes the fetched object, so callers should read it only after this method
            ' returns.
            Account = JSONDot.JsonObj
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub
End Class
