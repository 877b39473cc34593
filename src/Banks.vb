''' <summary>
''' Loads bank records from the "banks" resource through JSONRequest and shows them in Windows Forms
''' controls. PopulateLstBox fills a ListView with one striped row per record, then copies the
''' request's page counters into a pagination control; ShowRecords only forwards to it.
''' PopulateCombobox binds a name-to-id list and reuses the fetched array from the process-wide
''' memory cache for up to 300 seconds. EditRecord fetches a single record by id and opens a form
''' prefilled from it. Every method rethrows failures as a plain Exception that keeps only the
''' original message.
''' </summary>
Public Class Banks

    Public Sub ShowRecords(lbox As ListView, strparams As String)
        Call PopulateLstBox(lbox, strparams)
    End Sub

    Public Sub PopulateLstBox(lbox As ListView, strparams As String)

        Try

            ' Clearing first keeps idx equal to the index of each newly added row, so Items(idx)
            ' and Items(Items.Count - 1) refer to the same item.
            lbox.Items.Clear()

            Dim mrequest As New JSONRequest
            mrequest.ResourcePath = "banks"
            mrequest.GetRecords(strparams)


            Dim idx As Integer = 0

            For Each myjobj In mrequest.JsonArray
                With lbox
                    .Items.Add(myjobj("bank_id"))
                    .Items(idx).Tag = myjobj("bank_id")
                    ' Rows alternate by position: rows 0, 2 and 4 are shaded Gainsboro, and rows 1
                    ' and 3 are white.
                    If idx Mod 2 = 0 Then
                        .Items(.Items.Count - 1).BackColor = System.Drawing.Color.Gainsboro
                    Else
                        .Items(.Items.Count - 1).BackColor = System.Drawing.Color.White
                    End If

                    'Add sub-items
                    With .Items(.Items.Count - 1).SubItems
                        ' Sub-items fill the columns after the first in this order (name, first
                        ' address line, telephone), so the ListView's column headers must follow
                        ' the same order.
                        .Add(myjobj("bank_name"))
                        .Add(myjobj("address_line_1"))
                        .Add(myjobj("telephone"))
                    End With

                End With

                idx = idx + 1
            Next

            ' The page values come from the same response as the rows, so a reply reporting page 2
            ' of 5 sets the label to "Page 2 of 5".
            With frmmain.usrctrlexpenses.PaginationControl
                .UsrCtrl = frmmain.usrctrlexpenses
                .Page = mrequest.JsonPage
                .TotalPages = mrequest.JsonTotalPages
                .lblnavigation.Text = "Page " & mrequest.JsonPage & " of " & mrequest.JsonTotalPages
            End With

        Catch ex As Exception
            ' Callers receive a new plain Exception carrying only the message; the original
            ' exception type and stack trace are lost here.
            Throw New Exception(ex.Message)
        End Try

    End Sub

    Public Sub PopulateCombobox(cbox As ComboBox, strdefaultvalue As String)

        Dim mBanks As Array
        Dim cachePolicy As Runtime.Caching.CacheItemPolicy

        Try

            ' MemoryCache.Default is shared across the whole process, so every caller reads the
            ' same cached bank array.
            Dim cache As System.Runtime.Caching.ObjectCache = System.Runtime.Caching.MemoryCache.Default

            If cache("banks") Is Nothing Then

                Dim banks As New JSONRequest
                banks.ResourcePath = "banks"
                banks.GetRecords("")
                mBanks = banks.JsonArray
                cachePolicy = New Runtime.Caching.CacheItemPolicy
                ' With absolute expiry, the list is refetched at most once every 300 seconds no
                ' matter how often it is read, so bank changes can take up to that long to appear.
                cachePolicy.AbsoluteExpiration = DateTimeOffset.Now.AddSeconds(300)
                cache.Add("banks", mBanks, cachePolicy)

            Else

                mBanks = cache("banks")

            End If

            ' Keys must be unique, so a duplicate bank name, or one equal to strdefaultvalue,
            ' makes Add throw; the default entry always maps to 0.
            Dim mycoll As New Dictionary(Of String, Integer)()

            'Add first item
            mycoll.Add(strdefaultvalue, 0)

            For Each obank In mBanks
                mycoll.Add(obank("bank_name"), obank("bank_id"))
            Next

            With cbox
                .DisplayMember = "Key"
                .ValueMember = "Value"
                ' A BindingSource over a dictionary yields KeyValuePair items, which is why
                ' DisplayMember and ValueMember are set to Key and Value.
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
            obj.ResourcePath = "vendors"
            ' GetRecord fills obj.JsonObj, and the form fields below read from it by key.
            obj.GetRecord(ResourceId)

            With frmcreatevendor
                .Show()
                .btnsave.Text = "&Update"
                .lblformtitlebar.Text = "Update Vendors"
                .ResourceId = obj.JsonObj("vendor_id")
                .txtvendorname.Text = obj.JsonObj("vendor_name")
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
