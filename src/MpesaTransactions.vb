''' <summary>
''' Loads payment records from the mpesa_transactions resource into a ListView, one row per record,
''' and pushes the page number and total pages returned with the batch into the extensions
''' pagination control. ShowRecords only forwards to PopulateLstBox, and GetRecord requests a single
''' record by id. Any failure is rethrown as a new Exception that carries only the original message.
''' </summary>
Public Class MpesaTransactions

    Public Sub ShowRecords(lbox As ListView, strparams As String)
        Call PopulateLstBox(lbox, strparams)
    End Sub

    Public Sub PopulateLstBox(lbox As ListView, strparams As String)

        Try
            lbox.Items.Clear()

            Dim http As New JSONRequest
            http.ResourcePath = "mpesa_transactions"
            http.GetRecords(strparams)

            Dim n As Integer = 0
            For Each item In http.JsonArray
                With lbox
                    .Items.Add(item("payment_id"))
                    ' The list is cleared first, so n stays equal to the index of the row just
                    ' added, and each Tag keeps that row's payment_id.
                    .Items(n).Tag = item("payment_id")

                    If n Mod 2 = 0 Then
                        .Items(.Items.Count - 1).BackColor = Color.Gainsboro
                    Else
                        .Items(.Items.Count - 1).BackColor = Color.White
                    End If

                    With .Items(.Items.Count - 1).SubItems
                        .Add(item("trans_id"))
                        .Add(item("transaction_date"))
                        .Add(item("first_name") & " " & item("middle_name") & " " & item("last_name"))
                        .Add(item("account_no"))
                        ' CDbl and then "#,##0.00" turn 1234.5 into "1,234.50", and a non-numeric
                        ' amount makes CDbl throw.
                        .Add(Format(CDbl(item("amount")), "#,##0.00"))
                        .Add(Format(CDbl(item("mpesa_account_balance")), "#,##0.00"))
                    End With
                End With
                n += 1
            Next

            With frmmain.usrctrlextensions.usrctrlpagination
                .UsrCtrl = frmmain.usrctrlextensions
                .Page = http.JsonPage
                .TotalPages = http.JsonTotalPages
                .lblnavigation.Text = "Page " & http.JsonPage & " of " & http.JsonTotalPages
            End With

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Sub

    Public Sub GetRecord(ResourceId As Double)

        Try
            Dim http As New JSONRequest
            http.ResourcePath = "mpesa_transactions"
            http.GetRecord(ResourceId)
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Sub

End Class
