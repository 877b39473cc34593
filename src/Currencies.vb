' Fills a combo box with currency codes, loading them once from the "currencies" resource. The
' list is reused from the process-wide memory cache for 300 seconds. The combo binds to a
' dictionary of the caller's default text mapped to 0, then each currency_code mapped to its
' currency_id.
Imports System.Runtime.Caching
Public Class Currencies
    Public Sub New()
    End Sub
    Public Sub PopulateCombobox(cbox As ComboBox, strdefaultvalue As String)
        Try
            Dim cache As ObjectCache = MemoryCache.Default
            Dim arrCachedData As Array
            If cache("currencies") Is Nothing Then
                Dim ObjJSONRequest As New JSONRequest
                Const JSON_RESOURCE As String = "currencies"
                ObjJSONRequest.ResourcePath = JSON_RESOURCE
                ObjJSONRequest.GetRecords("&per_page=-1")
                arrCachedData = ObjJSONRequest.JsonArray
                Dim policy As New CacheItemPolicy
                policy.AbsoluteExpiration = DateTimeOffset.Now.AddSeconds(300.0)
                cache.Add("currencies", arrCachedData, policy)
            Else
                arrCachedData = cache("currencies")
            End If

            Dim dictItem As New Dictionary(Of String, Integer)
            ' A duplicate currency_code, or one equal to strdefaultvalue, makes Dictionary.Add
            ' throw and the whole fill fails.
            dictItem.Add(strdefaultvalue, 0)

            For Each jsonobjitem In arrCachedData
                dictItem.Add(jsonobjitem.Item("currency_code"), jsonobjitem.Item("currency_id"))
            Next
            cbox.DisplayMember = "Key"
            cbox.ValueMember = "Value"
            ' Key and Value bind to the KeyValuePair entries, so SelectedValue gives the currency
            ' id, or 0 for the default entry.
            cbox.DataSource = New BindingSource(dictItem, Nothing)
            cbox.Text = strdefaultvalue
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub
End Class
