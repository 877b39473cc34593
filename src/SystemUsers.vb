' Loads user records from the "system_users" resource for display and editing. PopulateLstBox,
' also reached through ShowRecords, fills a striped ListView with the username, office, full name,
' telephone and active flag, then updates the users page's pagination control. PopulateCombobox
' binds a combo box to user names keyed by id, using a short in-memory cache that IsLoanOfficer
' splits into two lists. EditRecord loads one user into frmcreateuser and disables the office,
' username and password fields.
Imports System.Web.Script.Serialization

Public Class SystemUsers

    ''' <summary>
    ''' When True, PopulateCombobox asks only for users flagged as loan officers and caches them
    ''' under a separate key.
    ''' </summary>
    Public IsLoanOfficer As Boolean = False

    Sub ShowRecords(ByVal lbox As ListView, ByVal strparams As String)
        PopulateLstBox(lbox, strparams)
    End Sub


    Sub PopulateLstBox(ByVal lbox As ListView, ByVal strparams As String)
        Try
            lbox.Items.Clear()

            Dim ObjRequest As New JSONRequest
            ObjRequest.ResourcePath = "system_users"
            ObjRequest.GetRecords(strparams)

            Dim rowCounter As Integer = 0
            For Each i In ObjRequest.JsonArray
                With lbox
                    .Items.Add(i("username"))
                    .Items(rowCounter).Tag = i("user_id")

                    If rowCounter Mod 2 = 0 Then
                        .Items(.Items.Count - 1).BackColor = Color.Gainsboro
                    Else
                        .Items(.Items.Count - 1).BackColor = Color.White
                    End If

                    ' The four sub-items fill the columns after the username in this order:
                    ' office, "first last" name, telephone and the raw is_active value.
                    With .Items(.Items.Count - 1).SubItems

                        .Add(i("office_name"))
                        .Add(i("first_name") & " " & i("last_name"))
                        .Add(i("telephone"))
                        .Add(i("is_active"))

                    End With
                End With

                rowCounter += 1
            Next

            ' Set Pagination
            With frmmain.usrctrlsystemusers.usrctrlpagination
                .UsrCtrl = frmmain.usrctrlsystemusers
                .Page = ObjRequest.JsonPage
                .TotalPages = ObjRequest.JsonTotalPages
                .lblnavigation.Text = "Page " & ObjRequest.JsonPage & " of " & ObjRequest.JsonTotalPages
            End With

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub


    Sub PopulateCombobox(ByVal cbox As ComboBox, ByVal strdefaultvalue As String)
        Try
            Dim data As Array
            Dim ObjCache As System.Runtime.Caching.ObjectCache = System.Runtime.Caching.MemoryCache.Default
            Dim cacheKey As String = "system_users"
            ' The key is either "system_users" or "system_users_loan_officers", so a cached list
            ' for one mode is never served in the other.
            If Me.IsLoanOfficer = True Then
                cacheKey &= "_loan_officers"
            End If

            If ObjCache(cacheKey) Is Nothing Then
                Dim objdata As New JSONRequest
                objdata.ResourcePath = "system_users"

                Dim strparams As String = ""
                ' per_page is sent as -1, only the id and name fields are requested, and results
                ' are sorted by first name and then by last name.
                strparams &= "per_page=" & urlencode(-1)
                strparams &= "&fields=" & urlencode("user_id, first_name, last_name")
                strparams &= "&sort=" & urlencode("first_name, last_name")

                If Me.IsLoanOfficer = True Then
                    strparams &= "&is_loan_officer=" & urlencode("Y")
                End If

                objdata.GetRecords(strparams)

                data = objdata.JsonArray
                Dim cachePolicy As New System.Runtime.Caching.CacheItemPolicy()
                ' The list is reused for ten seconds, so combo boxes filled close together share
                ' one request; a later call after the item expires fetches the list again.
                cachePolicy.AbsoluteExpiration = DateTimeOffset.Now.AddSeconds(10.0)
                ObjCache.Add(cacheKey, data, cachePolicy)
            Else
                data = CType(ObjCache(cacheKey), Array)
            End If

            Dim prods As New Dictionary(Of String, Integer)
            ' The default text is the first entry, with value 0. Two users with the same full
            ' name, or a user whose full name equals the default text, make Add throw, and the
            ' Catch then rethrows.
            prods.Add(strdefaultvalue, 0)

            For Each i In data
                prods.Add(i("first_name") & " " & i("last_name"), CInt(i("user_id")))
            Next

            ' Set the DisplayMember and ValueMember
            ' to key and value respectively
            cbox.DisplayMember = "Key"
            cbox.ValueMember = "Value"

            cbox.DataSource = New BindingSource(prods, Nothing)

            ' Text is set after DataSource so that binding the list does not replace the text that
            ' is shown.
            cbox.Text = strdefaultvalue

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Retrieves the record and then displays the edit form.
    ''' </summary>
    Sub EditRecord(ByVal ResourceId As Double)
        Try
            Dim ObjRequest As New JSONRequest
            ObjRequest.ResourcePath = "system_users"
            ObjRequest.GetRecord(ResourceId)

            With frmcreateuser
                .Show()
                .ResourceId = ObjRequest.JsonObj("user_id")

                .btnsave.Text = "&UPDATE"
                .lblformtitlebar.Text = "Update System User"

                ' The office is shown by name and then disabled, and the username is disabled the
                ' same way, so neither can be changed in this form.
                .cbooffices.Text = ObjRequest.JsonObj("office_name")
                .cbooffices.Enabled = False

                .txtfirstname.Text = ObjRequest.JsonObj("first_name")
                .txtlastname.Text = ObjRequest.JsonObj("last_name")

                .txtusername.Text = ObjRequest.JsonObj("username")
                .txtusername.Enabled = False

                ' The stored password is not loaded; both password boxes get the same fixed text
                ' and are disabled, so they match and cannot be typed into.
                .txtpassword.Text = "12345678"
                .txtpassword.Enabled = False

                .txtrepeatpassword.Text = "12345678"
                .txtrepeatpassword.Enabled = False


                .txtemail.Text = ObjRequest.JsonObj("email_address")
                .txtphone.Text = ObjRequest.JsonObj("telephone")

                If ObjRequest.JsonObj("is_active") = "Y" Then
                    .chkisactive.Checked = True
                Else
                    .chkisactive.Checked = False
                End If

                ' Each role id in system_roles checks every lstroles item whose Tag equals it; ids
                ' without a matching item are ignored.
                For Each i In ObjRequest.JsonObj("system_roles")
                    For c = 0 To .lstroles.Items.Count - 1
                        If i = .lstroles.Items(c).Tag Then
                            .lstroles.Items(c).Checked = True
                        End If
                    Next
                Next
            End With

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

End Class
