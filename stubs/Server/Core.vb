' Stand-in for the program's REST/JSON server (not in the source): the core every area file uses.
' In-memory tables loaded from seed.json, value helpers, the request object, the error type and the
' generic resource handler (list/page/search/filter/sort/fields, get, create, partial update, delete,
' joined names, computed fields and hooks).
Imports System.Web.Script.Serialization

''' <summary>One record. Keys are compared without case (the client sends e.g. address_Line_2).</summary>
Public Class Row
    Inherits Dictionary(Of String, Object)

    Public Sub New()
        MyBase.New(StringComparer.OrdinalIgnoreCase)
    End Sub

    ''' <summary>Copy of another record; top-level keys are stored lower-case.</summary>
    Public Sub New(source As IDictionary(Of String, Object))
        MyBase.New(StringComparer.OrdinalIgnoreCase)
        If source Is Nothing Then Return
        For Each kv In source
            Me(kv.Key.ToLowerInvariant()) = kv.Value
        Next
    End Sub

    ''' <summary>Value of a key, or Nothing when the key is absent.</summary>
    Public Function V(key As String) As Object
        Dim value As Object = Nothing
        TryGetValue(key, value)
        Return value
    End Function

    Public Function Text(key As String) As String
        Return Db.AsText(V(key))
    End Function

    Public Function Number(key As String) As Double
        Return Db.AsNumber(V(key))
    End Function

    Public Function Int(key As String) As Integer
        Return Db.AsInt(V(key))
    End Function
End Class

''' <summary>A failure sent to the client as a non-2xx status with {"errors":{code,title,detail}}.
''' The detail is shown to the user, so it must be a readable sentence.</summary>
Public Class ApiError
    Inherits Exception
    Public Status As Integer
    Public Title As String

    Public Sub New(status As Integer, detail As String)
        MyBase.New(detail)
        Me.Status = status
        Select Case status
            Case 400 : Title = "Bad Request"
            Case 401 : Title = "Unauthorized"
            Case 403 : Title = "Forbidden"
            Case 404 : Title = "Not Found"
            Case 405 : Title = "Method Not Allowed"
            Case 409 : Title = "Conflict"
            Case 422 : Title = "Unprocessable Entity"
            Case Else : Title = "Server Error"
        End Select
    End Sub
End Class

''' <summary>One incoming call: VERB /resource[/id][?query] with a JSON body.</summary>
Public Class ApiRequest
    Public Verb As String = "GET"
    Public Resource As String = ""
    ''' <summary>The /{id} segment as sent ("" when absent).</summary>
    Public Id As String = ""
    ''' <summary>Query values, url-decoded; keys without case. Empty parts and a leading "&amp;" are skipped.</summary>
    Public Query As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
    ''' <summary>The JSON body (top-level keys lower-case); empty for GET/DELETE.</summary>
    Public Body As New Row
    ''' <summary>Decoded Basic credentials: "user:password" at sign-in, else the token.</summary>
    Public Credentials As String = ""
    ''' <summary>The signed-in system_users record (Nothing only for public routes).</summary>
    Public User As Row

    Public ReadOnly Property HasId As Boolean
        Get
            Return Id <> ""
        End Get
    End Property

    Public ReadOnly Property IdValue As Integer
        Get
            Return Db.AsInt(Id)
        End Get
    End Property

    Public ReadOnly Property UserId As Integer
        Get
            Return If(User Is Nothing, 0, User.Int("user_id"))
        End Get
    End Property

    ''' <summary>Query value, or "" when absent.</summary>
    Public Function Q(name As String) As String
        Dim value As String = Nothing
        If Query.TryGetValue(name, value) Then Return value
        Return ""
    End Function

    Public Function HasQuery(name As String) As Boolean
        Return Query.ContainsKey(name)
    End Function

    Public Shared Function ParseQuery(raw As String) As Dictionary(Of String, String)
        Dim result As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
        For Each part In If(raw, "").TrimStart("?"c).Split("&"c)
            If part = "" Then Continue For
            Dim eq = part.IndexOf("="c)
            Dim key = Decode(If(eq < 0, part, part.Substring(0, eq))).Trim()
            Dim value = If(eq < 0, "", Decode(part.Substring(eq + 1)))
            If key <> "" Then result(key) = value
        Next
        Return result
    End Function

    Private Shared Function Decode(s As String) As String
        Return Uri.UnescapeDataString(s.Replace("+", " "))
    End Function
