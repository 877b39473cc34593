''' <summary>
''' Shows either payment transactions or text messages in one list view, switching between them by
''' rebuilding the columns and fetching records again. ResourceType decides which record class
''' GetRecords creates. BlnReady is cleared while columns are rebuilt and set again after a fetch
''' returns. The tab label handlers set up the columns first, then set ResourceType, then fetch, so
''' the columns fit the rows being loaded. The search text and the pagination control's page are
''' passed to the fetch as query parameters.
''' </summary>
Public Class usrctrlextensions
    ''' <summary>
    ''' "MPESA" makes GetRecords load transactions and any other value loads messages, but btnadd
    ''' only allows creating a message when the value is exactly "MESSAGES".
    ''' </summary>
    Public ResourceType As String = "MPESA"
    ''' <summary>
    ''' Only the account status handler checks this flag, so a reload is skipped while columns are
    ''' being rebuilt.
    ''' </summary>
    Public BlnReady As Boolean = False

    ''' <summary>
    ''' Sets up the transaction columns and hides the SMS balance, but fetches nothing and leaves
    ''' ResourceType as it is.
    ''' </summary>
    Public Sub LoadDefaults()
        Try
            lblsmsbalance.Visible = False

            LoadMpesa()
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Error")
        End Try
    End Sub

    Private Sub txttooltip_GotFocus(sender As Object, e As EventArgs) Handles txtsearchplaceholder.GotFocus
        txtsearch.Focus()
    End Sub

    Private Sub txtsearch_TextChanged(sender As Object, e As EventArgs) Handles txtsearch.TextChanged
        Try


            ' Clearing the box shows the placeholder again and reloads from page 1. Typing text
            ' fetches nothing; the search runs on Enter or Button4.
            If txtsearch.Text = "" Then
                txtsearchplaceholder.Visible = True
                usrctrlpagination.Page = 1

                GetRecords()
            Else
                txtsearchplaceholder.Visible = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Error")
        End Try
    End Sub

    Public Sub LoadMpesa()
        Try
            frmmain.lblnavigation.Text = "Home ➤ Extensions ➤ Mpesa"

            BlnReady = False

            lstrecords.Columns.Clear()

            ' Widths are fractions of the list width minus 20, and the seven fractions add up to
            ' 1.0. For a 1020-pixel list, listwidth is 1000, so PAYMENT # gets 100 and CLIENT NAME
            ' gets 200.
            Dim listwidth = lstrecords.Width - 20

            With lstrecords
                .Columns.Add("PAYMENT #")
                .Columns(0).Width = 0.1 * listwidth

                .Columns.Add("TRANSACTION ID")
                .Columns(1).Width = 0.17 * listwidth

                .Columns.Add("TRANSACTION DATE")
                .Columns(2).Width = 0.17 * listwidth

                .Columns.Add("CLIENT NAME")
                .Columns(3).Width = 0.2 * listwidth

                .Columns.Add("ACCOUNT #")
                .Columns(4).Width = 0.12 * listwidth
                .Columns(4).TextAlign = HorizontalAlignment.Right

                .Columns.Add("AMOUNT")
                .Columns(5).Width = 0.12 * listwidth
                .Columns(5).TextAlign = HorizontalAlignment.Right

                .Columns.Add("BALANCE")
                .Columns(6).Width = 0.12 * listwidth
                .Columns(6).TextAlign = HorizontalAlignment.Right
            End With
            frmmain.lblnavigation.Text = "Home ➤ Extensions ➤ Mpesa"

            usrctrlpagination.Page = 1

            ' Moves the highlight under the active tab label.
            lblhighlight.Left = lblmpesa.Left + 5
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Error")
        End Try
    End Sub

    Public Sub LoadMessages()
        Try

            frmmain.lblnavigation.Text = "Home ➤ Extensions ➤ Messages"

            BlnReady = False

            lstrecords.Columns.Clear()

            ' These five fractions also add up to 1.0, and MESSAGE takes nearly half the width.
            Dim listwidth = lstrecords.Width - 20

            With lstrecords
                .Columns.Add("DATE")
                .Columns(0).Width = 0.2 * listwidth
                .Columns.Add("MESSAGE ID")
                .Columns(1).Width = 0.12 * listwidth
                .Columns(1).TextAlign = HorizontalAlignment.Right

                .Columns.Add("PHONE")
                .Columns(2).Width = 0.1 * listwidth
                .Columns(2).TextAlign = HorizontalAlignment.Right

                .Columns.Add("MESSAGE")
                .Columns(3).Width = 0.48 * listwidth

                .Columns.Add("PROCESSED")
                .Columns(4).Width = 0.1 * listwidth
                .Columns(4).TextAlign = HorizontalAlignment.Center
            End With

            usrctrlpagination.Page = 1

            frmmain.lblnavigation.Text = "Home ➤ Extensions ➤ Messages"

            lblhighlight.Left = lblmessages.Left + 5

        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Error")
        End Try
    End Sub

    Public Sub GetRecords()
        Try


            ' Declared As Object so that ShowRecords is bound at run time to whichever class is
            ' chosen. The first instance is replaced in both branches.
            Dim ObjExtensions As Object = New Vendors

            If ResourceType = "MPESA" Then
                ObjExtensions = New MpesaTransactions
            Else
                ObjExtensions = New TextMessages
            End If

            Dim urlparams As String
            urlparams = ""

            ' Each parameter starts with "&". Search is added only when it is not empty, but the
            ' page is always added.
            If txtsearch.Text <> "" Then
                urlparams += "&search=" & urlencode(txtsearch.Text)
            End If

            urlparams += "&page=" & urlencode(usrctrlpagination.Page)

            ObjExtensions.ShowRecords(lstrecords, urlparams)

            ' Reached only when ShowRecords does not throw, so a failed fetch leaves BlnReady
            ' false.
            BlnReady = True

            ' Brings this control in front of the other panels on the main form.
            frmmain.usrctrlextensions.BringToFront()
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Error")
        End Try
    End Sub

    Private Sub btnadd_Click(sender As Object, e As EventArgs) Handles btnadd.Click
        Try
            If ResourceType = "MESSAGES" Then
                frmcreatemessage.Show()
            Else
                MsgBox("Operation not allowed.", vbCritical, "Error")
            End If
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Error")
        End Try
    End Sub

    Private Sub txtsearch_KeyDown(sender As Object, e As KeyEventArgs) Handles txtsearch.KeyDown
        ' Enter starts a new search from the first page.
        If e.KeyCode = Keys.Enter Then
            usrctrlpagination.Page = 1

            GetRecords()
        End If
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        usrctrlpagination.Page = 1
        GetRecords()
    End Sub

    Private Sub cboaccountstatus_SelectedIndexChanged(sender As Object, e As EventArgs)
        If BlnReady = True Then

            usrctrlpagination.Page = 1
            GetRecords()
        End If
    End Sub

    Private Sub lblmpesa_Click(sender As Object, e As EventArgs) Handles lblmpesa.Click
        Try
            lblsmsbalance.Visible = False

            ' Columns are built before the type is switched and records are fetched, so the rows
            ' match the columns.
            LoadMpesa()
            ResourceType = "MPESA"

            GetRecords()
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Error")
        End Try
    End Sub

    Private Sub lblmessages_Click(sender As Object, e As EventArgs) Handles lblmessages.Click

        Try
            LoadMessages()
            ResourceType = "MESSAGES"
            GetRecords()

            ' After the message list loads, record 1 of "text_balances" is read and its
            ' sms_balance is shown. The label stays visible only until the transactions tab hides
            ' it.
            Dim objbalance As New JSONRequest
            objbalance.ResourcePath = "text_balances"

            objbalance.GetRecord(1)

            lblsmsbalance.Visible = True
            lblsmsbalance.Text = "SMS BALANCE: " & objbalance.JsonObj("sms_balance")
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Error")
        End Try
    End Sub
End Class
