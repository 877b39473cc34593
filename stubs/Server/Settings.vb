' Stand-in for the program's REST/JSON server (not in the source): sign-in and the Settings area,
' i.e. authentications, system_passwords, system_permissions, system_roles, system_users, offices,
' company_details, server_resources and the lookups (shared/spec/admin-settings.md, clients.md).
Imports System.Net.NetworkInformation
Imports System.Net.Sockets

Module Settings
    Public Users As ResourceDef
    Public Company As ResourceDef
    ''' <summary>Users whose roles hold this permission are loan officers (system_users is_loan_officer).</summary>
    Public Const LoanOfficerPermission As Integer = 401

    Public Sub Register()
        Api.Route("authentications", AddressOf SignIn, True)
        Api.Route("system_passwords", AddressOf ChangePassword)
        Api.Route("server_resources", AddressOf ServerResources)

        ' The permission tree in storage order: each group (parent_id 0) before its children.
        Api.Crud(New ResourceDef With {.Name = "system_permissions", .IdField = "permission_id", .Label = "permission", .Verbs = "GET",
            .Compute = Sub(req, r) r("is_allowed") = If(Api.IsAllowed(req.User, r.Int("permission_id")), "Y", "N")})

        Api.Crud(New ResourceDef With {.Name = "system_roles", .IdField = "system_role_id", .Label = "role",
            .SearchColumns = {"system_role_name"}, .Required = {"system_role_name"}, .Unique = {"system_role_name"},
            .Defaults = New Row From {{"system_permissions", New List(Of Integer)}},
            .Compute = Sub(req, r) r("total_users") = RoleUsers(r.Int("system_role_id")).Where(Function(u) Db.Same(u.V("is_active"), "Y")).Count(),
            .BeforeSave = Sub(req, rec, old) CheckIds(rec, "system_permissions", "system_permissions", "permission_id", "permission"),
            .BeforeDelete = Sub(req, rec)
                                If RoleUsers(rec.Int("system_role_id")).Count > 0 Then Throw Api.Fail(409, "The role can not be deleted because users still hold it.")
                            End Sub})

        ' A password changes only through system_passwords: an edit sends a placeholder pwd, which is ignored.
        Users = Api.Crud(New ResourceDef With {.Name = "system_users", .IdField = "user_id", .Label = "user",
            .SearchColumns = {"username", "first_name", "last_name", "telephone", "email_address", "office_name"},
            .Hidden = {"pwd"}, .NoUpdate = {"pwd", "username"},
            .Required = {"office_id", "first_name", "last_name", "username", "pwd"}, .Unique = {"username"},
            .Defaults = New Row From {{"is_active", "N"}, {"system_roles", New List(Of Integer)}},
            .Compute = Sub(req, r) r("is_loan_officer") = If(Api.IsAllowed(r, LoanOfficerPermission), "Y", "N"),
            .BeforeSave = AddressOf CheckUser,
            .BeforeDelete = Sub(req, rec)
                                If rec.Int("user_id") = req.UserId Then Throw Api.Fail(409, "You can not delete the user you are signed in as.")
                            End Sub}.Join("office_id", "offices", "office_name"))

        ' office_type is sent as HEAD OFFICE / BRANCH OFFICE and stored, read and filtered as H / B;
        ' like the edit form, an update keeps the type.
        Api.Crud(New ResourceDef With {.Name = "offices", .IdField = "office_id", .Label = "office",
            .SearchColumns = {"office_name", "address_line_1", "city", "telephone"}, .NoUpdate = {"office_type"},
            .Required = {"office_name", "office_type"}, .Unique = {"office_name"}, .InUseCheck = True,
            .BeforeSave = Sub(req, rec, old) rec("office_type") = OfficeType(rec.V("office_type")),
            .BeforeDelete = Sub(req, rec)
                                If rec.Text("office_type") = "H" Then Throw Api.Fail(409, "The head office can not be deleted.")
                            End Sub}.Join("country_id", "countries", "country_name"))

        Company = Api.Crud(New ResourceDef With {.Name = "company_details", .IdField = "company_id", .Label = "company",
            .Verbs = "GET,PUT", .Required = {"company_name"}}.Join("country_id", "countries", "country_name"))

        Lookup("countries", "country_id", "country")
        Lookup("currencies", "currency_id", "currency")
        Lookup("status_types", "status_type_id", "status")
        Lookup("payment_methods", "payment_method_id", "payment method")
        Lookup("banks", "bank_id", "bank")
        Lookup("client_classification_types", "classification_type_id", "classification")
        Lookup("next_of_kin_relationship_types", "relationship_type_id", "relationship type")
        Lookup("vendor_types", "vendor_type_id", "vendor type")
        Lookup("gl_account_types", "gl_account_type_id", "account type")
    End Sub

    ''' <summary>A read-only reference list from the seed.</summary>
    Public Function Lookup(name As String, idField As String, label As String) As ResourceDef
        Return Api.Crud(New ResourceDef With {.Name = name, .IdField = idField, .Label = label, .Verbs = "GET"})
    End Function

    ''' <summary>POST with Basic base64(user:password): starts a session and returns its token.</summary>
    Private Function SignIn(req As ApiRequest) As Object
        If req.Verb <> "POST" Then Throw Api.Fail(405, "Sign in with POST authentications.")
        Dim sep = req.Credentials.IndexOf(":"c)
        If sep < 0 Then Throw Api.Fail(401, "Please sign in with your username and password.")
        Dim user = Db.Find("system_users", "username", req.Credentials.Substring(0, sep))
        If user Is Nothing OrElse user.Text("pwd") <> req.Credentials.Substring(sep + 1) Then
            Throw Api.Fail(401, "The username or password is incorrect.")
        End If
        If Not Db.Same(user.V("is_active"), "Y") Then Throw Api.Fail(401, "Your user account is not active. Please contact your administrator.")

        Dim token = Guid.NewGuid().ToString("N")
        Api.Tokens(token) = user.Int("user_id")
        req.User = user
        Dim u = Api.Shape(Users, user, req)
        Dim companyRow = Db.Rows(Company.TableName).FirstOrDefault()
        If companyRow Is Nothing Then Throw Api.Fail(500, "The company details are missing on the server.")
        Return Api.Data(New Row From {
            {"token", token}, {"user_id", u("user_id")}, {"first_name", u("first_name")}, {"last_name", u("last_name")},
            {"office_id", u("office_id")}, {"office_name", u("office_name")},
            {"company_details", Api.Shape(Company, companyRow, req)}})
    End Function

    ''' <summary>PUT system_passwords/0 {old_pwd, new_pwd}: the signed-in user changes own password.</summary>
    Private Function ChangePassword(req As ApiRequest) As Object
        If req.Verb <> "PUT" Then Throw Api.Fail(405, "Passwords can only be changed (PUT system_passwords/0).")
        If req.IdValue <> 0 AndAlso req.IdValue <> req.UserId Then Throw Api.Fail(403, "You can only change your own password.")
        If req.Body.Text("old_pwd") <> req.User.Text("pwd") Then Throw Api.Fail(400, "The current password is not correct.")
        Api.Check(req.Body.Text("new_pwd") <> "", "Please enter a new password.")
        req.User("pwd") = req.Body.Text("new_pwd")
        Return Api.Data(New Row From {{"user_id", req.UserId}})
    End Function

    Private Sub CheckUser(req As ApiRequest, rec As Row, old As Row)
        If Db.Find("offices", "office_id", rec.V("office_id")) Is Nothing Then Throw Api.Fail(400, "Please select an office.")
        CheckIds(rec, "system_roles", "system_roles", "system_role_id", "role")
        If CType(rec("system_roles"), List(Of Integer)).Count = 0 Then Throw Api.Fail(400, "Sorry, a user must belong to at least one role.")
        If old IsNot Nothing AndAlso rec.Int("user_id") = req.UserId AndAlso Not Db.Same(rec.V("is_active"), "Y") Then
            Throw Api.Fail(409, "You can not deactivate the user you are signed in as.")
        End If
    End Sub

    ''' <summary>Each id in rec(key) must exist in the table; the list is stored as integers.</summary>
    Private Sub CheckIds(rec As Row, key As String, table As String, idField As String, label As String)
        Dim ids = Db.IdList(rec.V(key)).Distinct().ToList()
        For Each id In ids
            If Db.Find(table, idField, id) Is Nothing Then Throw Api.Fail(400, "The " & label & " # " & id & " does not exist.")
        Next
        rec(key) = ids
    End Sub

    Private Function RoleUsers(roleId As Integer) As List(Of Row)
        Return Db.Rows("system_users").Where(Function(u) Db.IdList(u.V("system_roles")).Contains(roleId)).ToList()
    End Function

    Private Function OfficeType(v As Object) As String
        Select Case Db.AsText(v).Trim().ToUpperInvariant()
            Case "H", "HEAD OFFICE" : Return "H"
            Case "B", "BRANCH OFFICE" : Return "B"
        End Select
        Throw Api.Fail(400, "Please select the correct office type (HEAD OFFICE or BRANCH OFFICE).")
    End Function

    ''' <summary>GET server_resources/1: this machine's disk, memory, OS, kernel and address.</summary>
    Private Function ServerResources(req As ApiRequest) As Object
        If req.Verb <> "GET" Then Throw Api.Fail(405, "Server resources can only be read.")
        Dim drive As New DriveInfo(Path.GetPathRoot(AppDomain.CurrentDomain.BaseDirectory))
        Dim total = drive.TotalSize, free = drive.TotalFreeSpace
        Dim ramTotal As Double = 0, ramFree As Double = 0
        MemoryFigures(ramTotal, ramFree)
        Dim r As New Row From {
            {"server_resource_id", 1},
            {"disk_total_space", total}, {"disk_free_space", free},
            {"disk_used_space", Math.Round((total - free) * 100.0 / total, 2)},
            {"ram_total", ramTotal}, {"ram_free", ramFree},
            {"ram_used", If(ramTotal > 0, Math.Round((ramTotal - ramFree) * 100.0 / ramTotal, 2), 0)},
            {"os", OsName()}, {"kernel", KernelName()}, {"ip_address", Address()}}
        If req.HasId Then Return Api.Data(r)
        Return Api.ListReply(req, {r})
    End Function

    ''' <summary>Total and available memory in bytes (/proc/meminfo, else the runtime's figures).</summary>
    Private Sub MemoryFigures(ByRef total As Double, ByRef available As Double)
        If File.Exists("/proc/meminfo") Then
            For Each line In File.ReadAllLines("/proc/meminfo")
                Dim parts = line.Split({" "c, ":"c}, StringSplitOptions.RemoveEmptyEntries)
                If parts.Length < 2 Then Continue For
                If parts(0) = "MemTotal" Then total = Db.AsNumber(parts(1)) * 1024
                If parts(0) = "MemAvailable" Then available = Db.AsNumber(parts(1)) * 1024
            Next
        Else
            Dim info As New Microsoft.VisualBasic.Devices.ComputerInfo
            total = info.TotalPhysicalMemory
            available = info.AvailablePhysicalMemory
        End If
    End Sub

    Private Function OsName() As String
        If File.Exists("/etc/os-release") Then
            For Each line In File.ReadAllLines("/etc/os-release")
                If line.StartsWith("PRETTY_NAME=") Then Return line.Substring(12).Trim(""""c)
            Next
        End If
        Return Environment.OSVersion.VersionString
    End Function

    Private Function KernelName() As String
        If File.Exists("/proc/sys/kernel/osrelease") Then
            Return File.ReadAllText("/proc/sys/kernel/ostype").Trim() & " " & File.ReadAllText("/proc/sys/kernel/osrelease").Trim()
        End If
        Return Environment.OSVersion.Platform.ToString() & " " & Environment.OSVersion.Version.ToString()
    End Function

    ''' <summary>The first IPv4 address of a working network interface, else loopback.</summary>
    Private Function Address() As String
        Try
            For Each nic In NetworkInterface.GetAllNetworkInterfaces()
                If nic.OperationalStatus <> OperationalStatus.Up OrElse nic.NetworkInterfaceType = NetworkInterfaceType.Loopback Then Continue For
                For Each a In nic.GetIPProperties().UnicastAddresses
                    If a.Address.AddressFamily = AddressFamily.InterNetwork Then Return a.Address.ToString()
                Next
            Next
        Catch ex As Exception
        End Try
        Return "127.0.0.1"
    End Function
End Module
