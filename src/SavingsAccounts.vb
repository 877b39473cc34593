''' <summary>
''' Loads savings account records from the "savings_accounts" resource through JSONRequest, either
''' as a page of rows written into a ListView or as a single record stored in SavingsAccountData.
''' ShowRecords only forwards to PopulateLstBox, which clears the list, fetches with the caller's
''' query parameters, adds one row per JSON object and then pushes the page number and page count
''' into the accounts pagination control on frmmain. Rows alternate Gainsboro and White backgrounds
''' by position, starting with Gainsboro. The holder column joins the first, middle and last names
''' when client_type_id is 1, and shows business_name otherwise. A balance of 1234.567 is rounded
''' and shown after the currency code as 1,234.57. Both methods rethrow failures as a new Exception
''' carrying only the message, so the original exception type and stack trace do not reach the
''' caller.
''' </summary>
Public Class SavingsAccounts
    Public SavingsAccountData

    Public Sub ShowRecords(lbox As Windows.Forms.ListView, strparams As String)
        PopulateLstBox(lbox, strparams)
    End Sub

    Public Sub PopulateLstBox(lbox As Windows.Forms.ListView, strparams As String)
        Try
            lbox.Items.Clear()
            Dim JsonRec As New JSONRequest
            JsonRec.ResourcePath = "savings_accounts"
            JsonRec.GetRecords(strparams)

            Dim JsonLoopIndex As Integer = 0

            For Each JsonObject In JsonRec.JsonArray

                With lbox
                    .Items.Add(JsonObject("account_id"))
                    .Items(JsonLoopIndex).Tag = JsonObject("account_id")

                    If JsonLoopIndex Mod 2 = 0 Then
                        .Items(.Items.Count - 1).BackColor = System.Drawing.Color.Gainsboro
                    Else
                        .Items(.Items.Count - 1).BackColor = System.Drawing.Color.White
                    End If

                    With .Items(.Items.Count - 1).SubItems
                        .Add(JsonObject("office_name"))

                        If JsonObject("client_type_id") = 1 Then
                            .Add(JsonObject("first_name") & " " & JsonObject("middle_name") & " " & JsonObject("last_name"))
                        Else
                            .Add(JsonObject("business_name"))
                        End If

                        .Add(JsonObject("product_name"))
                        .Add(JsonObject("currency_code") & " " & Format(Math.Round(CDbl(JsonObject("account_balance")), 2), "#,##0.00"))
                        .Add(JsonObject("status_type_name"))
                    End With

                    JsonLoopIndex += 1

                End With
            Next

            With frmmain.usrctrlaccounts.usrctrlpagination
                .UsrCtrl = frmmain.usrctrlaccounts
                .Page = JsonRec.JsonPage
                .TotalPages = JsonRec.JsonTotalPages
                .lblnavigation.Text = "Page " & JsonRec.JsonPage & " of " & JsonRec.JsonTotalPages
            End With
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    Public Sub GetRecord(ResourceId As Double)
        Try
            Dim JsonRec As New JSONRequest
            JsonRec.ResourcePath = "savings_accounts"
            JsonRec.GetRecord(ResourceId)
            SavingsAccountData = JsonRec.JsonObj
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub
End Class
