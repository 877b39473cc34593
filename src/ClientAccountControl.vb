' Shows one client's profile in a user control. The header labels and photos are filled from a
' single Clients.GetRecord call. One ListView, lstrecords, is rebuilt in turn as the accounts,
' charges, transactions, next-of-kin or clients-to-businesses view. Each loader clears the list's
' groups, columns and items, sizes the columns as fractions of the list width, fills the rows and
' then sets DisplayMode, which the double-click and right-click handlers read to decide what a
' selected row's Tag holds. ResourceId is not assigned in this class and must hold the client id
' before LoadAccounts runs; every request and every child form or control opened here receives it.
' Changes go through JSONRequest with bodies serialized by JavaScriptSerializer, and afterwards
' the affected view is reloaded.
Imports System.Text
Imports System.IO
Imports System.Web.Script.Serialization
Public Class ClientAccountControl
    ''' <summary>
    ''' Client id used in every request and handed to child forms and controls; it is a Double, so
    ''' it is converted wherever an Integer or string is expected, as in ClientData.client_id.
    ''' </summary>
    Public ResourceId As Double
    ''' <summary>
    ''' Holds ACCOUNTS, CHARGES, TRANSACTIONS, NEXT OF KINS or CLIENTS TO BUSINESSES, set at the end
    ''' of each loader; the mouse handlers compare it as exact text, so any new view must use the
    ''' same string in both places.
    ''' </summary>
    Public DisplayMode As String
    ''' <summary>
    ''' Hex text of the last photo uploaded through the change-photo menu.
    ''' </summary>
    Public strpassport As String
    ''' <summary>
    ''' Copied from the client record in LoadAccounts and used to prefill the SMS form; it stays
    ''' Nothing until LoadAccounts has run.
    ''' </summary>
    Public Telephone As String

    ''' <summary>
    ''' Rebuilds both the header and the accounts list from one Clients.GetRecord call, then brings
    ''' this control to the front of frmmain and updates its navigation label. An exception, such as
    ''' a missing key or a date CDate cannot parse, stops the method and is shown in a message box;
    ''' labels filled before that point keep their new values and later ones keep their old ones.
    ''' </summary>
    Public Sub LoadAccounts()
        Try
            ' The 20 pixels removed are left out of the column split, and the five fractions below
            ' add up to 1.0; with a list 820 pixels wide the columns get 120, 160, 304, 96 and 120
            ' pixels.
            Dim controlWidth = lstrecords.Width - 20
            lstrecords.Items.Clear()


            lstrecords.Groups.Clear()
            lstrecords.Columns.Clear()
            ' The order matters because rows are later put into groups by index: 0 savings, 1
            ' loans, 2 shares. lstrecords_DoubleClick also compares these header texts word for
            ' word, so a renamed group must be renamed there too.
            lstrecords.Groups.Add(New ListViewGroup("SAVINGS ACCOUNTS", HorizontalAlignment.Left))
            lstrecords.Groups.Add(New ListViewGroup("LOANS ACCOUNTS", HorizontalAlignment.Left))
            lstrecords.Groups.Add(New ListViewGroup("SHARES ACCOUNTS", HorizontalAlignment.Left))

            With lstrecords
                .Columns.Add("ACCOUNT ID.")
                .Columns(0).Width = 0.15 * controlWidth
                .Columns.Add("CREATED ON")
                .Columns(1).Width = 0.2 * controlWidth
                .Columns.Add("PRODUCT NAME")
                .Columns(2).Width = 0.38 * controlWidth
                .Columns.Add("STATUS")
                .Columns(3).Width = 0.12 * controlWidth
                .Columns.Add("BALANCE")
                .Columns(4).Width = 0.15 * controlWidth
                .Columns(4).TextAlign = HorizontalAlignment.Right
            End With

            ' GetRecord fills obj.ClientData, which is read by key below; the three account lists
            ' are nested in the same record, so this one request serves both the header and the
            ' list.
            Dim obj As New Clients
            obj.GetRecord(ResourceId)
            ' A client_type_id of 1 builds the name from the first, middle and last names joined
            ' by single spaces; any other value shows business_name instead.
            If obj.ClientData("client_type_id") = 1 Then
                lblclientname.Text = obj.ClientData("first_name") & " " & obj.ClientData("middle_name") & " " & obj.ClientData("last_name")
            Else
                lblclientname.Text = obj.ClientData("business_name")
            End If
            lblcustomerid.Text = "CUSTOMER ID : " & obj.ClientData("client_id")
            lblclienttelephone.Text = obj.ClientData("telephone")
            Telephone = obj.ClientData("telephone")
            ' CDate parses dob and created_on before Format rewrites them as day, short month and
            ' year; a value that is not a date raises an exception and skips everything after it.
            lblclientdob.Text = Format(CDate(obj.ClientData("dob")), "dd/MMM/yyyy")
            lblcreatedon.Text = Format(CDate(obj.ClientData("created_on")), "dd/MMM/yyyy")
            lblaccountbalance.Text = Format(CDbl(obj.ClientData("account_balance")), "#,##0.00")
            lblaccountstatus.Text = obj.ClientData("status_type_name")

            ' Photo and signature arrive as hex text. A non-empty value is turned into bytes and
            ' then into an Image, and an empty one falls back to the picture box's InitialImage.
            If obj.ClientData("profile_photo") <> "" Then
                picclient.Image = byteArrayToImage(HexToByteArray(obj.ClientData("profile_photo")))
            Else
                picclient.Image = picclient.InitialImage
            End If

            Dim objFormatImages As New FormatImages
            ' Rounding is applied only after the image has been assigned; the change-photo and
            ' remove-photo handlers repeat this same call after they replace the image.
            objFormatImages.Round(picclient)

            If obj.ClientData("profile_signature") <> "" Then
                ' The signature is placed in frmviewsignature's picture box now, before
                ' lblviewsignature_Click opens that form.
                frmviewsignature.picclient.Image = byteArrayToImage(HexToByteArray(obj.ClientData("profile_signature")))
            Else
                frmviewsignature.picclient.Image = picclient.InitialImage
            End If


            lstrecords.Items.Clear()
            Dim item As Object
            ' Each savings record is read by key; the first column and the Tag both get
            ' account_id, and the double-click handler passes the Tag on as the account control's
            ' ResourceId.
            For Each item In obj.ClientData("savings_accounts")
                With lstrecords
                    .Items.Add(item("account_id"))
                    .Items(.Items.Count - 1).Group = .Groups(0)
                    .Items(.Items.Count - 1).Tag = item("account_id")
                    With .Items(.Items.Count - 1).SubItems
                        .Add(item("created_on"))
                        .Add(item("product_name"))
                        .Add(item("status_type_name"))
                        .Add(item("currency_code") & " " & Format(CDbl(item("account_balance")), "#,##0.00"))
                    End With
                End With
            Next
            ' With mnushowrepaidloans checked, every loan is listed; otherwise only loans whose
            ' status_type_id is below 4 are added, so a status of 3 appears and a status of 4 or
            ' more does not.
            For Each item In obj.ClientData("loans_accounts")
                If mnushowrepaidloans.Checked Then
                    With lstrecords
                        .Items.Add(item("account_id"))
                        .Items(.Items.Count - 1).Tag = item("account_id")
                        .Items(.Items.Count - 1).Group = .Groups(1)
                        With .Items(.Items.Count - 1).SubItems
                            .Add(item("created_on"))
                            .Add(item("product_name"))
                            .Add(item("status_type_name"))
                            .Add(item("currency_code") & " " & Format(CDbl(item("account_balance")), "#,##0.00"))
                        End With
                    End With
                Else
                    If CInt(item("status_type_id")) < 4 Then
                        With lstrecords
                            .Items.Add(item("account_id"))
                            .Items(.Items.Count - 1).Tag = item("account_id")
                            .Items(.Items.Count - 1).Group = .Groups(1)
                            With .Items(.Items.Count - 1).SubItems
                                .Add(item("created_on"))
                                .Add(item("product_name"))
                                .Add(item("status_type_name"))
                                .Add(item("currency_code") & " " & Format(CDbl(item("account_balance")), "#,##0.00"))
                            End With
                        End With
                    End If
                End If

            Next
            ' Share accounts follow the savings pattern but add an optional nickname and show a
            ' computed value instead of the raw balance.
            For Each item In obj.ClientData("shares_accounts")
                With lstrecords
                    .Items.Add(item("account_id"))
                    .Items(.Items.Count - 1).Tag = item("account_id")
                    .Items(.Items.Count - 1).Group = .Groups(2)
                    ' A non-empty nickname becomes a suffix, so a product named Ordinary with
                    ' nickname Family shows as Ordinary - Family. An empty or null nickname adds
                    ' nothing, because VB compares Nothing as equal to an empty string.
                    Dim nickname As String = item("account_nickname")
                    If nickname <> "" Then
                        nickname = " - " & nickname
                    End If
                    With .Items(.Items.Count - 1).SubItems
                        .Add(item("created_on"))
                        .Add(item("product_name") & nickname)
                        .Add(item("status_type_name"))
                        ' The shares column shows value, not units: account_balance times
                        ' current_price. For example, 150 units at 2.5 display as the currency
                        ' code followed by 375.00.
                        .Add(item("currency_code") & " " & Format((CDbl(item("account_balance")) * CDbl(item("current_price"))), "#,##0.00"))
                    End With
                End With
            Next
            ' Rows are striped by position across all three groups in the order they were added:
            ' indexes 0, 2 and 4 get Gainsboro, and 1, 3 and 5 get white.
            Dim i As Integer = 0
            Dim row As ListViewItem
            For Each row In lstrecords.Items
                If (i Mod 2 = 0) Then
                    lstrecords.Items(i).BackColor = Color.Gainsboro
                Else
                    lstrecords.Items(i).BackColor = Color.White
                End If
                i = i + 1
            Next

            ' ACCOUNTS is the mode that enables the group-based double-click navigation; it is
            ' reached only if the load got this far without an exception.
            DisplayMode = "ACCOUNTS"
            ' The highlight label moves under the active view's button by copying that button's
            ' Left and Width.
            lblhightlight.Left = btnaccounts.Left
            lblhightlight.Width = btnaccounts.Width
            frmmain.usrctrlclientaccount.BringToFront()

            ' The navigation text uses client_id from the fetched record rather than ResourceId.
            frmmain.lblnavigation.Text = "Home  ➤ Client # " & obj.ClientData("client_id")

            DisplayMode = "ACCOUNTS"

        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' Starts the charges view at page 1; ShowCharges itself reads whatever page Pagination
    ''' currently holds.
    ''' </summary>
    Private Sub btncharges_Click(sender As Object, e As EventArgs) Handles btncharges.Click
        Pagination.Page = 1
        ShowCharges()
    End Sub

    ''' <summary>
    ''' Rebuilds lstrecords as a six-column list and lets ClientsCharges.ShowRecords fetch and add
    ''' the rows. Pagination is made visible here, while btnaccounts_Click hides it, because only
    ''' these paged views send a page number.
    ''' </summary>
    Public Sub ShowCharges()
        Try
            lblhightlight.Left = btncharges.Left
            lblhightlight.Width = btncharges.Width
            Pagination.Visible = True

            lstrecords.Groups.Clear()
            lstrecords.Columns.Clear()

            lstrecords.Items.Clear()
            ' The column fractions add up to 1.0; with controlWidth at 800 the widths are 120,
            ' 160, 120, 120, 200 and 80 pixels.
            Dim controlWidth = lstrecords.Width - 20

            With lstrecords
                .Columns.Add("DATE.")
                .Columns(0).Width = 0.15 * controlWidth

                .Columns.Add("CHARGE NAME")
                .Columns(1).Width = 0.2 * controlWidth
                .Columns(1).TextAlign = HorizontalAlignment.Left

                .Columns.Add("CHARGE TYPE")
                .Columns(2).Width = 0.15 * controlWidth

                .Columns.Add("TIME OF CHARGE")
                .Columns(3).Width = 0.15 * controlWidth

                .Columns.Add("AMOUNT OR RATE")
                .Columns(4).Width = 0.25 * controlWidth
                .Columns(4).TextAlign = HorizontalAlignment.Right

                .Columns.Add("ACTIVE")
                .Columns(5).Width = 0.1 * controlWidth
                .Columns(5).TextAlign = HorizontalAlignment.Center
            End With


            Dim objClientsCharges As New ClientsCharges
            Dim strRequestPath As String = ""
            ' The query fragment begins with an ampersand and is passed to ShowRecords unchanged;
            ' for ResourceId 42 on page 3 it carries client_id 42 and page 3, each passed through
            ' urlencode.
            strRequestPath &= "&client_id=" & urlencode(ResourceId)
            strRequestPath &= "&page=" & urlencode(Pagination.Page)

            objClientsCharges.ShowRecords(lstrecords, strRequestPath)
            ' DisplayMode changes only after ShowRecords returns, so the charges context menu
            ' becomes available only once the list has been filled.
            DisplayMode = "CHARGES"
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' Follows the ShowCharges pattern for next-of-kin records: four columns splitting the width
    ''' 0.2, 0.3, 0.3 and 0.2, with rows for the current page loaded by NextOfKins.ShowRecords. The
    ''' highlight goes under btnmore.
    ''' </summary>
    Public Sub GetNextofKins()
        Try

            lblhightlight.Left = btnmore.Left
            lblhightlight.Width = btnmore.Width
            Pagination.Visible = True

            lstrecords.Groups.Clear()
            lstrecords.Columns.Clear()

            lstrecords.Items.Clear()
            Dim controlWidth = lstrecords.Width - 20

            With lstrecords
                .Columns.Add("DATE.")
                .Columns(0).Width = 0.2 * controlWidth

                .Columns.Add("NEXT OF KIN NAME")
                .Columns(1).Width = 0.3 * controlWidth
                .Columns(1).TextAlign = HorizontalAlignment.Left

                .Columns.Add("ADDRESS")
                .Columns(2).Width = 0.3 * controlWidth

                .Columns.Add("PHONE")
                .Columns(3).Width = 0.2 * controlWidth

            End With


            Dim objNextOfKins As New NextOfKins
            Dim strRequestPath As String = ""
            strRequestPath &= "&client_id=" & urlencode(ResourceId)
            strRequestPath &= "&page=" & urlencode(Pagination.Page)

            objNextOfKins.ShowRecords(lstrecords, strRequestPath)
            DisplayMode = "NEXT OF KINS"
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' Hides Pagination because the accounts view loads every account in one call and sends no page
    ''' number.
    ''' </summary>
    Private Sub btnaccounts_Click(sender As Object, e As EventArgs) Handles btnaccounts.Click
        Try
            Pagination.Visible = False
            LoadAccounts()
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' Resets to page 1 before loading, as the other view buttons do.
    ''' </summary>
    Private Sub btntransactions_Click(sender As Object, e As EventArgs) Handles btntransactions.Click
        Try
            Pagination.Page = 1
            ShowTransactions()
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' The debit, credit and balance columns are right-aligned, and the widths 0.15, 0.2, 0.3,
    ''' 0.11, 0.11 and 0.13 of controlWidth add up to 1.0. The TRANSACTIONS mode set at the end
    ''' enables the reverse menu, which treats a row's Tag as a transaction id.
    ''' </summary>
    Public Sub ShowTransactions()
        Try

            lblhightlight.Left = btntransactions.Left
            lblhightlight.Width = btntransactions.Width
            Pagination.Visible = True

            lstrecords.Groups.Clear()
            lstrecords.Columns.Clear()

            lstrecords.Items.Clear()
            Dim controlWidth = lstrecords.Width - 20

            With lstrecords
                .Columns.Add("TRANS #")
                .Columns(0).Width = 0.15 * controlWidth

                .Columns.Add("DATE")
                .Columns(1).Width = 0.2 * controlWidth
                .Columns(1).TextAlign = HorizontalAlignment.Left

                .Columns.Add("DESCRIPTION")
                .Columns(2).Width = 0.3 * controlWidth

                .Columns.Add("DEBIT")
                .Columns(3).Width = 0.11 * controlWidth
                .Columns(3).TextAlign = HorizontalAlignment.Right

                .Columns.Add("CREDIT")
                .Columns(4).Width = 0.11 * controlWidth
                .Columns(4).TextAlign = HorizontalAlignment.Right

                .Columns.Add("BALANCE")
                .Columns(5).Width = 0.13 * controlWidth
                .Columns(5).TextAlign = HorizontalAlignment.Right

            End With

            Dim objClientsTransactions As New ClientsTransactions
            Dim strRequestPath As String = ""
            strRequestPath &= "&client_id=" & urlencode(ResourceId)
            strRequestPath &= "&page=" & urlencode(Pagination.Page)
            objClientsTransactions.ShowRecords(lstrecords, strRequestPath)

            DisplayMode = "TRANSACTIONS"
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' Lists the clients linked under this one. The query uses parent_client_id rather than
    ''' client_id, so this client is the parent side of each link. Like the next-of-kin view, it
    ''' puts the highlight under btnmore.
    ''' </summary>
    Public Sub ShowClientsToBusinesses()
        Try

            lblhightlight.Left = btnmore.Left
            lblhightlight.Width = btnmore.Width
            Pagination.Visible = True

            lstrecords.Groups.Clear()
            lstrecords.Columns.Clear()

            lstrecords.Items.Clear()
            Dim controlWidth = lstrecords.Width - 20

            With lstrecords
                .Columns.Add("CREATED ON")
                .Columns(0).Width = 0.15 * controlWidth

                .Columns.Add("CLIENT ID")
                .Columns(1).Width = 0.1 * controlWidth
                .Columns(1).TextAlign = HorizontalAlignment.Left

                .Columns.Add("NAME")
                .Columns(2).Width = 0.6 * controlWidth
                .Columns(2).TextAlign = HorizontalAlignment.Left


                .Columns.Add("TELEPHONE")
                .Columns(3).Width = 0.15 * controlWidth
                .Columns(3).TextAlign = HorizontalAlignment.Left

            End With

            Dim objClientstoBusinesses As New ClientsToBusinesses
            Dim strRequestPath As String = ""
            strRequestPath &= "&parent_client_id=" & urlencode(ResourceId)
            strRequestPath &= "&page=" & urlencode(Pagination.Page)
            objClientstoBusinesses.ShowRecords(lstrecords, strRequestPath)

            DisplayMode = "CLIENTS TO BUSINESSES"
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' The dialog learns its target through AppliesTo, ResourceId and Resource before ShowDialog,
    ''' which blocks until the dialog closes; the charges list is not reloaded here afterwards.
    ''' </summary>
    Private Sub btnapplycharges_Click(sender As Object, e As EventArgs) Handles btnapplycharges.Click
        Try
            With frmapplycharge
                .AppliesTo = "CLIENTS"
                .ResourceId = ResourceId
                .Resource = "clients_charges"
                .ShowDialog(frmmain)
            End With
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' Opens frmcreatetransaction as a payment, with TransType P, against clients_transactions for
    ''' this client, and passes the displayed client name.
    ''' </summary>
    Private Sub btnpayments_Click(sender As Object, e As EventArgs) Handles btnpayments.Click
        Try
            With frmcreatetransaction
                .lblformtitlebar.Text = "Pay Client Charges(Fees/Penalties)"
                .Resource = "clients_transactions"
                .ResourceId = ResourceId
                .TransType = "P" 'Payment
                .ClientName = lblclientname.Text
                .ShowDialog(frmmain)
            End With
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Error")
        End Try
    End Sub
    ''' <summary>
    ''' Acts only in ACCOUNTS mode, where a row's group header tells which account control to open
    ''' and its Tag holds the account id. The chosen control gets ResourceId, loads through
    ''' ShowAccount and is brought to the front. With no row selected, Item(0) throws and the catch
    ''' shows the message.
    ''' </summary>
    Private Sub lstrecords_DoubleClick(sender As Object, e As EventArgs) Handles lstrecords.DoubleClick
        Try
            If DisplayMode = "ACCOUNTS" Then
                If lstrecords.SelectedItems.Item(0).Group.Header = "SAVINGS ACCOUNTS" Then
                    With frmmain.usrctrlsavingsaccount
                        .ResourceId = lstrecords.SelectedItems.Item(0).Tag
                        .ShowAccount()
                        .BringToFront()
                    End With
                ElseIf lstrecords.SelectedItems.Item(0).Group.Header = "LOANS ACCOUNTS" Then
                    With frmmain.usrctrlloanaccount
                        .ResourceId = lstrecords.SelectedItems.Item(0).Tag
                        .ShowAccount()
                        .BringToFront()
                    End With
                ElseIf lstrecords.SelectedItems.Item(0).Group.Header = "SHARES ACCOUNTS" Then
                    With frmmain.usrctrlsharesaccount
                        .ResourceId = lstrecords.SelectedItems.Item(0).Tag
                        .ShowAccount()
                        .BringToFront()
                    End With
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Error")
        End Try
    End Sub

    Private Sub btnaddaccount_Click(sender As Object, e As EventArgs) Handles btnaddaccount.Click
        ctxmnucreateaccount.Show(Cursor.Position)
    End Sub

    Private Sub mnucreateloanaccount_Click(sender As Object, e As EventArgs) Handles mnucreateloanaccount.Click
        Try
            With frmmain.usrctrlcreateloanaccount
                .ClientId = ResourceId
                .LoadDefaults()
                .BringToFront()
            End With
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Error")
        End Try
    End Sub

    Private Sub mnucreatesavingsaccount_Click(sender As Object, e As EventArgs) Handles mnucreatesavingsaccount.Click
        Try
            With frmmain.usrctrlcreatesavingsaccount
                .ClientId = ResourceId
                .LoadDefaults()
                .BringToFront()
            End With
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Error")
        End Try
    End Sub

    Private Sub mnucreatesharesaccount_Click(sender As Object, e As EventArgs) Handles mnucreatesharesaccount.Click
        Try
            With frmmain.usrctrlcreatesharesaccount
                .ClientId = ResourceId
                .LoadDefaults()
                .BringToFront()
            End With
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Error")
        End Try
    End Sub

    Private Sub mnureversetransaction_Click(sender As Object, e As EventArgs) Handles mnureversetransaction.Click
        Try
            ' A reversal is sent as an update on the selected row's Tag, with a body of only
            ' {"client_id":n}. The header figures and the list are then reloaded to show the result.
            If MsgBox("Are you sure that you want to reverse the transaction?", vbQuestion + vbYesNo, "Confirm") = MsgBoxResult.Yes Then
                Dim objjsonrequest As New JSONRequest
                objjsonrequest.ResourcePath = "clients_transactions"

                Dim objmodelint As New ClientData

                ' ResourceId is converted from Double to this Integer property, which rounds any
                ' fractional part.
                objmodelint.client_id = ResourceId

                Dim javaScriptSerializerclientcharge As New JavaScriptSerializer
                Dim objjson As String = javaScriptSerializerclientcharge.Serialize(objmodelint)

                ' The selected row's Tag is the transaction id being updated; with no selection,
                ' Item(0) throws before any request is sent.
                objjsonrequest.UpdateRecord(lstrecords.SelectedItems.Item(0).Tag, objjson)
                MsgBox("The transaction was reversed.", vbInformation, objjsonrequest.HttpStatusCode & " Success")
                ' LoadAccounts refreshes the header balance, but it also rebuilds the list as
                ' accounts and sets DisplayMode to ACCOUNTS; ShowTransactions then restores the
                ' transaction list and mode. Swapping the two calls would leave the accounts view
                ' on screen.
                LoadAccounts()
                ShowTransactions()

            End If
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' A right-click opens the context menu that matches DisplayMode, at the cursor; in ACCOUNTS
    ''' mode no menu opens. Those menus' handlers act on the first selected row's Tag.
    ''' </summary>
    Private Sub lstrecords_MouseClick(sender As Object, e As MouseEventArgs) Handles lstrecords.MouseClick
        Try
            If DisplayMode = "TRANSACTIONS" Then
                If e.Button = Windows.Forms.MouseButtons.Right Then
                    ctxmnureversetransaction.Show(Cursor.Position)
                End If
            ElseIf DisplayMode = "NEXT OF KINS" Then
                If e.Button = Windows.Forms.MouseButtons.Right Then
                    ctxmnunextofkin.Show(Cursor.Position)
                End If
            ElseIf DisplayMode = "CHARGES" Then
                If e.Button = Windows.Forms.MouseButtons.Right Then
                    ctxmnucharges.Show(Cursor.Position)
                End If
            ElseIf DisplayMode = "CLIENTS TO BUSINESSES" Then
                If e.Button = MouseButtons.Right Then
                    ctxgroup.Show(Cursor.Position)
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Error")
        End Try

    End Sub

    ''' <summary>
    ''' Releasing any mouse button over the photo opens the photo menu, not only the right button.
    ''' </summary>
    Private Sub picclient_MouseUp(sender As Object, e As MouseEventArgs) Handles picclient.MouseUp
        ctxmnuprofilephoto.Show(Cursor.Position)

    End Sub

    ''' <summary>
    ''' Uploads a JPG or PNG as the client's photo after a size check, shows it at once and sends it
    ''' to the clients resource as hex text.
    ''' </summary>
    Private Sub mnuchangeprofilephoto_Click(sender As Object, e As EventArgs) Handles mnuchangeprofilephoto.Click
        Try
            OpenFileDialog1.Filter = "JPG|*.jpg|PNG|*.png"
            OpenFileDialog1.FileName = ""
            If OpenFileDialog1.ShowDialog(Me) = DialogResult.OK Then
                Dim strpicpath As String = ""
                strpicpath = OpenFileDialog1.FileName
                Dim objFileInfo_Sub As System.IO.FileInfo
                objFileInfo_Sub = My.Computer.FileSystem.GetFileInfo(strpicpath)
                ' The limit is 50000 bytes. The message divides by 1000, so a 73456-byte file is
                ' reported as 73.456 kbs.
                If objFileInfo_Sub.Length > 50000 Then
                    MsgBox("The passport size must be 50 kbs or less. The photo you are attaching has " & CStr(objFileInfo_Sub.Length / 1000) & " kbs. Please resize the photo.", vbCritical, "Validation")
                Else
                    ' Image.FromFile keeps the file open while the Image exists; copying it into a
                    ' new Bitmap and disposing the original through Using releases the file before
                    ' it is read again below.
                    Using imgFromFile As System.Drawing.Image = System.Drawing.Image.FromFile(strpicpath)
                        picclient.Image = New Bitmap(imgFromFile)
                    End Using

                    Dim sbPassport As New StringBuilder("")
                    Dim bPassport As Byte() = System.IO.File.ReadAllBytes(strpicpath)

                    Dim s As String = ""
                    ' Each byte becomes two hex digits. Hex gives no leading zero, so 10 yields A
                    ' and is padded to 0A, while 255 yields FF. The text is therefore twice the
                    ' file's byte count, and it is the same form LoadAccounts passes to
                    ' HexToByteArray.
                    For Each b In bPassport
                        s = Hex(b)
                        If Len(s) < 2 Then
                            sbPassport.Append("0" & s)
                        Else
                            sbPassport.Append(s)
                        End If
                    Next
                    strpassport = sbPassport.ToString
                    Dim modelobj As New ProfilePhoto
                    modelobj.profile_photo = strpassport

                    Dim javaScriptSerializerclientcharge As New JavaScriptSerializer
                    Dim objjson As String = javaScriptSerializerclientcharge.Serialize(modelobj)

                    Dim objjsonrequest As New JSONRequest
                    objjsonrequest.ResourcePath = "clients"
                    ' The new photo is already on screen before this request; if UpdateRecord
                    ' throws, the catch puts InitialImage back and calls CropImage on the picture
                    ' box.
                    objjsonrequest.UpdateRecord(ResourceId, objjson)

                    Dim objFormatImages As New FormatImages
                    objFormatImages.Round(picclient)
                    ' The client number in the message is read from objjsonrequest.JsonObj after
                    ' the update, not from ResourceId.
                    MsgBox("The profile photo for client # " & objjsonrequest.JsonObj("client_id") & " was updated succesfully.", vbInformation, "Success")
                End If
            End If
        Catch ex As Exception
            picclient.Image = picclient.InitialImage
            CropImage(picclient)
            MsgBox(ex.Message, vbCritical, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' Opens frmaccountstatus modally for this client's clients_statuses; the header is not
    ''' reloaded when it closes.
    ''' </summary>
    Private Sub lblaccountstatus_Click(sender As Object, e As EventArgs) Handles lblaccountstatus.Click
        Try
            With frmaccountstatus
                .ResourceId = ResourceId
                .AppliesTo = "CLIENTS"
                .ResourcePath = "clients_statuses"
                .ShowDialog()
            End With
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Error")
        End Try
    End Sub
    ''' <summary>
    ''' Deletes the clients_charges record whose id is the selected row's Tag, then reloads the
    ''' header through LoadAccounts and then the charges list. Pagination.Page is not reset, so the
    ''' list stays on its current page.
    ''' </summary>
    Private Sub mnudeletecharge_Click(sender As Object, e As EventArgs) Handles mnudeletecharge.Click
        Try
            If MsgBox("Are you sure that you want to delete the record?", vbQuestion + vbYesNo, "Confirm") = MsgBoxResult.Yes Then
                Dim objjsonrequest As New JSONRequest
                objjsonrequest.ResourcePath = "clients_charges"
                objjsonrequest.DeleteRecord(lstrecords.SelectedItems.Item(0).Tag)
                MsgBox("The resource was deleted.", vbInformation, objjsonrequest.HttpStatusCode & " Success")

                LoadAccounts()
                ShowCharges() 'Reload the charges
            End If
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Error")
        End Try
    End Sub
    ''' <summary>
    ''' AccountCharges receives AppliesTo and ResourcePath before EditRecord, and the selected row's
    ''' Tag as the charge id; the list is not reloaded here.
    ''' </summary>
    Private Sub mnueditcharge_Click(sender As Object, e As EventArgs) Handles mnueditcharge.Click
        Try
            Dim objaccountcharge As New AccountCharges
            With objaccountcharge
                .AppliesTo = "CLIENTS"
                .ResourcePath = "clients_charges"
                .EditRecord(lstrecords.SelectedItems.Item(0).Tag)
            End With
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Error")
        End Try
    End Sub
    ''' <summary>
    ''' Closes any open signature window, then sets ResourceId to this client before showing it
    ''' again.
    ''' </summary>
    Private Sub lblviewsignature_Click(sender As Object, e As EventArgs) Handles lblviewsignature.Click
        Try
            frmviewsignature.Close()
            frmviewsignature.ResourceId = ResourceId
            frmviewsignature.Show()
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' Opens the clients-to-businesses view at page 1.
    ''' </summary>
    Private Sub ViewClientsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ViewClientsToolStripMenuItem.Click
        Try
            Pagination.Page = 1
            ShowClientsToBusinesses()
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' Shows the More menu at the cursor; its items lead to the next-of-kin and
    ''' clients-to-businesses views.
    ''' </summary>
    Private Sub btnmore_Click(sender As Object, e As EventArgs) Handles btnmore.Click
        ctxmnumore.Show(Cursor.Position)
    End Sub

    ''' <summary>
    ''' frmgroupmembership is closed first, then given this client as ParentClientId along with its
    ''' displayed name; Show returns immediately without waiting for the form.
    ''' </summary>
    Private Sub AddClientToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AddClientToolStripMenuItem.Click
        Try
            frmgroupmembership.Close()
            frmgroupmembership.ParentClientId = ResourceId
            frmgroupmembership.txtparentclientname.Text = lblclientname.Text
            frmgroupmembership.Show()
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' Removes one clients_to_businesses link by the row's Tag and reloads only that list, keeping
    ''' the current page; the header is left unchanged.
    ''' </summary>
    Private Sub DeleteToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DeleteToolStripMenuItem.Click
        Try
            If MsgBox("Are you sure that you want to delete the record?", vbQuestion + vbYesNo, "Confirm") = MsgBoxResult.Yes Then
                Dim objjsonrequest As New JSONRequest
                objjsonrequest.ResourcePath = "clients_to_businesses"
                objjsonrequest.DeleteRecord(lstrecords.SelectedItems.Item(0).Tag)
                MsgBox("The resource was deleted.", vbInformation, objjsonrequest.HttpStatusCode & " Success")

                ShowClientsToBusinesses()

            End If
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Error")
        End Try
    End Sub
    ''' <summary>
    ''' Clears the stored photo by sending profile_photo as an empty string, which LoadAccounts
    ''' treats as no photo. The picture box is reset only after UpdateRecord returns without an
    ''' exception.
    ''' </summary>
    Private Sub ToolStripMenuItem3_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem3.Click
        Try
            Dim objprofilephoto As New ProfilePhoto
            objprofilephoto.profile_photo = ""

            Dim javaScriptSerializerclientcharge As New JavaScriptSerializer
            Dim objjson As String = javaScriptSerializerclientcharge.Serialize(objprofilephoto)

            Dim objjsonrequest As New JSONRequest
            objjsonrequest.ResourcePath = "clients"
            objjsonrequest.UpdateRecord(ResourceId, objjson)

            picclient.Image = picclient.InitialImage

            Dim objFormatImages As New FormatImages
            objFormatImages.Round(picclient)
            MsgBox("The profile photo for client # " & objjsonrequest.JsonObj("client_id") & " was updated succesfully.", vbInformation, "Success")
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' The SMS form is shown before txtphone is set. Telephone comes from the last LoadAccounts, so
    ''' the number matches the client on screen only after a load has run.
    ''' </summary>
    Private Sub picsend_Click_1(sender As Object, e As EventArgs) Handles picsend.Click
        frmcreateindividualsms.Show()
        frmcreateindividualsms.txtphone.Text = Telephone
    End Sub

    Private Sub ViewNextOfKinToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ViewNextOfKinToolStripMenuItem.Click
        Try
            Pagination.Page = 1
            GetNextofKins()
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' Switches the list to next of kin at page 1 before opening frmcreatenextofkin for this
    ''' client, closing any open instance of that form first.
    ''' </summary>
    Private Sub CreateNextOfKinToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CreateNextOfKinToolStripMenuItem.Click
        Try
            Pagination.Page = 1
            GetNextofKins()
            frmcreatenextofkin.Close()
            frmcreatenextofkin.ClientId = ResourceId
            frmcreatenextofkin.Show()
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' NextOfKins.EditRecord receives the selected row's Tag as the record id; the list is not
    ''' reloaded here.
    ''' </summary>
    Private Sub mnueditnextofkin_Click(sender As Object, e As EventArgs) Handles mnueditnextofkin.Click
        Try
            Dim objnextofkin As New NextOfKins
            With objnextofkin
                .EditRecord(lstrecords.SelectedItems.Item(0).Tag)
            End With
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the next_of_kins record by the row's Tag, then reloads that view on its current
    ''' page.
    ''' </summary>
    Private Sub mnudeletenextofkin_Click(sender As Object, e As EventArgs) Handles mnudeletenextofkin.Click
        Try
            If MsgBox("Are you sure that you want to delete the record?", vbQuestion + vbYesNo, "Confirm") = MsgBoxResult.Yes Then
                Dim objjsonrequest As New JSONRequest
                objjsonrequest.ResourcePath = "next_of_kins"
                objjsonrequest.DeleteRecord(lstrecords.SelectedItems.Item(0).Tag)
                MsgBox("The resource was deleted.", vbInformation, objjsonrequest.HttpStatusCode & " Success")

                GetNextofKins()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' LoadAccounts reads mnushowrepaidloans.Checked, so reloading is enough to apply the menu's
    ''' checked state to the loans group.
    ''' </summary>
    Private Sub mnushowrepaidloans_Click(sender As Object, e As EventArgs) Handles mnushowrepaidloans.Click
        LoadAccounts()
    End Sub

    ''' <summary>
    ''' Request body for reversals. JavaScriptSerializer uses the property name as the JSON key, so
    ''' renaming client_id changes what is sent.
    ''' </summary>
    Private Class ClientData
        Public Property client_id As Integer
    End Class

    ''' <summary>
    ''' Body for photo updates under the key profile_photo: hex text to set a photo, or an empty
    ''' string to clear it.
    ''' </summary>
    Public Class ProfilePhoto
        Public Property profile_photo As String
    End Class
End Class
