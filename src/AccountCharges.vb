''' <summary>
''' Lists a product's charges on the create-account screens and opens frmapplycharge to edit one
''' charge of a client or an account. AppliesTo is CLIENTS, SAVINGS, LOANS or SHARES; ResourcePath
''' is "charges" for the list and the account-charges resource (e.g. savings_accounts_charges) for
''' editing.
''' </summary>
Public Class AccountCharges
    Public AppliesTo As String
    Public ResourcePath As String

#Region "PLACEHOLDERS"

    ''' <summary>
    ''' charges is the product's array of charge ids. Each charge is fetched by id and shown in the
    ''' create-account column order: CHARGE TYPE, CHARGE NAME, FREQUENCY, CHARGE TIME, AMOUNT/RATE.
    ''' No pager is touched.
    ''' </summary>
    Public Sub PopulateLstBox(ByVal lbox As ListView, ByVal charges As Object)
        Try
            lbox.Items.Clear()

            If charges Is Nothing Then Exit Sub

            Dim inc As Integer = 0
            For Each chargeid In charges
                Dim jsonhttprequest As New JSONRequest
                jsonhttprequest.ResourcePath = ResourcePath
                jsonhttprequest.GetRecord(chargeid)

                Dim keyvaluepair As Object = jsonhttprequest.JsonObj

                With lbox
                    .Items.Add(keyvaluepair("charge_type"))
                    .Items.Item(.Items.Count - 1).Tag = keyvaluepair("charge_id")

                    If inc Mod 2 = 0 Then
                        .Items.Item(.Items.Count - 1).BackColor = Color.Gainsboro
                    Else
                        .Items.Item(.Items.Count - 1).BackColor = Color.White
                    End If

                    With .Items.Item(.Items.Count - 1).SubItems
                        .Add(keyvaluepair("charge_name"))
                        .Add(keyvaluepair("frequency"))
                        .Add(keyvaluepair("time_of_charge"))

                        ' A fixed amount shows the currency first, e.g. "KES 1,250.00"; a rate shows
                        ' e.g. "2.50% OF " followed by the rate basis.
                        If keyvaluepair("calculation_method") = "FIXED AMOUNT" Then
                            .Add(keyvaluepair("currency_code") & " " & Format(CDbl(keyvaluepair("amount_or_rate")), "#,##0.00"))
                        Else
                            .Add(Format(CDbl(keyvaluepair("amount_or_rate")), "#,##0.00") & "% OF " & keyvaluepair("rate_basis"))
                        End If
                    End With
                End With
                inc += 1
            Next

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

#End Region

#Region "EDIT RECORD"

    ''' <summary>
    ''' ResourceId is the client or account charge id (the charges list row Tag). A new
    ''' frmapplycharge is used, so the default instance that the ADD CHARGE buttons open with
    ''' ShowDialog keeps its "&amp;SAVE" caption. Saving PUTs ResourcePath/ResourceId.
    ''' </summary>
    Public Sub EditRecord(ByVal ResourceId As Double)
        Try
            Dim jsonhttprequest As New JSONRequest
            jsonhttprequest.ResourcePath = ResourcePath
            jsonhttprequest.GetRecord(ResourceId)

            Dim frmcharge As New frmapplycharge
            With frmcharge
                ' Load fills the charges combo from AppliesTo, so both are set before Show.
                .AppliesTo = AppliesTo
                .Resource = ResourcePath
                .Show(frmmain)

                .ResourceId = ResourceId
                .EditMode = "UPDATE"
                .btnsave.Text = "&UPDATE"
                .lblformtitlebar.Text = "Update Charge"

                ' Picking the charge fills its defaults and locks cboactive, so the saved values
                ' are put back after it.
                .cbocharges.SelectedValue = CInt(jsonhttprequest.JsonObj("charge_id"))
                .cbocharges.Enabled = False
                ' Setting the date restores the visible format, so the date check passes.
                .txtdate.Value = CDate(jsonhttprequest.JsonObj("transaction_date"))
                .txtamountorrate.Text = CDbl(jsonhttprequest.JsonObj("amount_or_rate"))

                If jsonhttprequest.JsonObj("is_active") = "Y" Then
                    .cboactive.Text = "ACTIVE"
                Else
                    .cboactive.Text = "INACTIVE"
                End If
                .cboactive.Enabled = True
            End With

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

#End Region

End Class
