Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.IO
Imports System.Reflection
Imports System.Text.RegularExpressions
Imports System.Web.Script.Serialization

''' <summary>
''' Clients: the list (filter, search, pages), frmcreateclient (create, edit), delete, the client's
''' screen with its charges, payments and reversals, next of kin, members, status, photo and
''' signature, each through the program's own screens. Records a test only needs to exist are
''' stored with the program's own request class (JSONRequest).
''' </summary>
Public Class ClientsTests

    ' ---- helpers ----

    Private Shared Function Unique(prefix As String) As String
        ' Builds a name that no earlier run has used. It keeps the prefix and adds the first eight
        ' hex digits of a new GUID in "N" form (32 hex digits, no hyphens), upper-cased. For
        ' example, "PG" becomes "PG" plus eight characters. Searches on such a name match only the
        ' records the current test created.
        Return prefix & Guid.NewGuid().ToString("N").Substring(0, 8).ToUpperInvariant()
    End Function

    ''' <summary>
    ''' Returns only the messages added after a saved count, joined by " / ". Callers read
    ''' Ui.Messages.Count before an action and pass it here, so a single message comes back unjoined
    ''' and an action that added nothing gives an empty string.
    ''' </summary>
    Private Shared Function Since(count As Integer) As String
        ' The list is read under a lock on itself, so this read does not overlap other code that
        ' locks the same list to add to it.
        SyncLock Ui.Messages
            Return String.Join(" / ", Ui.Messages.Skip(count))
        End SyncLock
    End Function

    Private Shared Sub Invoke(target As Object, handler As String, e As EventArgs)
        ' Calls a private instance event handler by name, passing the target as sender, the way
        ' the control's own event would. If no method has that name, GetMethod returns Nothing and
        ' the call fails with a NullReferenceException.
        target.GetType().GetMethod(handler, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, {target, e})
    End Sub

    Private Shared ReadOnly Property List As usrctrlclients
        Get
            ' Read again on each use rather than kept, so every lambda gets the control that
            ' frmmain holds at that moment.
            Return Ui.App.frmmain.usrctrlclients
        End Get
    End Property

    Private Shared ReadOnly Property Account As ClientAccountControl
        Get
            Return Ui.App.frmmain.usrctrlclientaccount
        End Get
    End Property

    ''' <summary>The rows of a list as the user reads them: "cell | cell | …".</summary>
    Private Shared Function Rows(lst As ListView) As List(Of String)
        ' SubItems(0) holds the item's own text, so the first cell is the item text. For example,
        ' an item "12" with sub-items "HEAD OFFICE" and "0711000001" reads "12 | HEAD OFFICE |
        ' 0711000001".
        Return lst.Items.Cast(Of ListViewItem).Select(Function(i) String.Join(" | ", i.SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text))).ToList()
    End Function

    ''' <summary>POST through the program's request class; returns the stored record.</summary>
    Private Shared Function Create(resource As String, fields As Dictionary(Of String, Object)) As Object
        ' Signs in first, so every record created through this helper is made in a signed-in
        ' session.
        Ui.SignIn()
        ' The request is built and sent inside Ui.Read, and whatever JsonObj holds afterwards is
        ' the return value. Callers index it by the new record's key, such as "client_id" or
        ' "account_id".
        Return Ui.Read(Function()
                           Dim r As New JSONRequest With {.ResourcePath = resource}
                           r.CreateRecord(New JavaScriptSerializer().Serialize(fields))
                           Return r.JsonObj
                       End Function)
    End Function

    ''' <summary>A client with the body frmcreateclient sends; a business when business is True.</summary>
    Private Shared Function NewClient(name As String, Optional business As Boolean = False) As Integer
        ' client_type_id is 2 for a business and 1 for a person. A person gets the first name JANE
        ' and the given name as last name; a business gets the given name as business_name and
        ' empty person fields. The returned client_id is converted with CInt, so the list rows
        ' asserted later can be built from it.
        Return CInt(Create("clients", New Dictionary(Of String, Object) From {
            {"office_id", 1}, {"created_on", Date.Now.ToString("yyyy-MM-dd HH:mm:ss")}, {"client_type_id", If(business, 2, 1)},
            {"classification_type_id", 1}, {"first_name", If(business, "", "JANE")}, {"middle_name", ""}, {"last_name", If(business, "", name)},
            {"business_name", If(business, name, "")}, {"dob", "1990-01-01"}, {"national_id_no", "12345"}, {"gender", If(business, "", "F")},
            {"address_line_1", "BOX 1"}, {"address_line_2", ""}, {"state", "NAIROBI"}, {"city", "NAIROBI"}, {"zip", ""},
            {"telephone", "0711000001"}, {"residence", "KILIMANI"}, {"email_address", ""}, {"country_id", 1}})("client_id"))
    End Function

    ''' <summary>The clients screen (menu button), searched for a text with Enter.</summary>
    Private Shared Sub Search(text As String)
        Ui.SignIn()
        ' The clients button is clicked first so the list control is the one shown. Search("")
        ' therefore just opens the list.
        Ui.Run(Sub()
                   Ui.App.frmmain.btnclients.PerformClick()
                   List.txtsearch.Text = text
                   ' Enter is delivered by calling the private KeyDown handler directly, since
                   ' setting Text alone is not treated as a search here.
                   Invoke(List, "txtsearch_KeyDown", New KeyEventArgs(Keys.Enter))
               End Sub)
    End Sub

    ''' <summary>Opens the client's screen as a double-click in the list does.</summary>
    Private Shared Sub Open(clientId As Integer)
        Ui.Run(Sub()
                   ' ResourceId is assigned before LoadAccounts runs. Tests call Open again after
                   ' a change, such as a new photo, to make the screen load the client afresh.
                   Account.ResourceId = clientId
                   Account.LoadAccounts()
               End Sub)
    End Sub

    Private Shared Sub SelectRow(getList As Func(Of ListView), index As Integer)
        ' The list is fetched inside the UI call rather than by the caller, so it is the instance
        ' current at selection time. An index past the last item throws
        ' ArgumentOutOfRangeException.
        Ui.Run(Sub()
                   Dim lst = getList()
                   ' Focus is given first, as a user's click would give it, before the item is
                   ' marked selected.
                   lst.Focus()
                   lst.Items(index).Selected = True
               End Sub)
    End Sub

    ''' <summary>ADD CHARGE → frmapplycharge → REGISTRATION FEE (the seed's client charge) at an amount → SAVE.</summary>
    Private Shared Sub ApplyCharge(amount As String)
        ' The click is posted and the test then waits for frmapplycharge to appear before filling
        ' it.
        Ui.Post(Sub() Account.btnapplycharges.PerformClick())
        Ui.WaitUntil(Function() Ui.App.frmapplycharge.Visible)
        Ui.Run(Sub()
                   With Ui.App.frmapplycharge
                       .cbocharges.Text = "REGISTRATION FEE"
                       .txtdate.Value = Date.Now
                       .txtamountorrate.Text = amount
                       .btnsave.PerformClick()
                   End With
               End Sub)
        ' Returns only once the form has closed, so the charges list and balance that callers
        ' assert on are read after the save has finished.
        Ui.WaitClosed(Function() Ui.App.frmapplycharge)
    End Sub

    ''' <summary>MAKE PAYMENT → frmcreatetransaction → CASH, amount → SAVE (a refused one is cancelled).</summary>
    Friend Shared Sub Pay(amount As String)
        ' Like ApplyCharge: post the click, wait for frmcreatetransaction, fill it and save.
        Ui.Post(Sub() Account.btnpayments.PerformClick())
        Ui.WaitUntil(Function() Ui.App.frmcreatetransaction.Visible)
        Ui.Run(Sub()
                   With Ui.App.frmcreatetransaction
                       .txtdate.Value = Date.Now
                       .cbopaymentmethods.Text = "CASH"
                       .txtamount.Text = amount
                       .txtnarration.Text = "FEES"
                       .btnsave.PerformClick()
                       ' A refused payment leaves the form open. Cancelling it lets the WaitClosed
                       ' below return, and the refusal message stays in Ui.Messages for the caller
                       ' to check, as in the 600 against 500 test.
                       If .Visible Then .btncancel.PerformClick()
                   End With
               End Sub)
        Ui.WaitClosed(Function() Ui.App.frmcreatetransaction)
    End Sub

    ''' <summary>A client with one applied charge, its screen open on the charges list.</summary>
    Friend Shared Function ClientWithCharge(amount As String, Optional name As String = "") As Integer
        ' An empty name gets a fresh "CH" name. The client's screen must be open before
        ' ApplyCharge, because the ADD CHARGE button lives on it.
        Dim id = NewClient(If(name = "", Unique("CH"), name))
        Open(id)
        ApplyCharge(amount)
        Return id
    End Function

    ''' <summary>Answers an open OpenFileDialog with a file, as a user typing its path and pressing Open.</summary>
    Private Shared Sub PickFile(getDialog As Func(Of OpenFileDialog), path As String)
        ' The dialog reference is read on the UI thread through the given function.
        Dim dialog = Ui.Read(getDialog)
        ' Reads a private FileDialog field by name from this dialog. If the field does not exist,
        ' GetField returns Nothing and the read fails with a NullReferenceException.
        Dim field = Function(name As String) GetType(FileDialog).GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(dialog)
        ' Waits until the form held in CommonDialog's private "form" field is visible before
        ' typing, so the text is not set on a dialog that is not shown yet.
        Ui.WaitUntil(Function() CType(GetType(CommonDialog).GetField("form", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(dialog), Form).Visible)
        Ui.Run(Sub()
                   ' The path is typed into the file-name box and the open button is pressed, so
                   ' the dialog returns that file as if a user chose it.
                   CType(field("fileNameComboBox"), ComboBox).Text = path
                   CType(field("openSaveButton"), Button).PerformClick()
               End Sub)
    End Sub

    ''' <summary>A small one-colour JPG file.</summary>
    Private Shared Function ImageFile(colour As Color) As String
        ' Each file gets a unique name in the temp folder, so repeated runs do not overwrite one
        ' another's images.
        Dim path = IO.Path.Combine(IO.Path.GetTempPath(), Unique("img") & ".jpg")
        ' A 40 by 40 bitmap filled with a single colour. JPEG is lossy, so the saved pixels are
        ' close to the colour but not exact, which is why the checks on Centre use thresholds
        ' (above 200, below 60) instead of equality.
        Using bmp As New Bitmap(40, 40)
            Using g = Graphics.FromImage(bmp)
                g.Clear(colour)
            End Using
            bmp.Save(path, ImageFormat.Jpeg)
        End Using
        Return path
    End Function

    ''' <summary>The centre colour of a picture box's image.</summary>
    Private Shared Function Centre(getPicture As Func(Of PictureBox)) As Color
        ' Read on the UI thread. For a 40 by 40 image, integer division picks the pixel at (20,
        ' 20). An image that is not a Bitmap fails the CType, and no image at all fails at
        ' GetPixel.
        Return Ui.Read(Function()
                           Dim img = CType(getPicture().Image, Bitmap)
                           Return img.GetPixel(img.Width \ 2, img.Height \ 2)
                       End Function)
    End Function

    ' ---- the client list ----

    <Fact>
    Public Sub SearchPageAndFilterClients()
        ' 21 clients share one unique name with suffixes 01 to 21. The first is then given
        ' status_type_id 8, so 20 stay active and one does not.
        Dim name = Unique("PG")
        Dim ids = Enumerable.Range(1, 21).Select(Function(i) NewClient(name & i.ToString("00"))).ToList()
        Create("clients_statuses", New Dictionary(Of String, Object) From {
            {"client_id", ids(0)}, {"status_type_id", 8}, {"created_on", Date.Today.ToString("yyyy-MM-dd")}, {"narration", "LEFT"}})

        ' The default filter lists 20 rows on one page. The first row is ids(1), the client with
        ' suffix 02, because client 01 is no longer active and is left out.
        Search(name)
        Assert.Equal(20, Ui.Read(Function() List.lstrecords.Items.Count))
        Assert.Equal("Page 1 of 1", Ui.Read(Function() List.PaginationControl.lblnavigation.Text))
        Assert.Equal(ids(1) & " | HEAD OFFICE | JANE  " & name & "02 | 0711000001 | ACTIVE", Ui.Read(Function() Rows(List.lstrecords)(0)))

        ' Setting the combo's text is enough to reload the list. With all 21 clients shown, 20
        ' rows per page gives two pages: 20 on page 1 and 1 on page 2.
        Ui.Run(Sub() List.cboaccountstatus.Text = "ALL STATUSES")
        Assert.Equal("Page 1 of 2", Ui.Read(Function() List.PaginationControl.lblnavigation.Text))
        Ui.Run(Sub() List.PaginationControl.btnnext.PerformClick())
        Assert.Equal("Page 2 of 2", Ui.Read(Function() List.PaginationControl.lblnavigation.Text))
        Assert.Equal(1, Ui.Read(Function() List.lstrecords.Items.Count))

        ' Only client 01 remains, and its row shows INACTIVE, which is how status type 8 appears
        ' in the list.
        Ui.Run(Sub() List.cboaccountstatus.Text = "INACTIVE")
        Assert.Equal({ids(0) & " | HEAD OFFICE | JANE  " & name & "01 | 0711000001 | INACTIVE"}, Ui.Read(Function() Rows(List.lstrecords)))
    End Sub

    <Fact>
    Public Sub MagnifierSearchesClients()
        Dim name = Unique("MG")
        Dim id = NewClient(name)
        ' A second client whose name differs only in its random suffix must not appear in the
        ' result, so the search matches on the full text.
        NewClient(Unique("MG"))
        Ui.Run(Sub()
                   Ui.App.frmmain.btnclients.PerformClick()
                   List.txtsearch.Text = name
                   ' The search button is clicked instead of pressing Enter in the text box.
                   List.Button4.PerformClick()
               End Sub)
        Assert.Equal({id & " | HEAD OFFICE | JANE  " & name & " | 0711000001 | ACTIVE"}, Ui.Read(Function() Rows(List.lstrecords)))
    End Sub

    <Fact>
    Public Sub HomeShowsItsOwnName()
        Ui.SignIn()
        Ui.Run(Sub()
                   Ui.App.frmmain.btnclients.PerformClick()
                   ' Going to clients and then to the dashboard must set the navigation label back
                   ' to "Home".
                   Ui.App.frmmain.btndashboard.PerformClick()
               End Sub)
        Assert.Equal("Home", Ui.Read(Function() Ui.App.frmmain.lblnavigation.Text))
    End Sub

    ' ---- frmcreateclient ----

    ''' <summary>Clients → ADD → frmcreateclient filled as a person or a business → SAVE; returns the messages.</summary>
    Private Shared Function FillNewClient(clientType As String, firstName As String, lastName As String, businessName As String) As String
        ' Opens the clients list before counting messages, so any message from the search is not
        ' part of what this function returns.
        Search("")
        Dim before = Ui.Messages.Count
        ' Posted, and frmcreateclient is waited for, because the click opens that form. The
        ' function does not wait for the form to close; each caller either waits for it or cancels
        ' it.
        Ui.Post(Sub() List.btnadd.PerformClick())
        Ui.WaitUntil(Function() Ui.App.frmcreateclient.Visible)
        Ui.Run(Sub()
                   With Ui.App.frmcreateclient
                       .cbooffices.Text = "HEAD OFFICE"
                       .cboclienttypes.Text = clientType
                       .cboclassifications.Text = "EMPLOYED"
                       .txtfirstname.Text = firstName
                       .txtlastname.Text = lastName
                       .txtbusinessname.Text = businessName
                       .txtidno.Text = "998877"
                       .cbogender.Text = "MALE"
                       ' Fixed values throughout, so the only differences between callers are the
                       ' type and the three name fields.
                       .txtdob.Value = New Date(1985, 3, 4)
                       .txtaddressline1.Text = "BOX 9"
                       .txtstate.Text = "KIAMBU"
                       .txttown.Text = "THIKA"
                       .txttelephone.Text = "0722333444"
                       .txtresidence.Text = "THIKA"
                       .cbocountries.Text = "KENYA"
                       .btnsave.PerformClick()
                   End With
               End Sub)
        Return Since(before)
    End Function

    <Fact>
    Public Sub CreatePersonClient()
        Dim last = Unique("CP")
        Dim msg = FillNewClient("INDIVIDUAL", "PETER", last, "")
        Assert.Matches("^Success: The client # \d+ was created succesfully$", msg)
        Ui.WaitClosed(Function() Ui.App.frmcreateclient)
        ' The id is taken from the success message and used to build the expected list row.
        Dim id = Regex.Match(msg, "# (\d+)").Groups(1).Value
        Search(last)
        Assert.Equal({id & " | HEAD OFFICE | PETER  " & last & " | 0722333444 | ACTIVE"}, Ui.Read(Function() Rows(List.lstrecords)))
        ' After the create form closes, the main form must be enabled again.
        Assert.True(Ui.Read(Function() Ui.App.frmmain.Enabled))
    End Sub

    <Fact>
    Public Sub CreateBusinessClient()
        Dim name = Unique("BIZ")
        Dim msg = FillNewClient("BUSINESS", "", "", name)
        Ui.WaitClosed(Function() Ui.App.frmcreateclient)
        Assert.Matches("^Success: The client # \d+ was created succesfully$", msg)
        Search(name)
        ' A business row shows its business name alone in the name column. The id is matched with
        ' \d+ because it is not captured here.
        Assert.Matches("^\d+ \| HEAD OFFICE \| " & name & " \| 0722333444 \| ACTIVE$", Ui.Read(Function() Rows(List.lstrecords)(0)))
    End Sub

    <Fact>
    Public Sub EmptyFirstNameShowsMessageAndPostsNothing()
        Dim last = Unique("NF")
        ' The validation text must be the only message, so nothing else happened during the save.
        Assert.Equal("Validation: Please enter a firstname.", FillNewClient("INDIVIDUAL", "", last, ""))
        ' The form stays open after a validation message, so it is cancelled before searching.
        Ui.Run(Sub() Ui.App.frmcreateclient.btncancel.PerformClick())
        Ui.WaitClosed(Function() Ui.App.frmcreateclient)
        Search(last)
        ' No record with that last name exists, so nothing was posted.
        Assert.Empty(Ui.Read(Function() Rows(List.lstrecords)))
    End Sub

    <Fact>
    Public Sub EditClient()
        Dim last = Unique("ED")
        Dim id = NewClient(last)
        Search(last)
        SelectRow(Function() List.lstrecords, 0)
        ' Edit opens frmcreateclient filled from the stored client. The gender "F" sent by
        ' NewClient shows as FEMALE.
        Ui.Run(Sub() List.mnueditrecord.PerformClick())
        Ui.Run(Sub()
                   With Ui.App.frmcreateclient
                       Assert.Equal("Edit Client", .lblformtitlebar.Text)
                       Assert.Equal(last, .txtlastname.Text)
                       Assert.Equal("INDIVIDUAL", .cboclienttypes.Text)
                       Assert.Equal("FEMALE", .cbogender.Text)
                       .txttelephone.Text = "0733999888"
                       .btnsave.PerformClick()
                   End With
               End Sub)
        ' An update message ends with a full stop, unlike the create message matched above.
        Assert.Equal("Success: The client # " & id & " was updated succesfully.", Ui.LastMessage())
        ' The list shows the new telephone without another search, so the save must refresh it.
        Assert.Equal({id & " | HEAD OFFICE | JANE  " & last & " | 0733999888 | ACTIVE"}, Ui.Read(Function() Rows(List.lstrecords)))
    End Sub

    ' ---- delete ----

    <Fact>
    Public Sub DeleteClient()
        Dim last = Unique("DL")
        NewClient(last)
        Search(last)
        SelectRow(Function() List.lstrecords, 0)
        Ui.Run(Sub() List.mnudeleterecord.PerformClick())
        ' Deletes the selected row directly from the list's menu. The exact reply text is checked.
        Assert.Equal("200 Success: The resource was deleted.", Ui.LastMessage())
        Assert.Empty(Ui.Read(Function() Rows(List.lstrecords)))
    End Sub

    <Fact>
    Public Sub ClientWithChargesIsNotDeleted()
        Dim name = Unique("CH")
        Dim id = ClientWithCharge("500", name)
        Search(name)
        SelectRow(Function() List.lstrecords, 0)
        Ui.Run(Sub() List.mnudeleterecord.PerformClick())
        ' A client with an applied charge is refused deletion, and its row stays in the list.
        Assert.Equal("Error: The client # " & id & " can not be deleted because it has charges or payments.", Ui.LastMessage())
        Assert.Single(Ui.Read(Function() Rows(List.lstrecords)))
    End Sub

    ' ---- the client's screen ----

    <Fact>
    Public Sub OpenClientAccountScreen()
        Dim last = Unique("AC")
        Dim id = NewClient(last)
        ' A savings account with product 1, and a 1,500 deposit on it, are stored directly so the
        ' client's screen has an account to show.
        Dim accountId = CInt(Create("savings_accounts", New Dictionary(Of String, Object) From {
            {"product_id", 1}, {"client_id", id}, {"created_on", Date.Today.ToString("yyyy-MM-dd")}, {"auto_pay_off_interest", "N"}})("account_id"))
        Create("savings_accounts_transactions", New Dictionary(Of String, Object) From {
            {"account_id", accountId}, {"transaction_date", Date.Today.ToString("yyyy-MM-dd")}, {"trans_type", "D"}, {"payment_method_id", 1},
            {"payment_ref_no", ""}, {"bank_id", 0}, {"amount", 1500}, {"narration", ""}})
        Search(last)
        Ui.Run(Sub()
                   List.lstrecords.Items(0).Selected = True
                   ' Opens the screen the way a user does, by selecting the row and running the
                   ' list's double-click handler.
                   Invoke(List, "lstrecords_DoubleClick", EventArgs.Empty)
               End Sub)
        Ui.Run(Sub()
                   Assert.Equal("JANE  " & last, Account.lblclientname.Text)
                   Assert.Equal("CUSTOMER ID : " & id, Account.lblcustomerid.Text)
                   ' The balance label stays 0.00 despite the deposit. In the charge tests the
                   ' same label follows the charges owed.
                   Assert.Equal("0.00", Account.lblaccountbalance.Text)
                   Assert.Equal("ACTIVE", Account.lblaccountstatus.Text)
                   Assert.Equal("Home  ➤ Client # " & id, Ui.App.frmmain.lblnavigation.Text)
                   Assert.Equal("SAVINGS ACCOUNTS", Account.lstrecords.Items(0).Group.Header)
               End Sub)
        ' The opening date is formatted with the invariant culture, day / three-letter month /
        ' year. The amount carries a KES prefix and a thousands separator.
        Assert.Equal({accountId & " | " & Date.Today.ToString("dd/MMM/yyyy", Globalization.CultureInfo.InvariantCulture) & " | ORDINARY SAVINGS | APPROVED | KES 1,500.00"},
                     Ui.Read(Function() Rows(Account.lstrecords)))
    End Sub

    ' ---- charges ----

    <Fact>
    Public Sub ApplyChargeListsItAndOwesIt()
        ClientWithCharge("500")
        ' Applying a 500 charge lists it once and makes the client owe 500.00.
        Assert.Equal("Success: The charge was created succesfully.", Ui.LastMessage())
        Assert.Equal({Date.Today.ToString("dd/MMM/yyyy") & " | REGISTRATION FEE | FEE | MANUAL | KSh 500.00 | Y"}, Ui.Read(Function() Rows(Account.lstrecords)))
        Assert.Equal("500.00", Ui.Read(Function() Account.lblaccountbalance.Text))
    End Sub

    <Fact>
    Public Sub EditChargeChangesItsAmount()
        ClientWithCharge("500")
        SelectRow(Function() Account.lstrecords, 0)
        ' Edit opens frmapplycharge again for the selected charge.
        Ui.Run(Sub() Account.mnueditcharge.PerformClick())
        Ui.Run(Sub()
                   ' The editor is taken as the last open frmapplycharge, the one most recently
                   ' shown.
                   Dim editor = Application.OpenForms.OfType(Of frmapplycharge)().Last()
                   ' "&UPDATE" on the save button shows that the form opened in edit mode, with
                   ' the stored charge and amount loaded.
                   Assert.Equal("&UPDATE", editor.btnsave.Text)
                   Assert.Equal("REGISTRATION FEE", editor.cbocharges.Text)
                   Assert.Equal("500", editor.txtamountorrate.Text)
                   editor.txtamountorrate.Text = "750"
                   editor.btnsave.PerformClick()
               End Sub)
        Assert.Equal("Success: The charge was updated succesfully.", Ui.LastMessage())
        Assert.Equal({Date.Today.ToString("dd/MMM/yyyy") & " | REGISTRATION FEE | FEE | MANUAL | KSh 750.00 | Y"}, Ui.Read(Function() Rows(Account.lstrecords)))
        ' Changing 500 to 750 must change both the listed amount and the balance owed to 750.
        Assert.Equal("750.00", Ui.Read(Function() Account.lblaccountbalance.Text))
    End Sub

    <Fact>
    Public Sub DeleteChargeTakesItsDebitBack()
        ClientWithCharge("500")
        SelectRow(Function() Account.lstrecords, 0)
        ' Deleting the charge empties the charges list and sets the balance back to 0.00.
        Ui.Run(Sub() Account.mnudeletecharge.PerformClick())
        Assert.Equal("200 Success: The resource was deleted.", Ui.LastMessage())
        Assert.Empty(Ui.Read(Function() Rows(Account.lstrecords)))
        Assert.Equal("0.00", Ui.Read(Function() Account.lblaccountbalance.Text))
        Ui.Run(Sub() Account.btntransactions.PerformClick())
        ' The transactions view keeps the history: row 0 is the 500 debit (balance 500), and row 1
        ' is a reversal crediting 500, leaving 0.00.
        Assert.EndsWith(" | REVERSED REGISTRATION FEE |  | 500.00 | 0.00", Ui.Read(Function() Rows(Account.lstrecords)(1)))
    End Sub

    ' ---- payments ----

    <Fact>
    Public Sub PayChargesShowsRunningBalance()
        ClientWithCharge("500")
        Pay("200")
        Assert.Equal("Success: The transaction was created succesfully.", Ui.LastMessage())
        Dim shown = Ui.Read(Function() Rows(Account.lstrecords))
        ' Rows are description | debit | credit | running balance. The 500 charge gives 500.00,
        ' and a 200 payment credits 200, leaving 500 − 200 = 300.00.
        Assert.Equal(2, shown.Count)
        Assert.EndsWith(" | REGISTRATION FEE | 500.00 |  | 500.00", shown(0))
        ' The payment text is "CASH PAYMENT " followed by the narration "FEES", which is why two
        ' spaces appear.
        Assert.EndsWith(" | CASH PAYMENT  FEES |  | 200.00 | 300.00", shown(1))
        Assert.Equal("300.00", Ui.Read(Function() Account.lblaccountbalance.Text))
    End Sub

    <Fact>
    Public Sub PaymentAboveUnpaidChargesIsRefused()
        ClientWithCharge("500")
        Dim before = Ui.Messages.Count
        Pay("600")
        ' 600 exceeds the 500 owed, so the save is refused and exactly this one message is added.
        ' Pay has already cancelled the open form.
        Assert.Equal("Error: The amount 600.00 is more than the unpaid charges of 500.00.", Since(before))
        Assert.Equal("500.00", Ui.Read(Function() Account.lblaccountbalance.Text))
    End Sub

    <Fact>
    Public Sub ReversePaymentOnlyOnce()
        ClientWithCharge("500")
        Pay("200")
        ' Row 1 is the 200 payment.
        SelectRow(Function() Account.lstrecords, 1)
        Ui.Run(Sub() Account.mnureversetransaction.PerformClick())
        Assert.Equal("200 Success: The transaction was reversed.", Ui.LastMessage())
        Dim shown = Ui.Read(Function() Rows(Account.lstrecords))
        ' The reversal is added as row 2, debiting 200, so the running balance goes from 300 back
        ' to 500.
        Assert.EndsWith(" | REVERSED CASH PAYMENT  | 200.00 |  | 500.00", shown(2))
        Assert.Equal("500.00", Ui.Read(Function() Account.lblaccountbalance.Text))

        ' Reversing the same payment again must be refused. Its id is read from the row text so
        ' the message can be matched.
        SelectRow(Function() Account.lstrecords, 1)
        Dim paymentId = Ui.Read(Function() Account.lstrecords.Items(1).Text)
        Ui.Run(Sub() Account.mnureversetransaction.PerformClick())
        Assert.Equal("Error: The transaction # " & paymentId & " has already been reversed.", Ui.LastMessage())
        ' Still three rows, so the second reversal added nothing.
        Assert.Equal(3, Ui.Read(Function() Account.lstrecords.Items.Count))
    End Sub

    ' ---- next of kin ----

    ''' <summary>⋮ → Next of Kin → Create Next of Kin → frmcreatenextofkin → SAVE.</summary>
    Private Shared Sub AddNextOfKin(lastName As String)
        ' The menu item is clicked and the form is filled in the next UI call. Callers assert on
        ' the message after SAVE.
        Ui.Run(Sub() Account.CreateNextOfKinToolStripMenuItem.PerformClick())
        Ui.Run(Sub()
                   With Ui.App.frmcreatenextofkin
                       .txtfirstname.Text = "JOHN"
                       .txtlastname.Text = lastName
                       .cborelationships.Text = "SPOUSE"
                       .txtidno.Text = "556677"
                       .txtaddressline1.Text = "BOX 77"
                       .txtaddressline2.Text = "LINE TWO"
                       .txtstate.Text = "NAKURU"
                       .txttown.Text = "NAIVASHA"
                       .txttelephone.Text = "0700111222"
                       .txtresidence.Text = "NAIVASHA"
                       .cbocountries.Text = "KENYA"
                       .btnsave.PerformClick()
                   End With
               End Sub)
    End Sub

    <Fact>
    Public Sub CreateNextOfKin()
        Open(NewClient(Unique("NK")))
        Dim last = Unique("KIN")
        AddNextOfKin(last)
        Assert.Matches("^Success: The next of kin # \d+ was created succesfully$", Ui.LastMessage())
        Assert.Equal({Date.Today.ToString("dd/MMM/yyyy") & " | JOHN " & last & " | BOX 77 | 0700111222"}, Ui.Read(Function() Rows(Account.lstrecords)))
    End Sub

    <Fact>
    Public Sub EditNextOfKin()
        Open(NewClient(Unique("NK")))
        Dim last = Unique("KIN")
        AddNextOfKin(last)
        SelectRow(Function() Account.lstrecords, 0)
        Ui.Run(Sub() Account.mnueditnextofkin.PerformClick())
        Ui.Run(Sub()
                   With Ui.App.frmcreatenextofkin
                       ' The edit form must load the stored relationship and second address line,
                       ' not just the fields shown in the row.
                       Assert.Equal("SPOUSE", .cborelationships.Text)
                       Assert.Equal("LINE TWO", .txtaddressline2.Text)
                       .txttelephone.Text = "0799000111"
                       .btnsave.PerformClick()
                   End With
               End Sub)
        Assert.Matches("^Success: The next of kin # \d+ was updated succesfully.$", Ui.LastMessage())
        ' Only the telephone changed, so only that cell differs from the created row.
        Assert.Equal({Date.Today.ToString("dd/MMM/yyyy") & " | JOHN " & last & " | BOX 77 | 0799000111"}, Ui.Read(Function() Rows(Account.lstrecords)))
    End Sub

    <Fact>
    Public Sub DeleteNextOfKin()
        Open(NewClient(Unique("NK")))
        AddNextOfKin(Unique("KIN"))
        SelectRow(Function() Account.lstrecords, 0)
        Ui.Run(Sub() Account.mnudeletenextofkin.PerformClick())
        Assert.Equal("200 Success: The resource was deleted.", Ui.LastMessage())
        ' The next-of-kin view is reloaded to confirm that the deletion removed the record.
        Ui.Run(Sub() Account.ViewNextOfKinToolStripMenuItem.PerformClick())
        Assert.Empty(Ui.Read(Function() Rows(Account.lstrecords)))
    End Sub

    ' ---- members ----

    <Fact>
    Public Sub AddMember()
        Dim last = Unique("MB")
        Dim member = NewClient(last)
        ' The group is a business client (client_type_id 2), and its screen is opened to add a
        ' member.
        Open(NewClient(Unique("GROUP"), True))
        Ui.Run(Sub() Account.AddClientToolStripMenuItem.PerformClick())
        Ui.Run(Sub()
                   With Ui.App.frmgroupmembership
                       ' A fractional id is refused, not rounded to the next client's id.
                       .txtclientid.Text = member & ".6"
                       .btnsave.PerformClick()
                       Assert.Equal("Validation: Please enter the correct client.", Ui.LastMessage())
                       .txtclientid.Text = CStr(member)
                       ' Calling the LostFocus handler looks up the id typed into the box and
                       ' fills in the client's name before the save.
                       Invoke(Ui.App.frmgroupmembership, "txtclientid_LostFocus", EventArgs.Empty)
                       Assert.Equal("JANE  " & last, .txtclientname.Text)
                       .btnsave.PerformClick()
                   End With
               End Sub)
        Assert.Equal("Success: The client was added succesfully.", Ui.LastMessage())
        ' The member row shows date | member's client id | name | telephone.
        Assert.Equal({Date.Today.ToString("dd/MMM/yyyy") & " | " & member & " | JANE  " & last & " | 0711000001"}, Ui.Read(Function() Rows(Account.lstrecords)))
    End Sub

    <Fact>
    Public Sub RemoveMember()
        Dim business = NewClient(Unique("GROUP"), True)
        ' The membership is stored directly, linking a new person to the business through
        ' parent_client_id.
        Create("clients_to_businesses", New Dictionary(Of String, Object) From {{"created_on", Date.Today.ToString("yyyy-MM-dd")}, {"parent_client_id", business}, {"client_id", NewClient(Unique("MB"))}})
        Open(business)
        Ui.Run(Sub() Account.ViewClientsToolStripMenuItem.PerformClick())
        Assert.Single(Ui.Read(Function() Rows(Account.lstrecords)))
        SelectRow(Function() Account.lstrecords, 0)
        ' Removing the selected member leaves the members view empty.
        Ui.Run(Sub() Account.DeleteToolStripMenuItem.PerformClick())
        Assert.Equal("200 Success: The resource was deleted.", Ui.LastMessage())
        Assert.Empty(Ui.Read(Function() Rows(Account.lstrecords)))
    End Sub

    ''' <summary>The pager reloads the members list.</summary>
    <Fact>
    Public Sub PagingMembersReloadsThem()
        Dim business = NewClient(Unique("GROUP"), True)
        For i = 1 To 21
            ' 21 members are linked, one more than a page holds.
            Create("clients_to_businesses", New Dictionary(Of String, Object) From {{"created_on", Date.Today.ToString("yyyy-MM-dd")}, {"parent_client_id", business}, {"client_id", NewClient(Unique("MB"))}})
        Next
        Open(business)
        Ui.Run(Sub() Account.ViewClientsToolStripMenuItem.PerformClick())
        ' Page 1 shows 20 rows. The next-page button must load the remaining one as page 2 of 2.
        Assert.Equal(20, Ui.Read(Function() Account.lstrecords.Items.Count))
        Ui.Run(Sub() Account.Pagination.btnnext.PerformClick())
        Assert.Equal("Page 2 of 2", Ui.Read(Function() Account.Pagination.lblnavigation.Text))
        Assert.Equal(1, Ui.Read(Function() Account.lstrecords.Items.Count))
    End Sub

    ' ---- status ----

    <Fact>
    Public Sub ChangeClientStatus()
        Open(NewClient(Unique("ST")))
        ' Posted, and frmaccountstatus is waited for, because the status label's click handler
        ' opens that form.
        Ui.Post(Sub() Invoke(Account, "lblaccountstatus_Click", EventArgs.Empty))
        Ui.WaitUntil(Function() Ui.App.frmaccountstatus.Visible)
        Ui.Run(Sub()
                   With Ui.App.frmaccountstatus
                       .txtdate.Value = Date.Now
                       .cboaccountstatus.Text = "INACTIVE"
                       .txtnarration.Text = "MOVED AWAY"
                       .btnsave.PerformClick()
                   End With
               End Sub)
        Ui.WaitClosed(Function() Ui.App.frmaccountstatus)
        Assert.Equal("Success: The new status was applied succesfully", Ui.LastMessage())
        ' After the form closes, the status label shows the new status.
        Assert.Equal("INACTIVE", Ui.Read(Function() Account.lblaccountstatus.Text))
    End Sub

    ' ---- photo and signature ----

    <Fact>
    Public Sub ChangeAndRemoveProfilePhoto()
        Dim id = NewClient(Unique("PH"))
        Open(id)
        Dim file = ImageFile(Color.Red)
        ' Posted because the menu item opens the file dialog, which PickFile then answers.
        Ui.Post(Sub() Account.mnuchangeprofilephoto.PerformClick())
        PickFile(Function() Account.OpenFileDialog1, file)
        ' Waits for the success message, since the upload finishes only after the dialog returns.
        Ui.WaitUntil(Function() Ui.LastMessage().StartsWith("Success: The profile photo"))
        Assert.Equal("Success: The profile photo for client # " & id & " was updated succesfully.", Ui.LastMessage())
        Open(id)
        ' The screen is opened again so the photo shown is the one just stored. A red centre means
        ' the uploaded file is now displayed.
        Dim c = Centre(Function() Account.picclient)
        Assert.True(c.R > 200 AndAlso c.G < 60 AndAlso c.B < 60, c.ToString())

        ' The same update message is expected from this menu item, and after reopening, the centre
        ' must no longer be red.
        Ui.Run(Sub() Account.ToolStripMenuItem3.PerformClick())
        Assert.Equal("Success: The profile photo for client # " & id & " was updated succesfully.", Ui.LastMessage())
        Open(id)
        c = Centre(Function() Account.picclient)
        Assert.False(c.R > 200 AndAlso c.G < 60 AndAlso c.B < 60, c.ToString())
    End Sub

    <Fact>
    Public Sub ViewAndChangeSignature()
        Dim id = NewClient(Unique("SG"))
        Open(id)
        ' The signature view is opened through the label's click handler and waited for.
        Ui.Run(Sub() Invoke(Account, "lblviewsignature_Click", EventArgs.Empty))
        Ui.WaitUntil(Function() Ui.App.frmviewsignature.Visible)
        Ui.Post(Sub() Ui.App.frmviewsignature.mnuchangeprofilephoto.PerformClick())
        ' The signature view has its own file dialog, which is answered with a blue image.
        PickFile(Function() Ui.App.frmviewsignature.OpenFileDialog1, ImageFile(Color.Blue))
        Ui.WaitUntil(Function() Ui.LastMessage().StartsWith("Success: The signature"))
        Assert.Equal("Success: The signature for client # " & id & " was updated succesfully.", Ui.LastMessage())

        ' The view is opened again so the picture shows the stored signature, which must be blue
        ' at its centre.
        Ui.Run(Sub() Invoke(Account, "lblviewsignature_Click", EventArgs.Empty))
        Dim c = Centre(Function() Ui.App.frmviewsignature.picclient)
        Assert.True(c.B > 200 AndAlso c.R < 60 AndAlso c.G < 60, c.ToString())
        ' The view is closed so it is not left open for the tests that run after this one.
        Ui.Run(Sub() Ui.App.frmviewsignature.Close())
    End Sub
End Class
