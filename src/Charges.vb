''' <summary>
''' Reads charge definitions from the "charges" resource through JSONRequest and shows them in
''' Windows Forms controls. PopulateLstBox builds a striped ListView whose columns depend on
''' IsAccount, formats the amount according to the calculation method, and then updates the charges
''' pagination control; ShowRecords calls it with IsAccount False. PopulateCombobox binds a
''' charge-name-to-id list that it fetches anew on each call. EditRecord loads one charge into the
''' charge form with most of its defining fields locked, and GetRecord stores one charge in the
''' public JsonObj field. All failures are rethrown as a plain Exception that keeps only the
''' message.
''' </summary>
Public Class Charges
    ''' <summary>
    ''' Late-bound, and Nothing until GetRecord succeeds; each GetRecord call replaces it.
    ''' </summary>
    Public JsonObj
    Sub ShowRecords(lbox As ListView, strparams As String)
        Call PopulateLstBox(lbox, strparams, False)
    End Sub

    ''' <summary>
    ''' With IsAccount True the sub-item columns are type, frequency, time of charge and amount;
    ''' with False they are type, applies-to, frequency and amount, so the ListView headers must
    ''' match the chosen mode.
    ''' </summary>
    Public Sub PopulateLstBox(lbox As ListView, strparams As String, IsAccount As Boolean)

        Try

            lbox.Items.Clear()

            Dim mrequest As New JSONRequest
            mrequest.ResourcePath = "charges"
            mrequest.GetRecords(strparams)

            lbox.Items.Clear()

            Dim idx As Integer = 0

            For Each myjobj In mrequest.JsonArray
                With lbox
                    .Items.Add(myjobj("charge_name"))
                    .Items(idx).Tag = myjobj("charge_id")
                    If idx Mod 2 = 0 Then
                        .Items(.Items.Count - 1).BackColor = System.Drawing.Color.Gainsboro
                    Else
                        .Items(.Items.Count - 1).BackColor = System.Drawing.Color.White
                    End If

                    'Add sub-items
                    With .Items(.Items.Count - 1).SubItems
                        .Add(myjobj("charge_type"))
                        If Not IsAccount Then
                            .Add(myjobj("applies_to"))
                        End If
                        .Add(myjobj("frequency"))
                        If IsAccount Then
                            .Add(myjobj("time_of_charge"))
                        End If
                        ' Only the exact text "FIXED AMOUNT" takes the currency branch, and every
                        ' other calculation method is shown as a percentage.
                        If myjobj("calculation_method") = "FIXED AMOUNT" Then
                            ' For example, currency USD with an amount of 1500 displays "USD
                            ' 1,500.00"; a non-numeric amount makes CDbl throw, and the catch
                            ' below rethrows it.
                            .Add(myjobj("currency_code") & " " & Format(CDbl(myjobj("amount_or_rate")), "#,##0.00"))
                        Else
                            ' For example, a rate of 2.5 displays "2.50% OF " followed by the
                            ' rate_basis text.
                            .Add(Format(CDbl(myjobj("amount_or_rate")), "#,##0.00") & "% OF " & myjobj("rate_basis"))
                        End If
                    End With

                End With

                idx = idx + 1
            Next

            With frmmain.usrctrlcharges.usrctrlpagination
                .UsrCtrl = frmmain.usrctrlcharges
                .Page = mrequest.JsonPage
                .TotalPages = mrequest.JsonTotalPages
                .lblnavigation.Text = "Page " & mrequest.JsonPage & " of " & mrequest.JsonTotalPages
            End With

        Catch ex As Exception
            ' Only the message survives; the original exception type and stack trace are dropped.
            Throw New Exception(ex.Message)
        End Try

    End Sub

    Public Sub PopulateCombobox(cbox As ComboBox, strdefaultvalue As String, strparams As String)

        Try

            Dim mrequest As New JSONRequest
            mrequest.ResourcePath = "charges"
            ' strparams is passed through unchanged, so the combo lists only the charges that
            ' match the caller's filter.
            mrequest.GetRecords(strparams)

            ' Keys must be unique, so a repeated charge name, or one equal to strdefaultvalue,
            ' makes Add throw; the default entry maps to 0.
            Dim mycoll As New Dictionary(Of String, Integer)()

            'Add first item
            mycoll.Add(strdefaultvalue, 0)
            For Each myrec In mrequest.JsonArray
                mycoll.Add(myrec("charge_name"), myrec("charge_id"))
            Next

            With cbox
                .DisplayMember = "Key"
                .ValueMember = "Value"
                .DataSource = New BindingSource(mycoll, Nothing)
                .Text = strdefaultvalue

            End With

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Sub

    Public Sub EditRecord(ResourceId As Double)

        Try

            Dim obj As New JSONRequest
            obj.ResourcePath = "charges"
            obj.GetRecord(ResourceId)

            ' Fields that define the charge are disabled after filling, and only max charge, min
            ' charge, amount or rate, active status and GL account stay editable.
            With frmcreatecharge
                .Show()
                .btnsave.Text = "&UPDATE"
                .lblformtitlebar.Text = "Update Charge"
                .ResourceId = obj.JsonObj("charge_id")
                .txtchargename.Text = obj.JsonObj("charge_name")
                .txtchargename.Enabled = False
                .cboappliesto.Text = obj.JsonObj("applies_to")
                .cboappliesto.Enabled = False
                .cbochargetype.Text = obj.JsonObj("charge_type")
                .cbochargetype.Enabled = False
                .cbofrequency.Text = obj.JsonObj("frequency")
                .cbofrequency.Enabled = False
                .txtgraceperiod.Text = obj.JsonObj("grace_period")
                .txtgraceperiod.Enabled = False
                ' CDbl converts the JSON values to numbers before they are shown; a non-numeric
                ' value throws, and the catch rethrows it.
                .txtmaxcharge.Text = CDbl(obj.JsonObj("max_charge"))
                .txtmincharge.Text = CDbl(obj.JsonObj("min_charge"))
                .cbotimeofcharge.Text = obj.JsonObj("time_of_charge")
                .cbotimeofcharge.Enabled = False
                .cbocalculationmethod.Text = obj.JsonObj("calculation_method")
                .cbocalculationmethod.Enabled = False
                .txtamountorrate.Text = CDbl(obj.JsonObj("amount_or_rate"))
                .cboratebasis.Text = obj.JsonObj("rate_basis")
                .cboratebasis.Enabled = False
                ' Only "Y" counts as active; any other value shows INACTIVE.
                If obj.JsonObj("is_active") = "Y" Then
                    .cboactive.Text = "ACTIVE"
                Else
                    .cboactive.Text = "INACTIVE"
                End If
                .cbocurrencies.Text = obj.JsonObj("currency_code")
                .cbocurrencies.Enabled = False
                ' SelectedValue matches against the combo's bound values, so cboglaccount must
                ' already be bound with account ids as its values for this to select anything.
                .cboglaccount.SelectedValue = obj.JsonObj("gl_account_id")
            End With


        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try


    End Sub

    Public Sub GetRecord(ResourceId As Double)

        Try

            Dim obj As New JSONRequest
            obj.ResourcePath = "charges"
            obj.GetRecord(ResourceId)

            ' Only the parsed object is kept, and callers read the record through this field once
            ' the call returns.
            JsonObj = obj.JsonObj

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Sub

End Class
