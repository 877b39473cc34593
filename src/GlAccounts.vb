' Loads GL accounts through JSONRequest into WinForms controls: a striped list view that also
' drives the accounting screen's pager, combo boxes that map display text to account id, and the
' edit form for one account. The grid-column fill keeps its text-to-id dictionary in the column's
' Tag, and the shared AccountId and AccountText read it back, so they work only on columns it has
' filled. The two public fields are read during the combo fills and must be set before those
' calls.
Imports System.Web.Script.Serialization

Public Class GlAccounts

    ''' <summary>
    ''' When True, PopulateDataGridCombobox leaves out accounts whose type name is exactly INCOME.
    ''' </summary>
    Public ExcludeIcomeAccounts As Boolean = True
    ''' <summary>
    ''' Only accounts whose usage_type equals this value reach PopulateCombobox's list.
    ''' </summary>
    Public UsageType As String = "DETAIL"
    Public Sub ShowRecords(ByVal lbox As ListView, ByVal strparams As String)

        Call PopulateLstBox(lbox, strparams)
    End Sub
    Public Sub PopulateLstBox(ByVal lbox As ListView, ByVal strparams As String)

        Try
            ' Clearing first keeps the counter i equal to the index of the row just added, which
            ' the Tag line relies on.
            lbox.Items.Clear()
            Dim re As JSONRequest
            re = New JSONRequest()
            re.ResourcePath = "gl_accounts"
            re.GetRecords(strparams)

            Dim i As Integer
            i = 0
            For Each jsobj In re.JsonArray

                With lbox
                    .Items.Add(jsobj("gl_account_id"))
                    .Items(i).Tag = jsobj("gl_account_id")

                    ' Rows alternate colours by position: rows 0, 2 and 4 are Gainsboro, and rows
                    ' 1, 3 and 5 are white.
                    If i Mod 2 = 0 Then
                        .Items(.Items.Count - 1).BackColor = Color.Gainsboro
                    Else
                        .Items(.Items.Count - 1).BackColor = Color.White
                    End If
                    With .Items(.Items.Count - 1).SubItems
                        .Add(jsobj("gl_account_type_name"))
                        .Add(jsobj("gl_account_name"))
                        .Add(jsobj("usage_type"))
                        .Add(jsobj("allow_manual_entry"))
                        .Add(0)
                    End With

                End With
                i += 1
            Next

            'pagination
            With frmmain.usrctrlaccounting.usrctrlpagination
                ' Passes the response's page numbers to the accounting screen's pager; page 2 of 5
                ' shows as "Page 2 of 5".
                .UsrCtrl = frmmain.usrctrlaccounting
                .Page = re.JsonPage
                .TotalPages = re.JsonTotalPages
                .lblnavigation.Text = "Page " & re.JsonPage & " of " & re.JsonTotalPages
            End With
            'end of pagination
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Sub

    Public Sub PopulateCombobox(ByVal cbox As ComboBox, ByVal strparams As String, ByVal strdefaultvalue As String)

        Try

            Dim re As JSONRequest
            re = New JSONRequest()
            re.ResourcePath = "gl_accounts"
            re.GetRecords(strparams)
            Dim records = re.JsonArray

            ' Return
            Dim items As New Dictionary(Of String, Integer)()
            items.Add(strdefaultvalue, 0)

            Dim strvalue As String

            For Each jsobj In records
                strvalue = ""
                ' PadRight(9) lines up short type names, so ASSET followed by four spaces, then "
                ' - ", gives "ASSET     - Cash"; names of nine characters or more are not cut.
                strvalue = jsobj("gl_account_type_name").ToString.PadRight(9, " ") & " - " & jsobj("gl_account_name")

                If jsobj("usage_type") = UsageType Then
                    ' Two accounts with the same text, or one whose text matches the default, make
                    ' Add throw and abort the whole fill.
                    items.Add(strvalue, jsobj("gl_account_id"))
                End If


            Next

            cbox.DisplayMember = "Key"
            cbox.ValueMember = "Value"
            cbox.DataSource = New BindingSource(items, Nothing)
            cbox.Text = strdefaultvalue

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub
    Public Sub PopulateDataGridCombobox(ByVal cbox As DataGridViewComboBoxColumn, ByVal strdefaultvalue As String)

        Try

            Dim re As JSONRequest
            re = New JSONRequest()
            re.ResourcePath = "gl_accounts"
            ' This fill takes no query parameters and filters on the client instead, keeping only
            ' DETAIL accounts whose allow_manual_entry is Y.
            re.GetRecords("")
            Dim records = re.JsonArray

            ' Return
            Dim items As New Dictionary(Of String, Integer)()
            items.Add(strdefaultvalue, 0)

            Dim strvalue As String = ""

            For Each jsobj In records

                If jsobj("usage_type") = "DETAIL" And jsobj("allow_manual_entry") = "Y" Then

                    'If exclude income is set then remove income accounts
                    If ExcludeIcomeAccounts = False Then

                        strvalue = jsobj("gl_account_type_name").ToString.PadRight(9, " ") & " - " & jsobj("gl_account_name")

                        items.Add(strvalue, jsobj("gl_account_id"))
                    Else
                        If jsobj("gl_account_type_name") <> "INCOME" Then
                            strvalue = jsobj("gl_account_type_name").ToString.PadRight(9, " ") & " - " & jsobj("gl_account_name")

                            items.Add(strvalue, jsobj("gl_account_id"))
                        End If
                    End If

                End If


            Next
            ' Under Mono a bound column's editor always starts on the first item and a cell keeps the
            ' picked text, so the column lists the texts and keeps the text-to-id map in its Tag.
            cbox.Items.AddRange(items.Keys.ToArray())
            cbox.Tag = items


        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' A cell of the grid combo above holds the account's text. AccountId maps it to the account id
    ''' (0 when none is picked); AccountText maps an id back.
    ''' </summary>
    Public Shared Function AccountId(cell As DataGridViewCell) As Integer
        Dim id As Integer
        ' A cell with no value is looked up as empty text. Any text not in the map leaves id at
        ' its default of 0, and the default entry also maps to 0.
        CType(cell.OwningColumn.Tag, Dictionary(Of String, Integer)).TryGetValue(If(cell.Value, ""), id)
        Return id
    End Function

    Public Shared Function AccountText(cell As DataGridViewCell, id As Integer) As String
        ' Returns the first text whose id matches, so id 0 gives the default text; an id absent
        ' from the map yields Nothing.
        Return CType(cell.OwningColumn.Tag, Dictionary(Of String, Integer)).FirstOrDefault(Function(i) i.Value = id).Key
    End Function

    Public Sub EditRecord(ByVal ResourceId As Double)
        Try

            Dim re As JSONRequest
            re = New JSONRequest()
            re.ResourcePath = "gl_accounts"
            re.GetRecord(ResourceId)

            With frmcreateglaccount
                .Show()
                .btnsave.Text = "&UPDATE"
                .ResourceId = re.JsonObj("gl_account_id")
                .txtaccountname.Text = re.JsonObj("gl_account_name")
                .cboaccounttype.Text = re.JsonObj("gl_account_type_name")
                ' Type and usage type are locked, so an edit can change only the name, parent,
                ' manual entry, sort order and active flag.
                .cboaccounttype.Enabled = False
                .cboparentaccount.SelectedValue = re.JsonObj("parent_account_id")

                .cbousagetype.Text = re.JsonObj("usage_type")
                .cbousagetype.Enabled = False

                ' Any value other than Y, including a missing one, shows as NO.
                If re.JsonObj("allow_manual_entry") = "Y" Then
                    .cboallowmanualentry.Text = "YES"
                Else
                    .cboallowmanualentry.Text = "NO"
                End If

                .txtsortorder.Text = re.JsonObj("sort_order")

                If re.JsonObj("is_active") = "Y" Then
                    .cboactive.Text = "YES"
                Else
                    .cboactive.Text = "NO"
                End If

            End With
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub
End Class
