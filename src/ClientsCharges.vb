' Fills a list view with one row per charge from the "clients_charges" resource, using the query
' string passed to ShowRecords, and then updates the pager on the main form's client account
' control. Each row shows the transaction date, charge name, type, timing, a formatted amount or
' rate, and the active flag, with client_charge_id kept in the row's Tag.
Imports System.Web.Script.Serialization

Public Class ClientsCharges
#Region "ShowRecords"
    Public Sub ShowRecords(ByVal lbox As ListView, ByVal strparams As String)
        PopulateLstBox(lbox, strparams)
    End Sub
#End Region

#Region "PLACEHOLDERS"

    Public Sub PopulateLstBox(ByVal lbox As ListView, ByVal strparams As String)
        Try
            lbox.Items.Clear()

            Dim jsonhttprequest As New JSONRequest
            jsonhttprequest.ResourcePath = "clients_charges"
            jsonhttprequest.GetRecords(strparams)

            Dim inc As Integer = 0
            For Each keyvaluepair In jsonhttprequest.JsonArray
                With lbox
                    ' The date is converted with CDate and shown as day, abbreviated month and
                    ' four-digit year; a value that CDate cannot parse throws and is rethrown from
                    ' the Catch.
                    .Items.Add(CDate(keyvaluepair("transaction_date")).ToString("dd/MMM/yyyy"))
                    .Items.Item(inc).Tag = keyvaluepair("client_charge_id")

                    If inc Mod 2 = 0 Then
                        .Items.Item(.Items.Count - 1).BackColor = Color.Gainsboro
                    Else
                        .Items.Item(.Items.Count - 1).BackColor = Color.White
                    End If

                    With .Items.Item(.Items.Count - 1).SubItems
                        .Add(keyvaluepair("charge_name"))

                        .Add(keyvaluepair("charge_type"))
                        .Add(keyvaluepair("time_of_charge"))

                        ' A FIXED AMOUNT charge shows the currency symbol and then the amount, so
                        ' 1234.5 appears as the symbol followed by "1,234.50"; any other method
                        ' shows a rate such as 2.5 as "2.50% OF " plus rate_basis.
                        If keyvaluepair("calculation_method") = "FIXED AMOUNT" Then
                            .Add(keyvaluepair("currency_symbol") & " " & Format(CDbl(keyvaluepair("amount_or_rate")), "#,##0.00"))
                        Else
                            .Add(Format(CDbl(keyvaluepair("amount_or_rate")), "#,##0.00") + "% OF " & keyvaluepair("rate_basis"))
                        End If

                        .Add(keyvaluepair("is_active"))

                    End With
                End With
                inc += 1
            Next

            ' ClientsToBusinesses also uses this pager, so whichever list was filled last sets its
            ' page values.
            With frmmain.usrctrlclientaccount.Pagination
                .UsrCtrl = frmmain.usrctrlclientaccount
                .Page = jsonhttprequest.JsonPage
                .TotalPages = jsonhttprequest.JsonTotalPages
                .lblnavigation.Text = "Page " + CStr(jsonhttprequest.JsonPage) + " of " + CStr(jsonhttprequest.JsonTotalPages)
            End With

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

#End Region

End Class
