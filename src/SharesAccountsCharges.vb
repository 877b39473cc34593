''' <summary>
''' Loads shares account charges from the shares_accounts_charges resource in three ways: a filtered
''' page listed in a ListView, one record copied into frmcreatecharge for editing, or the raw array
''' kept in Charges. Each path builds its own JSONRequest, sets the resource path and then reads the
''' parsed result. Errors are rethrown as plain Exceptions carrying only the message.
''' </summary>
Public Class SharesAccountsCharges
    Public Charges

    Public Sub ShowRecords(lbox As ListView, strparams As String)
        PopulateLstBox(lbox, strparams)
    End Sub

    Public Sub PopulateLstBox(lbox As ListView, strparams As String)
        Try
            lbox.Items.Clear()
            Dim json As New JSONRequest
            json.ResourcePath = "shares_accounts_charges"
            json.GetRecords(strparams)
            Dim i As Integer = 0
            For Each item In json.JsonArray
                ' transaction_date is converted to a DateTime and shown in dd/MMM/yyyy form.
                Dim dt As New DateTime
                dt = item("transaction_date")
                lbox.Items.Add(dt.ToString("dd/MMM/yyyy"))
                ' ONE TIME charges go into the ListView's second group and every other frequency
                ' into the first, so the list needs at least two groups defined.
                If item("frequency") = "ONE TIME" Then
                    lbox.Items(lbox.Items.Count - 1).Group = lbox.Groups(1)
                Else : lbox.Items(lbox.Items.Count - 1).Group = lbox.Groups(0)
                End If

                lbox.Items(i).Tag = item("account_charge_id")
                If i Mod 2 = 0 Then
                    lbox.Items(lbox.Items.Count - 1).BackColor = Color.Gainsboro
                Else : lbox.Items(lbox.Items.Count - 1).BackColor = Color.White
                End If
                With lbox.Items(lbox.Items.Count - 1).SubItems
                    .Add(item("charge_name"))
                    .Add(item("charge_type"))
                    .Add(item("time_of_charge"))

                    ' FIXED AMOUNT shows a currency amount such as 'USD 1,250.00'; any other
                    ' method shows a rate such as '2.50% OF' followed by rate_basis.
                    If item("calculation_method") = "FIXED AMOUNT" Then
                        .Add(item("currency_code") & " " & Format(CDbl(item("amount_or_rate")), "#,##0.00"))
                    Else : .Add(Format(CDbl(item("amount_or_rate")), "#,##0.00") & "% OF " & item("rate_basis"))
                    End If
                    .Add(item("is_active"))
                End With
                i += 1
            Next

            With frmmain.usrctrlsharesaccount.usrctrlpagination
                .UsrCtrl = frmmain.usrctrlsharesaccount
                .Page = json.JsonPage
                .TotalPages = json.JsonTotalPages
                .lblnavigation.Text = "Page " & json.JsonPage & " of " & json.JsonTotalPages
            End With

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Opens frmcreatecharge in update mode and fills its fields from the fetched charge;
    ''' ResourceId is set from charge_id, not from the id passed in.
    ''' </summary>
    Public Sub EditRecord(ResourceId As Double)
        Try

            Dim json As New JSONRequest
            json.ResourcePath = "shares_accounts_charges"
            json.GetRecord(ResourceId)
            With frmcreatecharge
                .Show()
                .btnsave.Text = "&UPDATE"
                .lblformtitlebar.Text = "Update Charge"

                .ResourceId = json.JsonObj("charge_id")
                .txtchargename.Text = json.JsonObj("charge_name")
                .cboappliesto.Text = json.JsonObj("applies_to")
                .txtchargename.Text = json.JsonObj("charge_name")
                .cbochargetype.Text = json.JsonObj("charge_type")
                .cbofrequency.Text = json.JsonObj("frequency")
                .txtgraceperiod.Text = json.JsonObj("grace_period_days")
                ' Amounts pass through CDbl, so the text boxes show numeric values rather than the
                ' raw JSON text.
                .txtmaxcharge.Text = CDbl(json.JsonObj("max_charge"))
                .txtmincharge.Text = CDbl(json.JsonObj("min_charge"))
                .cbotimeofcharge.Text = json.JsonObj("time_of_charge")
                .cbocalculationmethod.Text = json.JsonObj("calculation_method")
                .txtamountorrate.Text = CDbl(json.JsonObj("amount_or_rate"))
                .cboratebasis.Text = json.JsonObj("rate_basis")

                ' Only an is_active of exactly 'Y' selects ACTIVE; any other value, including
                ' empty, selects INACTIVE.
                If json.JsonObj("is_active") = "Y" Then
                    .cboactive.Text = "ACTIVE"
                Else : .cboactive.Text = "INACTIVE"
                End If
                .cbocurrencies.Text = json.JsonObj("currency_name")
                .cboglaccount.Text = json.JsonObj("gl_account_name")
            End With

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Keeps the whole returned array in Charges without touching any control.
    ''' </summary>
    Public Sub LoadCharges(strparams)
        Try
            Dim json As New JSONRequest
            json.ResourcePath = "shares_accounts_charges"
            json.GetRecords(strparams)
            Charges = json.JsonArray
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub
End Class
