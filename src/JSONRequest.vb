Public Class JSONRequest
    ''' <summary>
    ''' Read once for each new instance. A settings change affects only instances created after it.
    ''' </summary>
    Private BaseURL As String = My.Settings.ServerUrl
    ''' <summary>RawData</summary>
    ''' <remarks>The raw server response. It can be used by the developer to do something else if neccesary.</remarks>
    Public RawData As String
    ''' <summary>Json Array</summary>
    ''' <remarks>Json array data received from the server</remarks>
    Public JsonArray As System.Array

    ''' <summary>Json Object</summary>
    ''' <remarks>Json object received from the server</remarks>
    Public JsonObj

    ''' <summary>HTTP Status Code</summary>
    Public HttpStatusCode As Double

    ''' <summary>Json Record Count</summary>
    Public JsonRecordCount As Double

    ''' <summary>Json Page</summary>
    Public JsonPage As Double

    ''' <summary>Json Records Per Page</summary>
    Public JsonPerPage As Double

    ''' <summary>Json Total Pages</summary>
    Public JsonTotalPages As Double

    ''' <summary>Resource Path</summary>
    ''' <remarks>Json Resource Path</remarks>
    Public ResourcePath As String

    ''' <summary>
    ''' Each call below overwrites the public fields with this request's latest response.
    ''' </summary>
    Private httprequest As HttpRequest = New HttpRequest
    Public Sub Login(ByVal strusername As String, ByVal strpassword As String)
        Try
            Dim strCredentials As String = ""
            ' The text sent is "user:password" in UTF-8, then Base64. Username "a" with password
            ' "b" gives "a:b", which encodes to "YTpi".
            Dim plainTextBytes = System.Text.Encoding.UTF8.GetBytes(strusername & ":" & strpassword)
            strCredentials = Convert.ToBase64String(plainTextBytes)
            ' Set before SendRequest so the value is already in place when the request goes out.
            AuthenticationCredentials = strCredentials
            ' The body is empty, so the credentials travel only in AuthenticationCredentials.
            ' frmlogin is passed here, while every other call passes frmmain.
            httprequest.SendRequest(BaseURL & "/" & ResourcePath, "", frmlogin, "POST") 'Send the user details and Await Authentication
            Me.HttpStatusCode = httprequest.HttpStatusCode
            Me.JsonObj = httprequest.JsonData
            Me.RawData = httprequest.RawData
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Sub

    ''' <summary>Creates a new record</summary>
    ''' <param name="strparams">Data field name parameters to be saved</param>
    ''' <remarks>Sends a json request to the server to save a new record.</remarks>
    Public Sub CreateRecord(ByVal strparams As String)
        Try
            httprequest.SendRequest(BaseURL & "/" & ResourcePath, strparams, frmmain, "POST")
            Me.HttpStatusCode = httprequest.HttpStatusCode
            Me.JsonObj = httprequest.JsonData
            Me.RawData = httprequest.RawData
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Sub

    '''<summary>Updates a record</summary>
    ''' <param name="dblresourceid">Resource ID of the record.</param>
    ''' <param name="strparams">Data field parameters to be updated</param>
    ''' <remarks>Sends a json request to the server.</remarks>
    Public Sub UpdateRecord(ByVal dblresourceid As Double, ByVal strparams As String)
        Try
            ' With ResourcePath "journal_entries" and id 15, the URL is
            ' BaseURL/journal_entries/15. The Double is turned into text using the current
            ' culture.
            httprequest.SendRequest(BaseURL & "/" & ResourcePath & "/" & dblresourceid, strparams, frmmain, "PUT")
            Me.HttpStatusCode = httprequest.HttpStatusCode
            Me.JsonObj = httprequest.JsonData
            Me.RawData = httprequest.RawData
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub


    '''<summary>Returns the Searched record</summary>
    ''' <param name="dblresourceid">Resource ID of the record to be returned</param> 
    ''' <remarks>Sends a json request to the server.</remarks>
    Public Sub GetRecord(ByVal dblresourceid As Double)
        Try
            httprequest.SendRequest(BaseURL & "/" & ResourcePath & "/" & dblresourceid, "", frmmain, "GET")
            Me.HttpStatusCode = httprequest.HttpStatusCode
            Me.JsonObj = httprequest.JsonData
            Me.RawData = httprequest.RawData
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    '''<summary>Returns the Searched records</summary>
    ''' <param name="strparams">Search parameters to be passed to the server</param> 
    ''' <remarks>Sends a json request to the server.</remarks>
    Public Sub GetRecords(ByVal strparams As String)
        Try
            ' strparams is appended as given, so it must already be a query string such as
            ' "page=2". An empty value leaves a trailing "?".
            httprequest.SendRequest(BaseURL & "/" & ResourcePath & "?" & strparams, "", frmmain, "GET")
            Me.HttpStatusCode = httprequest.HttpStatusCode
            ' Only this method fills JsonArray and the paging fields. It leaves JsonObj as the
            ' last single-record call set it.
            ' Mono's serializer gives an ArrayList for a JSON array where .NET gives Object().
            Me.JsonArray = If(TypeOf httprequest.JsonData Is ArrayList, httprequest.JsonData.ToArray(), httprequest.JsonData)
            Me.JsonRecordCount = httprequest.JsonRecordCount
            Me.JsonPage = httprequest.JsonPage
            Me.JsonPerPage = httprequest.JsonPerPage
            Me.JsonTotalPages = httprequest.JsonTotalPages
            Me.RawData = httprequest.RawData

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub


    '''<summary>Deletes a record</summary>
    ''' <param name="dblresourceid">Resource ID of the record to be deleted</param> 
    ''' <remarks>Sends a json request to the server.</remarks>
    Public Sub DeleteRecord(ByVal dblresourceid As Double)
        Try
            httprequest.SendRequest(BaseURL & "/" & ResourcePath & "/" & dblresourceid, "", frmmain, "DELETE")
            Me.HttpStatusCode = httprequest.HttpStatusCode
            Me.JsonObj = httprequest.JsonData
            Me.RawData = httprequest.RawData
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

End Class
