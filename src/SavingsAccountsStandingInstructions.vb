''' <summary>
''' Lists and edits the standing instructions on savings accounts through the
''' "savings_accounts_standing_instructions" resource path of JSONRequest. PopulateLstBox clears the
''' ListView, adds one striped row per instruction with its created date, credit account id and
''' type, amount or shares and active flag, tags each row with standing_instructions_id, and then
''' updates the savings account pagination bar. EditRecord loads one instruction and fills
''' frmcreatestandinginstructions for updating. Errors are rethrown as a plain Exception with the
''' same message, so callers lose the original exception type.
''' </summary>
Public Class SavingsAccountsStandingInstructions

    Public Sub ShowRecords(ByVal lbox As ListView, ByVal strparams As String)
        PopulateLstBox(lbox, strparams)
    End Sub

    Public Sub PopulateLstBox(ByVal lbox As ListView, ByVal strparams As String)
        Try
            lbox.Items.Clear()

            ' API instance
            Dim JsonRequest1 As New JSONRequest
            JsonRequest1.ResourcePath = "savings_accounts_standing_instructions"
            JsonRequest1.GetRecords(strparams)

            ' Populate the Listview
            Dim n As Integer = 0
            ' Each element of JsonArray is indexed by field name, and every row gets its subitems
            ' in the same order as the columns.
            For Each i In JsonRequest1.JsonArray
                With lbox

                    ' Add dates to the listview
                    .Items.Add(i("created_on")) 'Date

                    ' Set tag values
                    .Items(n).Tag = i("standing_instructions_id")


                    ' Format background colour for alternate listview items
                    If n Mod 2 = 0 Then
                        .Items(.Items.Count - 1).BackColor = Color.Gainsboro
                    Else
                        .Items(.Items.Count - 1).BackColor = Color.White
                    End If

                    With .Items(.Items.Count - 1).SubItems
                        ' populate listview items
                        .Add(i("credit_account_id")) ' credit account id
                        .Add(i("credit_account_type")) ' credit account type
                        .Add(i("amount_or_shares")) ' Amount or shares
                        .Add(i("is_active")) ' active flag
                    End With
                End With

                n = n + 1
            Next

            'Pagination
            With frmmain.usrctrlsavingsaccount.usrctrlpagination
                .UsrCtrl = frmmain.usrctrlsavingsaccount 'Saving a reference of the instance on each object instance allows for multiple instances
                .Page = JsonRequest1.JsonPage
                .TotalPages = JsonRequest1.JsonTotalPages
                .lblnavigation.Text = "Page " & JsonRequest1.JsonPage & " of " & JsonRequest1.JsonTotalPages
            End With

        Catch ex As Exception
            Throw New Exception(ex.Message)

        End Try
    End Sub

    Public Sub EditRecord(ByVal ResourceId As Double)
        Try


            ' Instances
            Dim JSONRequest1 As New JSONRequest
            JSONRequest1.ResourcePath = "savings_accounts_standing_instructions"
            JSONRequest1.GetRecord(ResourceId)

            ' The form is shown first and then filled in place, so its fields are set after it is
            ' already visible.
            With frmcreatestandinginstructions
                ' Pop Form
                .Show()
                .btnsave.Text = "&UPDATE"
                .ResourceId = JSONRequest1.JsonObj("standing_instructions_id")
                ' Load Resource
                .txtdate.Value = CDate(JSONRequest1.JsonObj("created_on"))

                .txtcreditaccountid.Text = JSONRequest1.JsonObj("credit_account_id")
                .cbocreditaccounttype.Text = JSONRequest1.JsonObj("credit_account_type")
                ' The credit account type is locked while editing, but the credit account id stays
                ' editable.
                .cbocreditaccounttype.Enabled = False

                .cbofrequency.Text = JSONRequest1.JsonObj("frequency")
                .txtdayofthemonth.Text = JSONRequest1.JsonObj("day_of_the_month")
                ' Day of the week is matched through SelectedValue, so the stored value must equal
                ' a value in the combo's bound list and not its displayed text.
                .cbodayoftheweek.SelectedValue = JSONRequest1.JsonObj("day_of_the_week")
                .txtstartdate.Value = CDate(JSONRequest1.JsonObj("start_date"))
                .txtenddate.Value = CDate(JSONRequest1.JsonObj("end_date"))
                ' The CDbl result is turned back into text, so trailing zeros are dropped, for
                ' example "250.00" shows as 250.
                .txtamountorshares.Text = CDbl(JSONRequest1.JsonObj("amount_or_shares"))

                ' Only "Y" ticks the box, and any other value leaves it unticked.
                If JSONRequest1.JsonObj("is_active") = "Y" Then
                    .chkisactive.Checked = True
                Else
                    .chkisactive.Checked = False
                End If
                .chkisactive.Enabled = True

            End With

        Catch ex As Exception
            Throw New Exception(ex.Message)

        End Try
    End Sub


End Class
