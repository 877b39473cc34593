Imports System.Reflection

''' <summary>Settings → Charges Management and Settings → Products Management (savings, loan and
''' shares products), each job through the program's own screens.</summary>
Public Class ProductsTests

    ' ---- helpers ----

    ''' <summary>A unique name; "Z" first keeps it after the seed rows in the name-sorted lists other areas' tests pick from.</summary>
    Private Shared Function Unique(prefix As String) As String
        ' Gives a name such as "ZFEE 1A2B3C4D": the prefix followed by a space and eight uppercase
        ' hex characters.
        Return "Z" & prefix & " " & Guid.NewGuid().ToString("N").Substring(0, 8).ToUpper()
    End Function

    Private Shared Sub Invoke(target As Object, handler As String, e As EventArgs)
        ' Calls the non-public instance handler with the target as sender. Unlike a
        ' default-argument helper, e is passed exactly as given, and a wrong name fails with a
        ' NullReferenceException.
        target.GetType().GetMethod(handler, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, {target, e})
    End Sub

    ''' <summary>The rows of a list, each as its sub-item texts.</summary>
    Private Shared Function ListRows(lst As ListView) As List(Of String())
        ' Each row is kept as an array of sub-item texts, so a test can compare a whole row with
        ' SequenceEqual or pick one column by index.
        Return lst.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text).ToArray()).ToList()
    End Function

    ''' <summary>Settings → Charges Management tile.</summary>
    Private Shared Sub OpenCharges()
        ' Signs in first, because the screens below are reached from frmmain.
        Ui.SignIn()
        Ui.Run(Sub()
                   ' Settings is opened, then the charges screen is reached through the
                   ' usrctrladmin handler named lblprintersettings_Click.
                   Ui.App.frmmain.btnsettings.PerformClick()
                   Invoke(Ui.App.frmmain.usrctrladmin, "lblprintersettings_Click", EventArgs.Empty)
                   ' Clearing the search box stops text typed by an earlier test from narrowing
                   ' the list read next.
                   Ui.App.frmmain.usrctrlcharges.txtsearch.Text = ""
               End Sub)
    End Sub

    ''' <summary>Types into the charges search box and presses Enter; returns the rows shown.</summary>
    Private Shared Function SearchCharges(text As String) As List(Of String())
        Return Ui.Read(Function()
                           With Ui.App.frmmain.usrctrlcharges
                               .txtsearch.Text = text
                               ' Enter is sent through the KeyDown handler, so the search runs as
                               ' on a key press, and the rows are read in the same call.
                               Invoke(Ui.App.frmmain.usrctrlcharges, "txtsearch_KeyDown", New KeyEventArgs(Keys.Enter))
                               Return ListRows(.lstrecords)
                           End With
                       End Function)
    End Function

    ''' <summary>Charges → ADD → frmcreatecharge: a fixed-amount one-time charge. Currency 0 leaves the
    ''' placeholder, and the refused editor is cancelled.</summary>
    Private Shared Sub NewCharge(name As String, Optional appliesTo As String = "CLIENTS", Optional time As String = "MANUAL", Optional type As String = "FEE", Optional currency As Integer = 1)
        ' Waits for ShowDialog to return too, so the next ADD does not open inside this dialog's loop.
        Dim closed = False
        ' closed is set only once PerformClick has returned, which happens after the dialog has
        ' ended.
        Ui.Post(Sub()
                    Ui.App.frmmain.usrctrlcharges.btnadd.PerformClick()
                    closed = True
                End Sub)
        ' The fields are filled only once frmcreatecharge is visible.
        Ui.WaitUntil(Function() Ui.App.frmcreatecharge.Visible)
        Ui.Run(Sub()
                   With Ui.App.frmcreatecharge
                       .cboappliesto.Text = appliesTo
                       .cbochargetype.Text = type
                       .txtchargename.Text = name
                       .cbofrequency.Text = "ONE TIME"
                       .cbotimeofcharge.Text = time
                       ' Each calculation method is offered once.
                       Assert.Equal(.cbocalculationmethod.Items.Cast(Of String)().Distinct(), .cbocalculationmethod.Items.Cast(Of String)())
                       .txtmincharge.Text = "0"
                       .txtmaxcharge.Text = "0"
                       .cbocalculationmethod.Text = "FIXED AMOUNT"
                       .txtamountorrate.Text = "250"
                       .cboactive.Text = "ACTIVE"
                       ' The GL account and currency are chosen by value, and the other combos by
                       ' text.
                       .cboglaccount.SelectedValue = 12
                       .cbocurrencies.SelectedValue = currency
                       .btnsave.PerformClick()
                       ' With currency 0 the save is refused and the dialog stays open. CANCEL
                       ' ends it, so closed can become True and the wait below ends.
                       If currency = 0 Then .btncancel.PerformClick()
                   End With
               End Sub)
        Ui.WaitUntil(Function() closed)
        ' Success is checked only when a currency was chosen. With 0, the caller reads the
        ' validation message itself.
        If currency <> 0 Then Assert.Matches("Success: The charge # \d+ was created succesfully", Ui.LastMessage())
    End Sub

    ''' <summary>Settings → Products Management tile, then the tab of the kind (SAVINGS/LOANS/SHARES).</summary>
    Private Shared Sub OpenProducts(kind As String)
        Ui.SignIn()
        Ui.Run(Sub()
                   Ui.App.frmmain.btnsettings.PerformClick()
                   ' Opens the products screen. Only LOANS and SHARES switch tab below; SAVINGS
                   ' stays on the tab this handler leaves.
                   Invoke(Ui.App.frmmain.usrctrladmin, "lblproductmanagement_Click", EventArgs.Empty)
                   If kind = "LOANS" Then Invoke(Ui.App.frmmain.usrctrlbankproducts, "lblloansproducts_Click", EventArgs.Empty)
                   If kind = "SHARES" Then Invoke(Ui.App.frmmain.usrctrlbankproducts, "lblsharesproducts_Click", EventArgs.Empty)
                   ' Clears text an earlier test left in the search box.
                   Ui.App.frmmain.usrctrlbankproducts.txtsearch.Text = ""
               End Sub)
    End Sub

    ''' <summary>Types into the products search box and presses Enter; returns the rows shown.</summary>
    Private Shared Function SearchProducts(text As String) As List(Of String())
        Return Ui.Read(Function()
                           With Ui.App.frmmain.usrctrlbankproducts
                               .txtsearch.Text = text
                               Invoke(Ui.App.frmmain.usrctrlbankproducts, "txtsearch_KeyDown", New KeyEventArgs(Keys.Enter))
                               Return ListRows(.lstrecords)
                           End With
                       End Function)
    End Function

    ''' <summary>Ticks the rows of a product editor's charge list whose name is given.</summary>
    Private Shared Sub Tick(lst As ListView, ParamArray names As String())
        For Each item As ListViewItem In lst.Items
            ' Names are matched exactly against each row's first column. Names with no row are
            ' ignored, and rows already ticked stay ticked.
            If names.Contains(item.Text) Then item.Checked = True
        Next
    End Sub

    Private Shared Function Ticked(lst As ListView) As List(Of String)
        ' Returns the first-column text of each ticked row, in list order.
        Return lst.Items.Cast(Of ListViewItem).Where(Function(i) i.Checked).Select(Function(i) i.Text).ToList()
    End Function

    ''' <summary>Products → ADD on the open tab, fill with the kind's editor, save; returns the message.</summary>
    Private Shared Function NewProduct(kind As String, name As String, Optional change As Action = Nothing) As String
        Ui.Run(Sub()
                   ' ADD opens the editor of the current tab, and the editor is filled and saved
                   ' in the same call.
                   Ui.App.frmmain.usrctrlbankproducts.btnadd.PerformClick()
                   Select Case kind
                       Case "SAVINGS"
                           With Ui.App.frmmain.usrctrlcreatesavingsproduct
                               .txtproductname.Text = name
                               .txtdescription.Text = "JUNIOR SAVINGS"
                               .txtdormancyperiod.Text = "90"
                               .txtmaxamountperwithdrawal.Text = "20000"
                               .txtminoperatingbalance.Text = "300"
                               .txtannualinterestrate.Text = "4.5"
                               .cbocurrencies.Text = "KES"
                               .txtmininterestearningbalance.Text = "1000"
                               .cbointerestcompoundingperiod.Text = "MONTHLY"
                               .cbointerestpostingperiod.Text = "QUARTERLY"
                               .cbointerestcalculationmethod.Text = "AVERAGE BALANCE"
                               ' Control and expense GL accounts are chosen by value (2 and 3),
                               ' and the other fields by text.
                               .cbosavingscontrol.SelectedValue = 2
                               .cbointerestexpense.SelectedValue = 3
                               Tick(.lstrecords, "WITHDRAWAL FEE")
                               ' change runs after the defaults and before save, so it can
                               ' override any of them, as the out-of-range test does.
                               If change IsNot Nothing Then change()
                               .btnsave.PerformClick()
                           End With
                       Case "LOANS"
                           With Ui.App.frmmain.usrctrlcreateloanproduct
                               .txtproductname.Text = name
                               .txtdescription.Text = "SCHOOL FEES LOAN"
                               .cbointeresttype.Text = "FLAT RATE"
                               .cborepaymentfrequency.Text = "MONTHLY"
                               .txtgraceperiod.Text = "7"
                               .cbocurrencies.Text = "KES"
                               .cboloanportfolioglaccount.SelectedValue = 4
                               .cbointerestincomeglaccount.SelectedValue = 5
                               ' Each default lies inside its range: principal 20,000 within
                               ' 5,000–100,000, rate 12 within 10–15, repayments 6 within 3–12.
                               .txtdefaultprincipal.Text = "20000"
                               .txtminprincipal.Text = "5000"
                               .txtmaxprincipal.Text = "100000"
                               .txtdefaultinterestrate.Text = "12"
                               .txtmininterestrate.Text = "10"
                               .txtmaxinterestrate.Text = "15"
                               .txtdefaultrepayments.Text = "6"
                               .txtminrepayments.Text = "3"
                               .txtmaxrepayments.Text = "12"
                               ' Ticks the seeded loan charge, which CreateLoanProductWithCharges
                               ' later expects to find ticked again.
                               Tick(.lstrecords, "LOAN PROCESSING FEE")
                               If change IsNot Nothing Then change()
                               .btnsave.PerformClick()
                           End With
                       Case "SHARES"
                           With Ui.App.frmmain.usrctrlcreatesharesproduct
                               .txtproductname.Text = name
                               .txtdescription.Text = "PREFERENCE SHARES"
                               ' Minimum shares 5 and maximum 500. Face value 50 and current price
                               ' 75, and the list later shows the price.
                               .txtdormancyperiod.Text = "365"
                               .txtminsharesperclient.Text = "5"
                               .txtmaxsharesperclient.Text = "500"
                               .txtfacevalue.Text = "50"
                               .txtcurrentprice.Text = "75"
                               .cbocurrencies.Text = "KES"
                               .cboglaccounts.SelectedValue = 6
                               ' Ticks the seeded shares charge.
                               Tick(.lstrecords, "SHARE PURCHASE FEE")
                               If change IsNot Nothing Then change()
                               .btnsave.PerformClick()
                           End With
                   End Select
               End Sub)
        ' Returns the last message after the save, whether a created or updated success or a
        ' refusal.
        Return Ui.LastMessage()
    End Function

    ''' <summary>Selects the first row of the products list and double-clicks it (opens the editor).</summary>
    Private Shared Sub EditFirstProduct()
        Ui.Run(Sub()
                   With Ui.App.frmmain.usrctrlbankproducts
                       .lstrecords.Focus()
                       ' After a search by a unique name, row 0 is the product searched for.
                       .lstrecords.Items(0).Selected = True
                       Invoke(Ui.App.frmmain.usrctrlbankproducts, "lstrecords_DoubleClick", EventArgs.Empty)
                   End With
               End Sub)
    End Sub

    ''' <summary>Edits a new product of the kind, changes its description and presses CANCEL: the
    ''' kind's list is in front with the product unchanged, and ADD then opens an empty editor.</summary>
    Private Shared Sub CancelProductJob(kind As String, editor As Func(Of UserControl), list As String)
        OpenProducts(kind)
        Dim name = Unique("CAN")
        NewProduct(kind, name)
        ' Single checks that only the new product matches, and its row is kept for the comparison
        ' after CANCEL.
        Dim row = SearchProducts(name).Single()
        EditFirstProduct()
        ' field finds a control by name at any depth inside the editor. Index 0 throws when no
        ' control has that name.
        Dim field = Function(n As String) editor().Controls.Find(n, True)(0)
        Ui.Run(Sub()
                   ' The description is changed but never saved.
                   field("txtdescription").Text = "CHANGED"
                   CType(field("btncancel"), Button).PerformClick()
                   Dim products = Ui.App.frmmain.usrctrlbankproducts
                   ' Child index 0 means the kind's list is in front, and the navigation label
                   ' names that list.
                   Assert.Equal(0, products.Parent.Controls.GetChildIndex(products))
                   Assert.Equal("Home ➤ Settings ➤ Products ➤ " & list, Ui.App.frmmain.lblnavigation.Text)
               End Sub)
        ' The row read after CANCEL equals the one read before, so the changed description was not
        ' saved.
        Assert.Equal(row, SearchProducts(name).Single())
        Ui.Run(Sub() Ui.App.frmmain.usrctrlbankproducts.btnadd.PerformClick())
        ' An empty name and the &SAVE caption show that ADD opened a fresh editor, not the
        ' cancelled product.
        Assert.Equal("|&SAVE", Ui.Read(Function() field("txtproductname").Text & "|" & field("btnsave").Text))
    End Sub

    ''' <summary>Creates a product on the kind's tab, then deletes it from the list's menu.</summary>
    Private Shared Sub DeleteProductJob(kind As String)
        OpenProducts(kind)
        Dim name = Unique("DEL")
        NewProduct(kind, name)
        ' Only the new product matches, so Items(0) below is that product.
        Assert.Single(SearchProducts(name))
        Dim before = Ui.Messages.Count
        Ui.Run(Sub()
                   With Ui.App.frmmain.usrctrlbankproducts
                       .lstrecords.Focus()
                       .lstrecords.Items(0).Selected = True
                       .mnudeleterecord.PerformClick()
                   End With
               End Sub)
        ' The confirm message comes first, then the server's success, in that order.
        Assert.Equal({"Confirm: Are you sure that you want to delete the record?", "200 Success: The resource was deleted."}, Ui.Messages.Skip(before))
        Assert.Empty(SearchProducts(name))
    End Sub

    ' ---- charges ----

    <Fact>
    Public Sub ChargesList()
        OpenCharges()
        Dim rows = Ui.Read(Function() ListRows(Ui.App.frmmain.usrctrlcharges.lstrecords))
        ' Seeded rows, with columns name, type, applies-to, frequency and amount or rate.
        Assert.Contains(rows, Function(r) r.SequenceEqual({"REGISTRATION FEE", "FEE", "CLIENTS", "ONE TIME", "KES 500.00"}))
        Assert.Contains(rows, Function(r) r.SequenceEqual({"LOAN PROCESSING FEE", "FEE", "LOANS", "ONE TIME", "2.00% OF LOAN AMOUNT"}))
        ' Only the label's start is checked, since the page count depends on how many charges
        ' exist.
        Assert.StartsWith("Page 1 of ", Ui.Read(Function() Ui.App.frmmain.usrctrlcharges.usrctrlpagination.lblnavigation.Text))
    End Sub

    <Fact>
    Public Sub ChargesFilter()
        OpenCharges()
        Dim name = Unique("PEN")
        ' A LOANS penalty, so the applies-to filter and the charge-type filter below both keep it.
        NewCharge(name, "LOANS", "LATE PAYMENT", "PENALTY")
        Dim rows = Ui.Read(Function()
                               Ui.App.frmmain.usrctrlcharges.cboappliesto.Text = "LOANS"
                               Return ListRows(Ui.App.frmmain.usrctrlcharges.lstrecords)
                           End Function)
        Assert.Contains(rows, Function(r) r(0) = "LOAN PROCESSING FEE")
        Assert.Contains(rows, Function(r) r(0) = name)
        ' Changing cboappliesto alone refreshes the list, and every row then applies to LOANS.
        Assert.All(rows, Sub(r) Assert.Equal("LOANS", r(2)))
        rows = Ui.Read(Function()
                           ' The charge-type filter is set while the applies-to filter stays on
                           ' LOANS.
                           Ui.App.frmmain.usrctrlcharges.cbochargetype.Text = "PENALTY"
                           Return ListRows(Ui.App.frmmain.usrctrlcharges.lstrecords)
                       End Function)
        Assert.Contains(rows, Function(r) r(0) = name)
        ' Columns 1 and 2, type and applies-to, read PENALTY and LOANS in every row, so both
        ' filters hold together.
        Assert.All(rows, Sub(r) Assert.Equal({"PENALTY", "LOANS"}, r.Skip(1).Take(2)))
    End Sub

    <Fact>
    Public Sub ChargesSearch()
        OpenCharges()
        ' The lower-case text finds the upper-case name, and charges without the word are left
        ' out.
        Dim rows = SearchCharges("purchase")
        Assert.Contains(rows, Function(r) r(0) = "SHARE PURCHASE FEE")
        Assert.DoesNotContain(rows, Function(r) r(0) = "REGISTRATION FEE")
    End Sub

    <Fact>
    Public Sub ChargesMagnifierSearchesAsEnterDoes()
        OpenCharges()
        Dim rows = Ui.Read(Function()
                               With Ui.App.frmmain.usrctrlcharges
                                   .txtsearch.Text = "purchase"
                                   ' Button4 is clicked instead of pressing Enter.
                                   .Button4.PerformClick()
                                   Return ListRows(.lstrecords)
                               End With
                           End Function)
        ' The same names come back in the same order as with Enter.
        Assert.Equal(SearchCharges("purchase").Select(Function(r) r(0)), rows.Select(Function(r) r(0)))
        Assert.DoesNotContain(rows, Function(r) r(0) = "REGISTRATION FEE")
    End Sub

    <Fact>
    Public Sub CreateCharge()
        OpenCharges()
        Dim name = Unique("FEE")
        NewCharge(name, "SAVINGS", "WITHDRAWAL")
        ' A fixed amount of 250 shows as "KES 250.00".
        Assert.Equal({name, "FEE", "SAVINGS", "ONE TIME", "KES 250.00"}, SearchCharges(name).Single())
    End Sub

    ''' <summary>A charge with no currency chosen is refused.</summary>
    <Fact>
    Public Sub CreateChargeNeedsACurrency()
        OpenCharges()
        NewCharge(Unique("FEE"), currency:=0)
        ' The refusal is the last message, left by the refused save before CANCEL.
        Assert.Equal("Validation.: Please select a currency.", Ui.LastMessage())
    End Sub

    <Fact>
    Public Sub EditCharge()
        OpenCharges()
        Dim name = Unique("FEE")
        NewCharge(name)
        SearchCharges(name)
        Ui.Run(Sub()
                   With Ui.App.frmmain.usrctrlcharges
                       .lstrecords.Focus()
                       .lstrecords.Items(0).Selected = True
                       ' The double-click opens frmcreatecharge with the saved values.
                       Invoke(Ui.App.frmmain.usrctrlcharges, "lstrecords_DoubleClick", EventArgs.Empty)
                   End With
                   With Ui.App.frmcreatecharge
                       Assert.Equal("250", .txtamountorrate.Text)
                       ' The name field is disabled when editing.
                       Assert.False(.txtchargename.Enabled)
                       .txtamountorrate.Text = "1250.5"
                       .btnsave.PerformClick()
                   End With
               End Sub)
        Assert.Matches("Success: The charge # \d+ was updated succesfully.", Ui.LastMessage())
        ' 1250.5 shows as "KES 1,250.50" in column 4.
        Assert.Equal("KES 1,250.50", SearchCharges(name).Single()(4))
    End Sub

    <Fact>
    Public Sub DeleteCharge()
        OpenCharges()
        Dim name = Unique("FEE")
        NewCharge(name)
        SearchCharges(name)
        Dim before = Ui.Messages.Count
        Ui.Run(Sub()
                   With Ui.App.frmmain.usrctrlcharges
                       .lstrecords.Focus()
                       .lstrecords.Items(0).Selected = True
                       .mnudeleterecord.PerformClick()
                   End With
               End Sub)
        ' The confirm message comes first, then the server's success.
        Assert.Equal({"Confirm: Are you sure that you want to delete the record?", "200 Success: The resource was deleted."}, Ui.Messages.Skip(before))
        Assert.Empty(SearchCharges(name))
    End Sub

    ''' <summary>A charge that a product still lists is not deleted; the server says why.</summary>
    <Fact>
    Public Sub ChargeOfAProductIsNotDeleted()
        OpenCharges()
        ' The seeded charge ticked by shares products, CreateSharesProductWithCharges ticking it
        ' too.
        SearchCharges("SHARE PURCHASE FEE")
        Ui.Run(Sub()
                   With Ui.App.frmmain.usrctrlcharges
                       .lstrecords.Focus()
                       .lstrecords.Items(0).Selected = True
                       .mnudeleterecord.PerformClick()
                   End With
               End Sub)
        Assert.Matches("Error: The charge # \d+ can not be deleted because products still use it.", Ui.LastMessage())
        ' The charge is still listed after the refused delete.
        Assert.Single(SearchCharges("SHARE PURCHASE FEE"))
    End Sub

    ''' <summary>A filter chosen on page 2 shows page 1 of the filtered list.</summary>
    <Fact>
    Public Sub FilterOnPage2ShowsPage1()
        OpenCharges()
        Dim prefix = Unique("PG")
        ' 21 CLIENTS charges (NewCharge's default), numbered "01" to "21" so their names sort in
        ' number order. Together with the other charges they make a second page exist.
        For i = 1 To 21
            NewCharge(prefix & " " & i.ToString("00"))
        Next
        ' Moves the list to page 2, which the next line confirms.
        Ui.Run(Sub() Ui.App.frmmain.usrctrlcharges.usrctrlpagination.btnnext.PerformClick())
        Assert.StartsWith("Page 2 of ", Ui.Read(Function() Ui.App.frmmain.usrctrlcharges.usrctrlpagination.lblnavigation.Text))
        ' The CLIENTS charges fill more than one page too, so keeping page 2 would show their page 2.
        Ui.Run(Sub() Ui.App.frmmain.usrctrlcharges.cboappliesto.Text = "CLIENTS")
        ' After the filter change the label is back on page 1.
        Assert.StartsWith("Page 1 of ", Ui.Read(Function() Ui.App.frmmain.usrctrlcharges.usrctrlpagination.lblnavigation.Text))
    End Sub

    ' ---- savings products ----

    <Fact>
    Public Sub SavingsProductsList()
        OpenProducts("SAVINGS")
        Dim rows = Ui.Read(Function() ListRows(Ui.App.frmmain.usrctrlbankproducts.lstrecords))
        ' The seeded savings product, its rate shown with a percent sign.
        Assert.Contains(rows, Function(r) r.SequenceEqual({"ORDINARY SAVINGS", "EVERYDAY SAVINGS ACCOUNT", "6%", "KES"}))
    End Sub

    <Fact>
    Public Sub CreateSavingsProductWithCharges()
        OpenProducts("SAVINGS")
        Dim name = Unique("SAV")
        Assert.Matches("Success: The product # \d+ was created succesfully", NewProduct("SAVINGS", name))
        ' The rate 4.5 shows as "4.5%".
        Assert.Equal({name, "JUNIOR SAVINGS", "4.5%", "KES"}, SearchProducts(name).Single())
        EditFirstProduct()
        ' Reopening the product shows the saved tick, read back from the server.
        Assert.Equal({"WITHDRAWAL FEE"}, Ui.Read(Function() Ticked(Ui.App.frmmain.usrctrlcreatesavingsproduct.lstrecords)))
    End Sub

    <Fact>
    Public Sub EditSavingsProduct()
        OpenProducts("SAVINGS")
        Dim name = Unique("SAV")
        NewProduct("SAVINGS", name)
        SearchProducts(name)
        EditFirstProduct()
        Ui.Run(Sub()
                   With Ui.App.frmmain.usrctrlcreatesavingsproduct
                       ' The editor is loaded with the saved minimum operating balance.
                       Assert.Equal("300", .txtminoperatingbalance.Text)
                       .txtannualinterestrate.Text = "7.25"
                       .cbointerestcompoundingperiod.Text = "DAILY"
                       .cbointerestpostingperiod.Text = "MONTHLY"
                       .cbointerestcalculationmethod.Text = "MINIMUM BALANCE"
                       .btnsave.PerformClick()
                   End With
               End Sub)
        Assert.Matches("Success: The product # \d+ was updated succesfully.", Ui.LastMessage())
        ' The rate 7.25 shows as "7.25%", and the other columns are unchanged.
        Assert.Equal({name, "JUNIOR SAVINGS", "7.25%", "KES"}, SearchProducts(name).Single())
    End Sub

    <Fact>
    Public Sub CancelSavingsProductEdit()
        ' The savings editor and its list title are used for the shared cancel checks.
        CancelProductJob("SAVINGS", Function() Ui.App.frmmain.usrctrlcreatesavingsproduct, "Savings Products")
    End Sub

    <Fact>
    Public Sub DeleteSavingsProduct()
        DeleteProductJob("SAVINGS")
    End Sub

    ' ---- loan products ----

    <Fact>
    Public Sub LoanProductsList()
        OpenProducts("LOANS")
        Dim rows = Ui.Read(Function() ListRows(Ui.App.frmmain.usrctrlbankproducts.lstrecords))
        ' Column 2 is the maximum principal and column 5 the currency.
        Assert.Contains(rows, Function(r) r(0) = "DEVELOPMENT LOAN" AndAlso r(2) = "KES 500,000.00" AndAlso r(5) = "KES")
    End Sub

    <Fact>
    Public Sub CreateLoanProductWithCharges()
        OpenProducts("LOANS")
        Dim name = Unique("LN")
        Assert.Matches("Success: The product # \d+ was created succesfully", NewProduct("LOANS", name))
        Dim row = SearchProducts(name).Single()
        ' Column 2 shows the 100,000 maximum principal as "KES 100,000.00".
        Assert.Equal({name, "SCHOOL FEES LOAN", "KES 100,000.00"}, row.Take(3))
        ' The editor is reset for the next product, grace period too.
        Assert.Equal("", Ui.Read(Function() Ui.App.frmmain.usrctrlcreateloanproduct.txtgraceperiod.Text))
        EditFirstProduct()
        ' The product editor reopened from the list shows the saved tick.
        Assert.Equal({"LOAN PROCESSING FEE"}, Ui.Read(Function() Ticked(Ui.App.frmmain.usrctrlcreateloanproduct.lstrecords)))
        ' Saved unchanged: the loan editor's ADD keeps the mode it was left in.
        Ui.Run(Sub() Ui.App.frmmain.usrctrlcreateloanproduct.btnsave.PerformClick())
        Assert.Matches("Success: The product # \d+ was updated succesfully.", Ui.LastMessage())
    End Sub

    <Fact>
    Public Sub EditLoanProduct()
        OpenProducts("LOANS")
        Dim name = Unique("LN")
        NewProduct("LOANS", name)
        SearchProducts(name)
        EditFirstProduct()
        Ui.Run(Sub()
                   With Ui.App.frmmain.usrctrlcreateloanproduct
                       ' The saved grace period of 7 is loaded back into the editor.
                       Assert.Equal("7", .txtgraceperiod.Text)
                       .txtmaxprincipal.Text = "250000"
                       .btnsave.PerformClick()
                   End With
               End Sub)
        Assert.Matches("Success: The product # \d+ was updated succesfully.", Ui.LastMessage())
        ' The new maximum shows as "KES 250,000.00" in column 2.
        Assert.Equal("KES 250,000.00", SearchProducts(name).Single()(2))
    End Sub

    ''' <summary>The server keeps min ≤ default ≤ max, which the editor does not check.</summary>
    <Fact>
    Public Sub LoanProductDefaultOutsideRangeIsRefused()
        OpenProducts("LOANS")
        Dim name = Unique("LN")
        ' Default repayments of 24 are above the maximum of 12.
        NewProduct("LOANS", name, Sub() Ui.App.frmmain.usrctrlcreateloanproduct.txtdefaultrepayments.Text = "24")
        Assert.Equal("Error: The default repayments must lie between the minimum and the maximum.", Ui.LastMessage())
        ' Nothing was saved under the name.
        Assert.Empty(SearchProducts(name))
    End Sub

    <Fact>
    Public Sub CancelLoanProductEdit()
        ' The loan editor and its list title are used for the shared cancel checks.
        CancelProductJob("LOANS", Function() Ui.App.frmmain.usrctrlcreateloanproduct, "Loan Products")
    End Sub

    <Fact>
    Public Sub DeleteLoanProduct()
        DeleteProductJob("LOANS")
    End Sub

    ' ---- shares products ----

    <Fact>
    Public Sub SharesProductsList()
        OpenProducts("SHARES")
        Dim rows = Ui.Read(Function() ListRows(Ui.App.frmmain.usrctrlbankproducts.lstrecords))
        ' The seeded shares product, with 150 in column 2.
        Assert.Contains(rows, Function(r) r.SequenceEqual({"ORDINARY SHARES", "MEMBER SHARE CAPITAL", "150", "KES"}))
    End Sub

    <Fact>
    Public Sub CreateSharesProductWithCharges()
        OpenProducts("SHARES")
        Dim name = Unique("SH")
        Assert.Matches("Success: The product # \d+ was created succesfully", NewProduct("SHARES", name))
        ' Column 2 shows the current price of 75, not the face value of 50.
        Assert.Equal({name, "PREFERENCE SHARES", "75", "KES"}, SearchProducts(name).Single())
        EditFirstProduct()
        ' The shares editor reopened from the list shows the saved tick.
        Assert.Equal({"SHARE PURCHASE FEE"}, Ui.Read(Function() Ticked(Ui.App.frmmain.usrctrlcreatesharesproduct.lstrecords)))
    End Sub

    <Fact>
    Public Sub EditSharesProduct()
        OpenProducts("SHARES")
        Dim name = Unique("SH")
        NewProduct("SHARES", name)
        SearchProducts(name)
        EditFirstProduct()
        Ui.Run(Sub()
                   With Ui.App.frmmain.usrctrlcreatesharesproduct
                       ' The saved maximum shares per client is loaded back.
                       Assert.Equal("500", .txtmaxsharesperclient.Text)
                       .txtcurrentprice.Text = "80.5"
                       .btnsave.PerformClick()
                   End With
               End Sub)
        Assert.Matches("Success: The product # \d+ was updated succesfully.", Ui.LastMessage())
        ' The price 80.5 is listed as typed, with no currency format.
        Assert.Equal({name, "PREFERENCE SHARES", "80.5", "KES"}, SearchProducts(name).Single())
    End Sub

    <Fact>
    Public Sub CancelSharesProductEdit()
        ' The shares editor and its list title are used for the shared cancel checks.
        CancelProductJob("SHARES", Function() Ui.App.frmmain.usrctrlcreatesharesproduct, "Shares Products")
    End Sub

    <Fact>
    Public Sub DeleteSharesProduct()
        ' Runs the shared delete job on the shares tab.
        DeleteProductJob("SHARES")
    End Sub

End Class
