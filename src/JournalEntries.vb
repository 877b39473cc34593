''' <summary>
''' Loads journal entries from the server's journal_entries resource through JSONRequest and shows
''' them on the accounting screen. The list path fills a ListView supplied by the caller from one
''' GET page of results. It then passes that page's number and total page count to the accounting
''' pagination control. The edit path fetches one entry with its item lines, loads it into the
''' create-entries form and switches that form's save button to update mode.
''' </summary>
Public Class JournalEntries
    Public Sub ShowRecords(ByVal lbox As ListView, ByVal strparams As String)
        PopulateLstBox(lbox, strparams)
    End Sub

    ''' <summary>List View</summary>
    ''' <remarks>Populates the JournalEntries into the ListView</remarks>
    Public Sub PopulateLstBox(ByVal lbox As ListView, ByVal strparams As String)

        Dim JSONDot As JSONRequest
        Dim Count As Integer
        Try
            lbox.Items.Clear()
            JSONDot = New JSONRequest
            JSONDot.ResourcePath = "journal_entries"
            JSONDot.GetRecords(strparams)
            Count = 0
            For Each JObj In JSONDot.JsonArray
                With lbox
                    .Items.Add(CDate(JObj("transaction_date")).ToString("dd/MMM/yyyy"))
                    ' Count equals the index of the item just added because the list was cleared
                    ' at the start, so the entry id tag lands on the right row.
                    .Items(Count).Tag = JObj("journal_entry_id")
                    ''Set the background rows color to differentiate each row.
                    If Count Mod 2 = 0 Then
                        .Items(.Items.Count - 1).BackColor = Color.Gainsboro
                    Else
                        .Items(.Items.Count - 1).BackColor = Color.White
                    End If
                    With .Items(.Items.Count - 1).SubItems
                        .Add(JObj("journal_entry_id"))
                        .Add(JObj("gl_account_name"))
                        ' Amounts are shown with thousands separators and two decimals, so a debit
                        ' of 1234.5 appears as 1,234.50.
                        .Add(Format(CDbl(JObj("debit")), "#,##0.00"))
                        .Add(Format(CDbl(JObj("credit")), "#,##0.00"))
                    End With
                End With

                Count = Count + 1
            Next

            ' Runs after the loop so the pagination reflects the page just loaded, for example the
            ' label reads Page 2 of 5.
            With frmmain.usrctrlaccounting.usrctrlpagination
                .UsrCtrl = frmmain.usrctrlaccounting
                .Page = JSONDot.JsonPage
                .TotalPages = JSONDot.JsonTotalPages
                .lblnavigation.Text = "Page " & JSONDot.JsonPage & " of " & JSONDot.JsonTotalPages
            End With
        Catch ex As Exception
            ' Callers receive a plain Exception that carries only the original message.
            Throw New Exception(ex.Message)
        End Try
    End Sub

    Public Sub EditRecord(ByVal ResourceId As Double)
        Try
            Dim JSONDot As New JSONRequest
            JSONDot.ResourcePath = "journal_entries"
            JSONDot.GetRecord(ResourceId)

            With frmmain.usrctrlcreatejournalentries

                ' Defaults are loaded before any field is filled, so the fetched values set below
                ' are the ones left showing.
                .LoadDefaults()
                .ResourceId = JSONDot.JsonObj("journal_entry_id")
                .BringToFront()
                ' The ampersand makes U the button's access key.
                .btnsave.Text = "&UPDATE"
                .txtdate.Value = JSONDot.JsonObj("transaction_date")

                .cbooffices.SelectedValue = JSONDot.JsonObj("office_id")
                .cbocurrencies.SelectedValue = JSONDot.JsonObj("currency_id")

                Dim Count As Integer = 0
                ' Each item line becomes one grid row, with column 0 for the account, 1 for the
                ' description, 2 for the debit and 3 for the credit. Rows(Count) addresses the row
                ' just added only while the grid's filled rows start at index 0 when the loop
                ' begins.
                For Each childrec In JSONDot.JsonObj("journal_entries_items")
                    .dtgrdexpenseitems.Rows.Add()
                    .dtgrdexpenseitems.Rows(Count).Cells(0).Value = GlAccounts.AccountText(.dtgrdexpenseitems.Rows(Count).Cells(0), childrec("gl_account_id"))
                    .dtgrdexpenseitems.Rows(Count).Cells(1).Value = childrec("description")
                    ' Only one amount column is kept: a positive debit blanks the credit and the
                    ' reverse. If both are positive, the credit check runs second and wins. If
                    ' both are zero, neither cell is set.
                    If CDbl(childrec("debit")) > 0 Then
                        .dtgrdexpenseitems.Rows(Count).Cells(3).Value = ""
                        .dtgrdexpenseitems.Rows(Count).Cells(2).Value = Format(CDbl(childrec("debit")), "#,##0.00")
                    End If
                    If CDbl(childrec("credit")) > 0 Then
                        .dtgrdexpenseitems.Rows(Count).Cells(2).Value = ""
                        .dtgrdexpenseitems.Rows(Count).Cells(3).Value = Format(CDbl(childrec("credit")), "#,##0.00")
                    End If
                    Count = Count + 1
                Next
                ' Under Mono the current cell's editor (EditOnEnter) opened before the fill; it is refreshed to
                ' show the loaded account, which it would otherwise overwrite with its old text.
                .dtgrdexpenseitems.RefreshEdit()
                ' Totals are recomputed after all rows are loaded so they match the fetched lines.
                .CalculateTotal()
            End With
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub


End Class
