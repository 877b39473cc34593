''' <summary>
''' Lists and edits the notes kept on savings accounts, reading them through JSONRequest under the
''' "savings_accounts_notes" resource path. ShowRecords just forwards to PopulateLstBox, which
''' clears the given ListView, adds one row per returned note holding its date, note_id tag and
''' narration, then writes the page numbers into the savings account control's pagination bar.
''' EditRecord loads one note by id and opens frmcreatesavingsnotes in update mode with its values
''' filled in. Any failure is rethrown as a plain Exception that carries only the original message.
''' </summary>
Public Class SavingsAccountsNotes

    Public Sub ShowRecords(ByVal lbox As ListView, ByVal strparams As String)
        PopulateLstBox(lbox, strparams)
    End Sub

    Public Sub PopulateLstBox(ByVal lbox As ListView, ByVal strparams As String)
        Try
            lbox.Items.Clear()

            ' API instance
            Dim JsonRequest1 As New JSONRequest
            JsonRequest1.ResourcePath = "savings_accounts_notes"
            JsonRequest1.GetRecords(strparams)

            ' Populate the Listview
            Dim n As Integer = 0
            ' n counts the rows added so far, and because the list was cleared first it equals the
            ' index of the row just added, so Items(n) and Items(Items.Count - 1) are the same
            ' item.
            For Each i In JsonRequest1.JsonArray
                With lbox

                    ' Add dates to the listview
                    .Items.Add(i("created_on")) 'Date

                    ' Set tag values
                    .Items(n).Tag = i("note_id")

                    ' Format background colour for alternate listview items
                    If n Mod 2 = 0 Then
                        ' Rows 0, 2, 4 and so on get Gainsboro and the odd rows get White, which
                        ' gives alternating stripes.
                        .Items(.Items.Count - 1).BackColor = Color.Gainsboro
                    Else
                        .Items(.Items.Count - 1).BackColor = Color.White
                    End If

                    With .Items(.Items.Count - 1).SubItems

                        .Add(i("narration")) ' narration
                    End With
                End With

                n = n + 1
            Next

            'Pagination
            With frmmain.usrctrlsavingsaccount.usrctrlpagination
                .UsrCtrl = frmmain.usrctrlsavingsaccount 'Saving a reference of the instance on each object instance allows for multiple instances
                .Page = JsonRequest1.JsonPage
                .TotalPages = JsonRequest1.JsonTotalPages
                ' This writes to frmmain's savings account pagination bar whatever ListView was
                ' passed in, so a page 2 result of 5 pages shows "Page 2 of 5".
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
            JSONRequest1.ResourcePath = "savings_accounts_notes"
            JSONRequest1.GetRecord(ResourceId)

            With frmcreatesavingsnotes
                ' Pop Form
                .Show()
                ' The form keeps the note_id that the server returned, not the ResourceId
                ' argument.
                .ResourceId = JSONRequest1.JsonObj("note_id")
                .lblformtitlebar.Text = "Edit Note"
                .btnsave.Text = "&UPDATE"
                ' Load Resource
                .txtdate.Value = CDate(JSONRequest1.JsonObj("created_on"))
                .txtnarration.Text = JSONRequest1.JsonObj("narration")
            End With

        Catch ex As Exception
            Throw New Exception(ex.Message)

        End Try
    End Sub


End Class
