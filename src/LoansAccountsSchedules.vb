''' <summary>
''' Loads a page of a loan account's repayment schedule from the "loans_accounts_schedules" resource
''' into a ListView and keeps a running total of principal and interest as the rows are added. After
''' the loop, those totals and the page position go to the loan account control on the main form, so
''' the labels and pager match the rows on screen. ShowRecords only hands off to PopulateLstBox.
''' EditRecord reads one record from the "loans_accounts_charges" resource and fills the charge form
''' in update mode.
''' </summary>
Public Class LoansAccountsSchedules
    Public Sub ShowRecords(lbox As ListView, strparams As String)
        PopulateLstBox(lbox, strparams)
    End Sub

    Public Sub PopulateLstBox(lbox As ListView, strparams As String)
        Try
            ' The list is cleared first, so intx starts out equal to the index of each newly added
            ' item; the Tag and colour lookups below depend on that.
            lbox.Items.Clear()
            Dim objjson As JSONRequest = New JSONRequest
            objjson.ResourcePath = "loans_accounts_schedules"
            objjson.GetRecords(strparams)
            Dim intx As Integer = 0
            Dim dblprincipal As Double
            Dim dblinterest As Double
            For Each rec In objjson.JsonArray
                ' These sums cover only the rows on the current page, because GetRecords fetches
                ' one page.
                dblprincipal += rec("principal_original")
                dblinterest += rec("interest_original")

                With lbox
                    .Items.Add(rec("installment_no"))
                    .Items.Item(intx).Tag = rec("schedule_id")
                    ' Even rows get Gainsboro and odd rows get White, which gives alternating row
                    ' shading.
                    If intx Mod 2 = 0 Then .Items.Item(.Items.Count - 1).BackColor = Color.Gainsboro _
                    Else .Items.Item(.Items.Count - 1).BackColor = Color.White

                    With .Items.Item(.Items.Count - 1).SubItems
                        Dim dtins As Date = New Date
                        dtins = rec("installment_date")

                        .Add(dtins)
                        .Add(Format(CDbl(rec("principal_original")), "#,##0.00"))
                        .Add(Format(CDbl(rec("interest_original")), "#,##0.00"))
                        .Add(Format(CDbl(rec("fee_derived")), "#,##0.00"))
                        .Add(Format(CDbl(rec("penalty_derived")), "#,##0.00"))
                        ' The amount due is all four components added together, for example 1,000
                        ' principal + 50 interest + 10 fee + 0 penalty = 1,060.00.
                        Dim installment As Double = CDbl(rec("principal_original")) + CDbl(rec("interest_original")) + CDbl(rec("fee_derived")) + CDbl(rec("penalty_derived"))
                        .Add(Format(installment, "#,##0.00"))

                        ' Waived interest counts as paid, so with 500 principal paid, 40 interest
                        ' paid and 10 waived, paid is 550 and the last column shows 1,060 - 550 =
                        ' 510.00.
                        Dim paid As Double = CDbl(rec("principal_paid")) + CDbl(rec("interest_paid")) + CDbl(rec("interest_waived")) + CDbl(rec("fee_paid")) + CDbl(rec("penalty_paid"))
                        .Add(Format(paid, "#,##0.00"))
                        .Add(Format(installment - paid, "#,##0.00"))
                    End With
                End With
                intx += 1
            Next
            ' The totals are assigned as raw Doubles and converted to text implicitly, so they are
            ' not given the "#,##0.00" format used in the rows.
            frmmain.usrctrlloanaccount.lblprincipal.Text = dblprincipal
            frmmain.usrctrlloanaccount.lblinterest.Text = dblinterest

            With frmmain.usrctrlloanaccount.usrctrlpagination
                .UsrCtrl = frmmain.usrctrlloanaccount
                .Page = objjson.JsonPage
                .TotalPages = objjson.JsonTotalPages
                .lblnavigation.Text = "Page " & objjson.JsonPage & " of " & objjson.JsonTotalPages
            End With
        Catch ex As Exception
            ' Any failure is rethrown as a plain Exception that carries only the original message.
            Throw New Exception(ex.Message)
        End Try
    End Sub

    Public Sub EditRecord(ResourceId As Double)
        Try
            Dim objjson As JSONRequest = New JSONRequest
            objjson.ResourcePath = "loans_accounts_charges"
            objjson.GetRecord(ResourceId)
            With frmcreatecharge
                .Show()
                .btnsave.Text = "&UPDATE"
                .lblformtitlebar.Text = "Update Charge"
                ' ResourceId is kept on the form so that saving with the UPDATE caption targets
                ' this charge.
                .ResourceId = objjson.JsonObj("charge_id")
                .txtchargename.Text = objjson.JsonObj("charge_name")
                .cboappliesto.Text = objjson.JsonObj("applies_to")
                .txtchargename.Text = objjson.JsonObj("charge_name")
                .cbochargetype.Text = objjson.JsonObj("charge_type")
                .cbofrequency.Text = objjson.JsonObj("frequency")
                .txtgraceperiod.Text = objjson.JsonObj("grace_period_days")
                .txtmaxcharge.Text = CDbl(objjson.JsonObj("max_charge"))
                .txtmincharge.Text = CDbl(objjson.JsonObj("min_charge"))
                .cbotimeofcharge.Text = objjson.JsonObj("time_of_charge")
                .cbocalculationmethod.Text = objjson.JsonObj("calculation_method")
                .txtamountorrate.Text = CDbl(objjson.JsonObj("amount_or_rate"))
                .cboratebasis.Text = objjson.JsonObj("rate_basis")
                ' The flag "Y" shows ACTIVE, and any other value shows INACTIVE.
                If objjson.JsonObj("is_active") = "Y" Then .cboactive.Text = "ACTIVE" _
                Else .cboactive.Text = "INACTIVE"
                .cbocurrencies.Text = objjson.JsonObj("currency_name")
                .cboglaccount.Text = objjson.JsonObj("gl_account_name")
            End With
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Sub
End Class
