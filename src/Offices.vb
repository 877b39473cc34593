' Fills WinForms controls with office records fetched through JSONRequest on the "offices"
' resource. The results go to one of three places: a paged, striped ListView; a ComboBox of office
' names mapped to ids, cached in the shared MemoryCache for five minutes; or the create-office
' form switched into update mode for one record. After the list is filled, the pagination control
' on Frmmain's offices user control receives the page number and total page count from the same
' request. Every method rethrows any failure as a new Exception that carries only the original
' message.
Imports System.Runtime.Caching

Public Class Offices

    Public Sub New()
    End Sub
    ''' <summary>
    ''' Passes the query string unchanged to PopulateLstBox, which hands it to
    ''' JSONRequest.GetRecords.
    ''' </summary>
    Sub ShowRecords(lbox As ListView, strparams As String)
        PopulateLstBox(lbox, strparams)
    End Sub

    Sub PopulateLstBox(lbox As ListView, strparams As String)
        Try
            ' Clearing first keeps the running row counter equal to each new item's index, which
            ' Items(row) relies on when setting the Tag.
            lbox.Items.Clear()
            Dim o As New JSONRequest
            o.ResourcePath = "offices"
            o.GetRecords(strparams)
            Dim row As Integer = 0

            For Each item In o.JsonArray
                With lbox
                    .Items.Add(item("office_name"))
                    .Items(row).Tag = item("office_id")
                    ' Even rows get Gainsboro and odd rows White, so the third record (row 2) is
                    ' grey and the fourth (row 3) is white.
                    If (row Mod 2 = 0) Then
                        .Items.Item(.Items.Count - 1).BackColor = Color.Gainsboro
                    Else
                        .Items.Item(.Items.Count - 1).BackColor = Color.White
                    End If

                    With .Items.Item(.Items.Count - 1).SubItems
                        ' Only type code "H" shows as HEAD OFFICE; every other code shows as
                        ' BRANCH OFFICE, and the same mapping is used in EditRecord.
                        If item("office_type") = "H" Then
                            .Add("HEAD OFFICE")
                        Else
                            .Add("BRANCH OFFICE")
                        End If
                        .Add(item("address_line_1"))
                        .Add(item("telephone"))
                    End With
                End With
                row = row + 1
            Next

            ' The label reads, for example, "Page 2 of 5" when the request returns page 2 with 5
            ' total pages.
            With Frmmain.usrctrloffices.usrctrlpagination
                .UsrCtrl = Frmmain.usrctrloffices
                .Page = o.JsonPage
                .TotalPages = o.JsonTotalPages
                .lblnavigation.Text = "Page " & o.JsonPage & " of " & o.JsonTotalPages
            End With
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    Sub PopulateCombobox(cbox As ComboBox, strdefaultvalue As String)
        Try
            Dim result As Array
            Dim cache As ObjectCache = MemoryCache.Default

            ' The "offices" key lives in the process-wide default cache, so every caller shares
            ' one copy until it expires.
            If cache("offices") Is Nothing Then
                Dim o As New JSONRequest
                o.ResourcePath = "offices"
                ' The query asks only for the id and name fields, sorted by name, which is all the
                ' combo box needs.
                o.GetRecords("&per_page=-1&fields=office_id, office_name&sort=office_name")
                result = o.JsonArray
                Dim policy As New CacheItemPolicy
                ' The expiration is absolute, so the list is fetched again on the first call made
                ' more than 300 seconds after caching.
                policy.AbsoluteExpiration = DateTimeOffset.Now.AddSeconds(300)
                cache.Add("offices", result, policy)
            Else
                result = CType(cache("offices"), System.Array)
            End If

            Dim dic As New Dictionary(Of String, Integer)
            ' The default text maps to 0 and comes first; Dictionary.Add throws on a duplicate
            ' key, so a repeated office name, or one equal to the default text, makes the whole
            ' method fail.
            dic.Add(strdefaultvalue, 0)
            For Each o As Object In result
                dic.Add(o("office_name"), o("office_id"))
            Next
            cbox.DisplayMember = "Key"
            cbox.ValueMember = "Value"
            ' Wrapping the dictionary in a BindingSource exposes KeyValuePair items, so Key is
            ' displayed and Value becomes SelectedValue.
            cbox.DataSource = New BindingSource(dic, Nothing)
            cbox.Text = strdefaultvalue
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    Sub EditRecord(ResourceId As Double)
        Try
            Dim obj As New JSONRequest
            obj.ResourcePath = "offices"
            obj.GetRecord(ResourceId)

            ' The form is shown before it is filled; ResourceId is taken from the returned record,
            ' not from the argument.
            With frmcreateoffice
                .Show()
                .btnsave.Text = "&UPDATE"
                .lblformtitlebar.Text = "Update Office"
                .ResourceId = obj.JsonObj("office_id")
                .txtofficename.Text = obj.JsonObj("office_name")
                ' The name and type fields are locked, so only the address and contact fields can
                ' change during an update.
                .txtofficename.Enabled = False

                If obj.JsonObj("office_type") = "H" Then
                    .cboofficetype.Text = "HEAD OFFICE"
                Else
                    .cboofficetype.Text = "BRANCH OFFICE"
                End If

                .cboofficetype.Enabled = False
                .txtaddressline1.Text = obj.JsonObj("address_line_1")
                .txtaddressline2.Text = obj.JsonObj("address_line_2")
                .txtstate.Text = obj.JsonObj("state")
                .txttown.Text = obj.JsonObj("city")
                .txtpostcode.Text = obj.JsonObj("zip")
                .txtphone.Text = obj.JsonObj("telephone")
                .cbocountries.Text = obj.JsonObj("country_name")
            End With
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub
End Class
