' Fills a combo box with country names, fetching them once from the "countries" resource. The list
' is reused from the process-wide memory cache for 300 seconds. The combo binds to a dictionary
' holding the caller's default text mapped to 0, then each country name mapped to its id.
Imports System.Runtime.Caching
Public Class Countries
    Public Sub New()
    End Sub
    Public Sub PopulateCountryCombobox(cbox As ComboBox, strdefaultvalue As String)
        Try
            Dim cache As ObjectCache = MemoryCache.Default
            Dim arrCachedData As Array

            If cache("countries") Is Nothing Then
                Dim ObjJSONRequest As New JSONRequest
                Const JSON_RESOURCE As String = "countries"
                ObjJSONRequest.ResourcePath = JSON_RESOURCE
                ObjJSONRequest.GetRecords("&per_page=-1&fields=country_id, country_name&sort=country_name")
                arrCachedData = ObjJSONRequest.JsonArray
                Dim policy As New CacheItemPolicy
                ' The expiry is absolute: the entry is dropped 300 seconds after storing, however
                ' often it is read.
                policy.AbsoluteExpiration = DateTimeOffset.Now.AddSeconds(300.0)
                cache.Add("countries", arrCachedData, policy)
            Else
                arrCachedData = cache("countries")
            End If
            Dim dictItem As New Dictionary(Of String, Integer)
            ' Dictionary.Add throws on a duplicate key. A country name equal to strdefaultvalue,
            ' or two countries with one name, fails the whole fill.
            dictItem.Add(strdefaultvalue, 0)
            For Each jsonobjitem In arrCachedData
                dictItem.Add(jsonobjitem.Item("country_name"), jsonobjitem.Item("country_id"))
            Next
            cbox.DisplayMember = "Key"
            cbox.ValueMember = "Value"
            cbox.DataSource = New BindingSource(dictItem, Nothing)
            cbox.Text = strdefaultvalue
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub
End Class
