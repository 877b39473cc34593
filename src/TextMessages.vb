''' <summary>
''' Fills a ListView with one page of records from the "text_messages" resource via JSONRequest,
''' using the caller's query parameters. It then writes the page number and total pages into the
''' pagination control of frmmain.usrctrlextensions. Each row shows the time in its first column and
''' is tagged with text_message_id, followed by the id, phone, message and is_processed values.
''' Backgrounds alternate by position, starting with Gainsboro and then White. ShowRecords simply
''' forwards to PopulateLstBox, and GetRecord requests one record by id through the same resource
''' path. Failures in either fetch are rethrown as a new Exception that holds only the original
''' message.
''' </summary>
Public Class TextMessages
    Public Sub ShowRecords(lbox As Windows.Forms.ListView, strparams As String)
        PopulateLstBox(lbox, strparams)
    End Sub

    Public Sub PopulateLstBox(lbox As Windows.Forms.ListView, strparams As String)
        Try
            lbox.Items.Clear()
            Dim JsonRec As New JSONRequest
            JsonRec.ResourcePath = "text_messages"
            JsonRec.GetRecords(strparams)

            Dim JsonLoopIndex As Integer = 0

            For Each JsonObject In JsonRec.JsonArray

                With lbox
                    .Items.Add(JsonObject("time"))
                    .Items(JsonLoopIndex).Tag = JsonObject("text_message_id")

                    If JsonLoopIndex Mod 2 = 0 Then
                        .Items(.Items.Count - 1).BackColor = System.Drawing.Color.Gainsboro
                    Else
                        .Items(.Items.Count - 1).BackColor = System.Drawing.Color.White
                    End If

                    With .Items(.Items.Count - 1).SubItems
                        .Add(JsonObject("text_message_id"))
                        .Add(JsonObject("phone"))
                        .Add(JsonObject("message"))
                        .Add(JsonObject("is_processed"))
                    End With

                    JsonLoopIndex += 1

                End With
            Next

            With frmmain.usrctrlextensions.usrctrlpagination
                .UsrCtrl = frmmain.usrctrlextensions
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
            JsonRec.ResourcePath = "text_messages"
            JsonRec.GetRecord(ResourceId)
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

End Class
