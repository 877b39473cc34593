' Fills a ComboBox with the status types whose applies_to matches the given value, headed by a
' default entry with value 0. The full list is fetched once and cached under "StatusTypes" for an
' hour. Each call filters that cached copy, so different applies_to values share one request.
Imports System.Runtime.Caching
Imports System.Web.Script.Serialization
Imports System.Web.Script.Services

Public Class StatusTypes
    Sub PopulateStatusCombobox(ByVal cbox As System.Windows.Forms.ComboBox, ByVal strdefaultvalue As String, ByVal strappliesto As String)
        Try

            Dim jsnarr As Array
            Dim strObject As ObjectCache = MemoryCache.Default
            If strObject("StatusTypes") Is Nothing Then
                Dim jsn As New JSONRequest
                jsn.ResourcePath = "status_types"

                jsn.GetRecords("")
                jsnarr = jsn.JsonArray
                Dim strCacheItemPolicy As New CacheItemPolicy
                strCacheItemPolicy.AbsoluteExpiration = DateTimeOffset.Now.AddHours(1)
                strObject.Add("StatusTypes", jsnarr, strCacheItemPolicy)
            Else
                jsnarr = strObject("StatusTypes")
            End If
            Dim kvp As New Dictionary(Of String, Integer)
            kvp.Add(strdefaultvalue, 0)
            For Each itm In jsnarr
                ' Matching is an exact text comparison, and a repeated status name within one
                ' applies_to group makes Dictionary.Add throw.
                If (itm("applies_to") = strappliesto) Then
                    kvp.Add(itm("status_type_name"), itm("status_type_id"))
                End If
            Next
            cbox.DisplayMember = "Key"
            cbox.ValueMember = "Value"
            Dim rs As New BindingSource(kvp, Nothing)
            cbox.DataSource = rs
            cbox.Text = strdefaultvalue

        Catch ex As Exception
            Throw New Exception(ex.Message)

        End Try
    End Sub
End Class