End Class

''' <summary>Copies fields of a referenced record into an output row, e.g. office_id → offices.office_name.</summary>
Public Class JoinDef
    Public LocalField As String
    Public Table As String
    Public OtherField As String
    ''' <summary>"field" copies the field under its own name; "field:out" under the name out.</summary>
    Public Fields As String()

    Public Sub Apply(r As Row)
        Dim other As Row = Nothing
        If r.ContainsKey(LocalField) Then other = Db.Find(Table, OtherField, r(LocalField))
        For Each f In Fields
            Dim parts = f.Split(":"c)
            Dim src = parts(0).Trim()
            Dim out = If(parts.Length > 1, parts(1).Trim(), src)
            r(out) = If(other Is Nothing, "", other.V(src))
        Next
    End Sub
End Class

''' <summary>Describes a resource served by the generic handler (Api.Crud).</summary>
Public Class ResourceDef
    ''' <summary>URL name, e.g. "offices".</summary>
    Public Name As String
    ''' <summary>Table name (defaults to Name).</summary>
    Public Table As String
    ''' <summary>Key field, e.g. "office_id"; new records get the next number.</summary>
    Public IdField As String
    ''' <summary>Word used in messages: "The office # 3 was not found."</summary>
    Public Label As String = "record"
    ''' <summary>Verbs allowed, e.g. "GET" for a lookup.</summary>
    Public Verbs As String = "GET,POST,PUT,DELETE"
    ''' <summary>Columns matched by search= (contains, no case). Nothing = every short text/number column.</summary>
    Public SearchColumns As String()
    Public Joins As New List(Of JoinDef)
    ''' <summary>Fields never sent back (e.g. pwd).</summary>
    Public Hidden As String() = {}
    ''' <summary>Must be non-empty on create, and when sent on update.</summary>
    Public Required As String() = {}
    ''' <summary>No two records may share the value (compared without case).</summary>
    Public Unique As String() = {}
    ''' <summary>Keys ignored on PUT (the id field always is).</summary>
    Public NoUpdate As String() = {}
    ''' <summary>Values set on create when the key is absent.</summary>
    Public Defaults As New Row
    ''' <summary>Sort used when the query has no sort=; "a, -b" ("-" = descending). "" = storage order.</summary>
    Public DefaultSort As String = ""
    ''' <summary>Refuse DELETE while a record of another table holds IdField = this id.</summary>
    Public InUseCheck As Boolean
    ''' <summary>Own filters by query key: (output row, query value) → keep.</summary>
    Public Filters As New Dictionary(Of String, Func(Of Row, String, Boolean))(StringComparer.OrdinalIgnoreCase)
    ''' <summary>Adds computed fields to an output row (a copy; after joins, before Hidden is removed).</summary>
    Public Compute As Action(Of ApiRequest, Row)
    ''' <summary>(request, new record, old record or Nothing on create): check/convert; throw ApiError to refuse.</summary>
    Public BeforeSave As Action(Of ApiRequest, Row, Row)
    ''' <summary>(request, stored record with its id, old record or Nothing on create).</summary>
    Public AfterSave As Action(Of ApiRequest, Row, Row)
    Public BeforeDelete As Action(Of ApiRequest, Row)
    Public AfterDelete As Action(Of ApiRequest, Row)

    ''' <summary>Adds a join on the same field name in the other table: Join("office_id", "offices", "office_name").</summary>
    Public Function Join(localField As String, table As String, ParamArray fields As String()) As ResourceDef
        Return JoinOn(localField, table, localField, fields)
    End Function

    Public Function JoinOn(localField As String, table As String, otherField As String, ParamArray fields As String()) As ResourceDef
        Joins.Add(New JoinDef With {.LocalField = localField, .Table = table, .OtherField = otherField, .Fields = fields})
        Return Me
    End Function

    Public ReadOnly Property TableName As String
        Get
            Return If(String.IsNullOrEmpty(Table), Name, Table)
        End Get
    End Property
End Class

''' <summary>The in-memory tables and value helpers.</summary>
Public Module Db
    Public Tables As New Dictionary(Of String, List(Of Row))(StringComparer.OrdinalIgnoreCase)
    Private NextIds As New Dictionary(Of String, Integer)(StringComparer.OrdinalIgnoreCase)

    ''' <summary>The rows of a table (an empty table is made on first use).</summary>
    Public Function Rows(table As String) As List(Of Row)
        Dim list As List(Of Row) = Nothing
        If Not Tables.TryGetValue(table, list) Then
            list = New List(Of Row)
            Tables(table) = list
        End If
        Return list
    End Function

    ''' <summary>First row whose field equals value (compared as text, no case), or Nothing.</summary>
    Public Function Find(table As String, field As String, value As Object) As Row
        Dim key = AsText(value)
        Return Rows(table).FirstOrDefault(Function(r) r.ContainsKey(field) AndAlso String.Equals(AsText(r(field)), key, StringComparison.OrdinalIgnoreCase))
    End Function

    Public Function FindAll(table As String, field As String, value As Object) As List(Of Row)
        Dim key = AsText(value)
        Return Rows(table).Where(Function(r) r.ContainsKey(field) AndAlso String.Equals(AsText(r(field)), key, StringComparison.OrdinalIgnoreCase)).ToList()
    End Function

    ''' <summary>Next free number of a table's key (never reused after a delete).</summary>
    Public Function NextId(table As String, idField As String) As Integer
        Dim current As Integer
        If Not NextIds.TryGetValue(table, current) Then
            current = Rows(table).Select(Function(r) r.Int(idField)).DefaultIfEmpty(0).Max()
        End If
        current += 1
        NextIds(table) = current
        Return current
    End Function

    ''' <summary>Gives the record the next id and stores it.</summary>
    Public Function Insert(table As String, idField As String, rec As Row) As Row
        rec(idField) = NextId(table, idField)
        Rows(table).Add(rec)
        Return rec
    End Function

    ''' <summary>Loads seed.json: an object whose keys are table names and values arrays of records
    ''' (keys starting with "_" are comments).</summary>
    Public Sub LoadSeed(path As String)
        Dim seed = CType(Api.Json.DeserializeObject(File.ReadAllText(path, Encoding.UTF8)), Dictionary(Of String, Object))
        For Each kv In seed
            If kv.Key.StartsWith("_") Then Continue For
            Dim list = Rows(kv.Key)
            For Each item In CType(kv.Value, Object())
                list.Add(New Row(CType(item, Dictionary(Of String, Object))))
            Next
        Next
    End Sub

    ''' <summary>Value as text: numbers without trailing zeros, invariant culture; Nothing → "".</summary>
    Public Function AsText(v As Object) As String
        If v Is Nothing OrElse TypeOf v Is DBNull Then Return ""
        If TypeOf v Is String Then Return CStr(v)
        If TypeOf v Is Decimal Then Return CDec(v).ToString("0.############", CultureInfo.InvariantCulture)
        If TypeOf v Is Double OrElse TypeOf v Is Single Then Return CDbl(v).ToString("0.############", CultureInfo.InvariantCulture)
        If TypeOf v Is Date Then Return CDate(v).ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture)
        If TypeOf v Is IFormattable Then Return CType(v, IFormattable).ToString(Nothing, CultureInfo.InvariantCulture)
        Return v.ToString()
    End Function

    ''' <summary>Value as a number (text parsed with the invariant culture); 0 when not a number.</summary>
    Public Function AsNumber(v As Object) As Double
        Dim d As Double
        If IsNumber(v, d) Then Return d
        Return 0
    End Function

    Public Function AsDecimal(v As Object) As Decimal
        If TypeOf v Is Decimal Then Return CDec(v)
        Return CDec(AsNumber(v))
    End Function

    Public Function AsInt(v As Object) As Integer
        Return CInt(Math.Round(AsNumber(v)))
    End Function

    Public Function IsNumber(v As Object, ByRef result As Double) As Boolean
        result = 0
        If v Is Nothing Then Return False
        If TypeOf v Is Integer OrElse TypeOf v Is Long OrElse TypeOf v Is Decimal OrElse TypeOf v Is Double OrElse TypeOf v Is Single OrElse TypeOf v Is Short OrElse TypeOf v Is Byte Then
            result = CDbl(v)
            Return True
        End If
        If TypeOf v Is String Then Return Double.TryParse(CStr(v).Trim(), NumberStyles.Float, CultureInfo.InvariantCulture, result)
        Return False
    End Function

    ''' <summary>Same value compared as text without case (so 1, 1.0 and "1" are the same).</summary>
    Public Function Same(a As Object, b As Object) As Boolean
        Return String.Equals(AsText(a), AsText(b), StringComparison.OrdinalIgnoreCase)
    End Function

    Public Function IsBlank(v As Object) As Boolean
        Return AsText(v).Trim() = ""
    End Function

    ''' <summary>Now as "yyyy-MM-dd HH:mm:ss".</summary>
    Public Function NowText() As String
        Return DateTimeText(Date.Now)
    End Function

    ''' <summary>Today as "yyyy-MM-dd".</summary>
    Public Function TodayText() As String
        Return DateText(Date.Today)
    End Function

    Public Function DateText(d As Date) As String
        Return d.ToString("yyyy-MM-dd", CultureInfo.InvariantCulture)
    End Function

    Public Function DateTimeText(d As Date) As String
        Return d.ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture)
    End Function

    ''' <summary>Parses "yyyy-MM-dd[ HH:mm:ss]" (or another invariant date text); Date.MinValue when blank or bad.</summary>
    Public Function AsDate(v As Object) As Date
        If TypeOf v Is Date Then Return CDate(v)
        Dim d As Date
        If Date.TryParse(AsText(v), CultureInfo.InvariantCulture, DateTimeStyles.None, d) Then Return d
        Return Date.MinValue
    End Function

    ''' <summary>A JSON array of ids (Object(), ArrayList, List…) as a list of integers.</summary>
    Public Function IdList(v As Object) As List(Of Integer)
        Dim result As New List(Of Integer)
        If TypeOf v Is IEnumerable AndAlso Not TypeOf v Is String Then
            For Each item In CType(v, IEnumerable)
                result.Add(AsInt(item))
            Next
        End If
        Return result
    End Function
End Module

''' <summary>Routes, replies, sessions and the generic resource handler.</summary>
Public Module Api
    Public Json As New JavaScriptSerializer With {.MaxJsonLength = Integer.MaxValue}
    Public Routes As New Dictionary(Of String, Func(Of ApiRequest, Object))(StringComparer.OrdinalIgnoreCase)
    ''' <summary>Routes that need no token (sign-in).</summary>
    Public PublicRoutes As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
    ''' <summary>Every resource registered with Crud, by name.</summary>
    Public Defs As New Dictionary(Of String, ResourceDef)(StringComparer.OrdinalIgnoreCase)
    ''' <summary>Live sessions: token → user_id.</summary>
    Public Tokens As New Dictionary(Of String, Integer)
    ''' <summary>Page size when page= is sent without per_page=.</summary>
    Public DefaultPerPage As Integer = 20

    Private ReadOnly ListParams As String() = {"page", "per_page", "search", "fields", "sort"}

    ''' <summary>Registers (or replaces) the handler of a resource. The handler returns the whole
    ''' reply object, e.g. Api.Data(record) or Api.ListReply(req, rows).</summary>
    Public Sub Route(name As String, handler As Func(Of ApiRequest, Object), Optional isPublic As Boolean = False)
        Routes(name) = handler
        If isPublic Then PublicRoutes.Add(name) Else PublicRoutes.Remove(name)
    End Sub

    ''' <summary>Registers a resource served by the generic handler and returns its definition.</summary>
    Public Function Crud(def As ResourceDef) As ResourceDef
        Defs(def.Name) = def
        Route(def.Name, Function(req) Generic(def, req))
        Return def
    End Function

    ''' <summary>An error to throw: Throw Api.Fail(400, "Please enter the office name.")</summary>
    Public Function Fail(status As Integer, detail As String) As ApiError
        Return New ApiError(status, detail)
    End Function

    ''' <summary>Throws a 400 with the detail unless the condition holds.</summary>
    Public Sub Check(condition As Boolean, detail As String)
        If Not condition Then Throw New ApiError(400, detail)
    End Sub

    ''' <summary>{"data": value}</summary>
    Public Function Data(value As Object) As Row
        Return New Row From {{"data", value}}
    End Function

    ''' <summary>The reply body of a failure.</summary>
    Public Function ErrorReply(e As ApiError) As Row
        Return New Row From {{"errors", New Row From {{"code", e.Status}, {"title", e.Title}, {"detail", e.Message}}}}
    End Function

    ''' <summary>The generic handler: GET list / GET id / POST / PUT id / DELETE id.</summary>
    Public Function Generic(def As ResourceDef, req As ApiRequest) As Object
        If Not def.Verbs.Split(","c).Any(Function(v) v.Trim().Equals(req.Verb, StringComparison.OrdinalIgnoreCase)) Then
            Throw Fail(405, "The server does not allow this action (" & req.Verb & ") on " & def.Name.Replace("_", " ") & ".")
        End If
        Select Case req.Verb
            Case "GET"
                If req.HasId Then Return Data(Shape(def, GetStored(def, req.Id), req))
                Return ListReply(req, Db.Rows(def.TableName).ToList().Select(Function(r) Shape(def, r, req)), def)
            Case "POST"
                Return Data(Shape(def, CreateRecord(def, req, req.Body), req))
            Case "PUT"
                If Not req.HasId Then Throw Fail(400, "No " & def.Label & " was chosen to update.")
                Return Data(Shape(def, UpdateRecord(def, req, GetStored(def, req.Id), req.Body), req))
            Case "DELETE"
                If Not req.HasId Then Throw Fail(400, "No " & def.Label & " was chosen to delete.")
                Dim stored = GetStored(def, req.Id)
                DeleteRecord(def, req, stored)
                Return Data(New Row From {{def.IdField, stored(def.IdField)}})
        End Select
        Throw Fail(405, "The server does not allow this action (" & req.Verb & ").")
    End Function

    ''' <summary>The stored record with this id, or a 404.</summary>
    Public Function GetStored(def As ResourceDef, id As Object) As Row
        Dim rec = Db.Find(def.TableName, def.IdField, id)
        If rec Is Nothing Then Throw Fail(404, "The " & def.Label & " # " & Db.AsText(id) & " was not found.")
        Return rec
    End Function

    ''' <summary>The record as sent to the client: a copy with joined names and computed fields,
    ''' without hidden fields.</summary>
    Public Function Shape(def As ResourceDef, stored As Row, req As ApiRequest) As Row
        Dim r As New Row(stored)
        For Each j In def.Joins
            j.Apply(r)
        Next
        If def.Compute IsNot Nothing Then def.Compute(req, r)
        For Each h In def.Hidden
            r.Remove(h)
        Next
        Return r
    End Function

    ''' <summary>Validates and stores a new record (id assigned, created_on = now when absent).</summary>
    Public Function CreateRecord(def As ResourceDef, req As ApiRequest, body As Row) As Row
        Dim rec As New Row(body)
        rec.Remove(def.IdField)
        For Each kv In def.Defaults
            If Not rec.ContainsKey(kv.Key) Then rec(kv.Key) = kv.Value
        Next
        If Db.IsBlank(rec.V("created_on")) Then rec("created_on") = Db.NowText()
        For Each f In def.Required
            If Db.IsBlank(rec.V(f)) Then Throw Fail(400, "Please enter the " & f.Replace("_", " ") & ".")
        Next
        If def.BeforeSave IsNot Nothing Then def.BeforeSave(req, rec, Nothing)
        CheckUnique(def, rec, Nothing)
        Db.Insert(def.TableName, def.IdField, rec)
        If def.AfterSave IsNot Nothing Then def.AfterSave(req, rec, Nothing)
        Return rec
    End Function

    ''' <summary>Partial update: only the keys sent change; the id never does.</summary>
    Public Function UpdateRecord(def As ResourceDef, req As ApiRequest, stored As Row, changes As Row) As Row
        Dim old As New Row(stored)
        Dim rec As New Row(stored)
        For Each kv In changes
            If kv.Key.Equals(def.IdField, StringComparison.OrdinalIgnoreCase) Then Continue For
            If def.NoUpdate.Contains(kv.Key, StringComparer.OrdinalIgnoreCase) Then Continue For
            If def.Required.Contains(kv.Key, StringComparer.OrdinalIgnoreCase) AndAlso Db.IsBlank(kv.Value) Then
                Throw Fail(400, "Please enter the " & kv.Key.ToLowerInvariant().Replace("_", " ") & ".")
            End If
            rec(kv.Key.ToLowerInvariant()) = kv.Value
        Next
        If def.BeforeSave IsNot Nothing Then def.BeforeSave(req, rec, old)
        CheckUnique(def, rec, stored)
        stored.Clear()
        For Each kv In rec
            stored(kv.Key) = kv.Value
        Next
        If def.AfterSave IsNot Nothing Then def.AfterSave(req, stored, old)
        Return stored
    End Function

    Public Sub DeleteRecord(def As ResourceDef, req As ApiRequest, stored As Row)
        If def.BeforeDelete IsNot Nothing Then def.BeforeDelete(req, stored)
        If def.InUseCheck Then
            Dim id = stored(def.IdField)
            For Each t In Db.Tables
                If t.Key.Equals(def.TableName, StringComparison.OrdinalIgnoreCase) Then Continue For
                If t.Value.Any(Function(r) r.ContainsKey(def.IdField) AndAlso Db.Same(r(def.IdField), id)) Then
                    Throw Fail(409, "The " & def.Label & " # " & Db.AsText(id) & " can not be deleted because it is used by " & t.Key.Replace("_", " ") & ".")
                End If
            Next
        End If
        Db.Rows(def.TableName).Remove(stored)
        If def.AfterDelete IsNot Nothing Then def.AfterDelete(req, stored)
    End Sub

    Private Sub CheckUnique(def As ResourceDef, rec As Row, stored As Row)
        For Each f In def.Unique
            Dim value = rec.V(f)
            If Db.IsBlank(value) Then Continue For
            If Db.Rows(def.TableName).Any(Function(r) r IsNot stored AndAlso Db.Same(r.V(f), value)) Then
                Throw Fail(409, "A " & def.Label & " with the " & f.Replace("_", " ") & " '" & Db.AsText(value) & "' already exists.")
            End If
        Next
    End Sub

    ''' <summary>A list reply {"data":[...],"meta":{page,per_page,count,total_pages}} from output rows.
    ''' Applies, in order: filters (every query key that is not page/per_page/search/fields/sort and
    ''' names a column of the rows, or one of def.Filters), search, sort, paging, fields.
    ''' Without page and per_page (or with per_page=-1) the whole list is sent.</summary>
    Public Function ListReply(req As ApiRequest, rows As IEnumerable(Of Row), Optional def As ResourceDef = Nothing) As Row
        Dim list = rows.ToList()

        For Each kv In req.Query
            If ListParams.Contains(kv.Key, StringComparer.OrdinalIgnoreCase) Then Continue For
            Dim key = kv.Key, value = kv.Value.Trim()
            If def IsNot Nothing AndAlso def.Filters.ContainsKey(key) Then
                Dim f = def.Filters(key)
                list = list.Where(Function(r) f(r, value)).ToList()
            ElseIf value <> "" AndAlso list.Any(Function(r) r.ContainsKey(key)) Then
                list = list.Where(Function(r) r.ContainsKey(key) AndAlso Db.Same(r(key), value)).ToList()
            End If
        Next

        Dim search = req.Q("search").Trim()
        If search <> "" Then
            Dim cols = If(def Is Nothing, Nothing, def.SearchColumns)
            list = list.Where(Function(r) Matches(r, cols, search)).ToList()
        End If

        Dim sort = req.Q("sort")
        If sort.Trim() = "" AndAlso def IsNot Nothing Then sort = def.DefaultSort
        Dim sortFields = SplitList(sort)
        If sortFields.Count > 0 Then list = list.OrderBy(Function(r) r, New RowComparer(sortFields)).ToList()

        Dim count = list.Count
        Dim perPage As Integer = -1
        If req.HasQuery("per_page") Then
            perPage = Db.AsInt(req.Q("per_page"))
            If perPage <= 0 Then perPage = -1
        ElseIf req.HasQuery("page") Then
            perPage = DefaultPerPage
        End If
        Dim page = Math.Max(1, Db.AsInt(req.Q("page")))
        Dim totalPages = 1
        If perPage > 0 Then
            totalPages = Math.Max(1, CInt(Math.Ceiling(count / perPage)))
            page = Math.Min(page, totalPages)
            list = list.Skip((page - 1) * perPage).Take(perPage).ToList()
        Else
            page = 1
        End If

        Dim fields = SplitList(req.Q("fields"))
        If fields.Count > 0 Then list = list.Select(Function(r) Project(r, fields)).ToList()

        Return New Row From {
            {"data", list},
            {"meta", New Row From {{"page", page}, {"per_page", perPage}, {"count", count}, {"total_pages", totalPages}}}
        }
    End Function

    ''' <summary>"a, b ,c" → {"a","b","c"} (trimmed, empty parts dropped).</summary>
    Public Function SplitList(text As String) As List(Of String)
        Return If(text, "").Split(","c).Select(Function(s) s.Trim()).Where(Function(s) s <> "").ToList()
    End Function

    Private Function Matches(r As Row, cols As String(), search As String) As Boolean
        Dim keys As IEnumerable(Of String) = If(cols, CType(r.Keys, IEnumerable(Of String)))
        For Each k In keys
            Dim v = r.V(k)
            If v Is Nothing OrElse (TypeOf v Is IEnumerable AndAlso Not TypeOf v Is String) Then Continue For
            Dim s = Db.AsText(v)
            If cols Is Nothing AndAlso s.Length > 200 Then Continue For
            If s.IndexOf(search, StringComparison.OrdinalIgnoreCase) >= 0 Then Return True
        Next
        Return False
    End Function

    Private Function Project(r As Row, fields As List(Of String)) As Row
        Dim result As New Row
        For Each f In fields
            If r.ContainsKey(f) Then result(f) = r(f)
        Next
        Return If(result.Count = 0, r, result)
    End Function

    ''' <summary>Orders rows by fields ("-field" = descending); numbers as numbers, else text without case.</summary>
    Public Class RowComparer
        Implements IComparer(Of Row)
        Private ReadOnly Fields As List(Of String)

        Public Sub New(fields As List(Of String))
            Me.Fields = fields
        End Sub

        Public Function Compare(x As Row, y As Row) As Integer Implements IComparer(Of Row).Compare
            For Each f In Fields
                Dim desc = f.StartsWith("-")
                Dim name = f.TrimStart("-"c).Trim()
                Dim c = CompareValues(x.V(name), y.V(name))
                If c <> 0 Then Return If(desc, -c, c)
            Next
            Return 0
        End Function

        Public Shared Function CompareValues(a As Object, b As Object) As Integer
            Dim na, nb As Double
            If Db.IsNumber(a, na) AndAlso Db.IsNumber(b, nb) Then Return na.CompareTo(nb)
            Return String.Compare(Db.AsText(a), Db.AsText(b), StringComparison.OrdinalIgnoreCase)
        End Function
    End Class

    ''' <summary>True when the user's roles hold the permission (system_roles.system_permissions).</summary>
    Public Function IsAllowed(user As Row, permissionId As Integer) As Boolean
        If user Is Nothing Then Return False
        For Each roleId In Db.IdList(user.V("system_roles"))
            Dim role = Db.Find("system_roles", "system_role_id", roleId)
            If role IsNot Nothing AndAlso Db.IdList(role.V("system_permissions")).Contains(permissionId) Then Return True
        Next
        Return False
    End Function
End Module
