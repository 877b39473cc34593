' Prints a transaction receipt on a thermal printer by drawing it with GDI+ from the public
' fields, which must be filled in before Print is called. Print builds a PrintDocument, routes its
' PrintPage event to PrintPageHandler and prints as many copies as the settings ask for. Each copy
' raises the event again, so every copy is redrawn from the same fields. The handler draws
' centered blocks for the company header, the address with date and transaction number, and the
' receipt type. It then draws a left-aligned body with account, client, payment or transfer
' details and the amount, with rows of characters separating the sections.
Imports System.Drawing.Printing

Public Class ThermalReceipts

    Public ClientName As String
    Public AccountId As Integer
    Public ReceiptType As String
    Public TransType As String
    Public TransId As Integer
    Public TransactionDate As String
    Public PaymentMethod As String
    Public PaymentRefNo As String
    Public BankName As String
    Public TransactionAmount As Double
    Public TransferAccountId As Integer

    Private Sub PrintPageHandler(sender As Object, e As PrintPageEventArgs)
        Try
            ' The page width of 190 units bounds every MeasureString wrap and every centered box,
            ' while 27 is the number of characters in each separator rule drawn from x = 0.
            Dim PageWidth As Double = 190
            Dim LeftMargin As Integer = 27

            Using PrintFont As Font = New Font("Tahoma", 9, FontStyle.Bold),
                    PrintFontSM As Font = New Font("Arial Black", 6, FontStyle.Italic),
                    AsterisksFont As Font = New Font("Lucida Console", 8, FontStyle.Regular),
                    ContentFont As Font = New Font("Tahoma", 8, FontStyle.Regular),
                    TextFormatter As StringFormat = New StringFormat
                TextFormatter.Alignment = StringAlignment.Center
                TextFormatter.LineAlignment = StringAlignment.Center
                ' Under Mono the printed text comes out larger than MeasureString sizes its box, so the
                ' boxes must not clip it.
                TextFormatter.FormatFlags = StringFormatFlags.NoClip

                ' vertical_offset places only the separator rules and the final caret, while
                ' Location.Y places the text boxes; the two grow with different gaps, so changing
                ' one block's spacing means adjusting both.
                Dim vertical_offset = 0
                Dim TextToDraw As String

                'Print out the header ...
                TextToDraw = GlobalVariables.CompanyName
                Dim Layout As RectangleF = New RectangleF
                Layout.Width = PageWidth
                Layout.Height = e.Graphics.MeasureString(TextToDraw, PrintFont, CInt(PageWidth)).Height
                Dim Location As PointF = New PointF
                Location.X = 0
                Location.Y = 20
                Layout.Location = Location
                e.Graphics.DrawString(TextToDraw, PrintFont, Brushes.Black, Layout, TextFormatter)
                vertical_offset = vertical_offset + e.Graphics.MeasureString(TextToDraw, PrintFont, CInt(PageWidth)).Height + 20

                'Print out company name and address ...
                TextToDraw = ""
                TextToDraw = TextToDraw & GlobalVariables.CompanyAddressLine1
                TextToDraw = TextToDraw & Environment.NewLine & GlobalVariables.CompanyAddressLine2
                TextToDraw = TextToDraw & Environment.NewLine & GlobalVariables.CompanyCity & " - " & GlobalVariables.CompanyZip
                TextToDraw = TextToDraw & Environment.NewLine & GlobalVariables.CompanyTelephone
                TextToDraw = TextToDraw & Environment.NewLine & GlobalVariables.CompanyEmail
                TextToDraw = TextToDraw & Environment.NewLine & Environment.NewLine & TransactionDate
                TextToDraw = TextToDraw & Environment.NewLine & "TRANS # " & CStr(TransId)
                Layout.Height = e.Graphics.MeasureString(TextToDraw, PrintFontSM, CInt(PageWidth)).Height
                ' Each block's Y is the previous Y plus that block's measured height plus a gap,
                ' so this re-measure must use the same text, font and width as the header draw.
                Location.Y = Location.Y + e.Graphics.MeasureString(GlobalVariables.CompanyName, PrintFont, CInt(PageWidth)).Height + 1
                Layout.Location = Location
                e.Graphics.DrawString(TextToDraw, PrintFontSM, Brushes.Black, Layout, TextFormatter)
                vertical_offset = vertical_offset + e.Graphics.MeasureString(TextToDraw, PrintFontSM, CInt(PageWidth)).Height + 1

                'PRINT OUT RECEIPT TYPE
                Dim AddressText As String = TextToDraw
                ' TextToDraw is reused for the next block, so the address text is kept in
                ' AddressText to measure its height for the following Y.
                TextToDraw = ReceiptType
                Layout.Height = e.Graphics.MeasureString(TextToDraw, PrintFont, CInt(PageWidth)).Height
                Location.Y = Location.Y + e.Graphics.MeasureString(AddressText, PrintFontSM, CInt(PageWidth)).Height + 15
                Layout.Location = Location
                e.Graphics.DrawString(TextToDraw, PrintFont, Brushes.Black, Layout, TextFormatter)
                vertical_offset = vertical_offset + e.Graphics.MeasureString(TextToDraw, PrintFont, CInt(PageWidth)).Height + 5

                'PRINT OUT ASTERISKS
                e.Graphics.DrawString(StrDup(LeftMargin, "_"), AsterisksFont, Brushes.Black, 0, vertical_offset)

                'PRINT OUT CONTENT
                TextToDraw = ""
                TextToDraw = TextToDraw & "ACCOUNT #   : " & AccountId
                TextToDraw = TextToDraw & Environment.NewLine & Environment.NewLine & "CLIENT NAME : " & ClientName

                ' A TransferAccountId of 0 means no transfer, so the receipt shows payment method
                ' and reference; any other value replaces them with the destination account.
                If TransferAccountId = 0 Then
                    TextToDraw = TextToDraw & Environment.NewLine & Environment.NewLine & "PAYMENT METHOD : " & PaymentMethod
                    TextToDraw = TextToDraw & Environment.NewLine & Environment.NewLine & "PAYMENT REF. NO  : " & PaymentRefNo
                Else
                    TextToDraw = TextToDraw & Environment.NewLine & Environment.NewLine & "TRANSFERRED TO : " & TransferAccountId
                End If

                ' Thousands separators and two decimals are applied, e.g. 1234.5 prints as
                ' 1,234.50.
                TextToDraw = TextToDraw & Environment.NewLine & Environment.NewLine & "AMOUNT : " & Format(TransactionAmount, "#,##0.00")

                Layout.Height = e.Graphics.MeasureString(TextToDraw, ContentFont, CInt(PageWidth)).Height
                Location.Y = Location.Y + e.Graphics.MeasureString(ReceiptType, PrintFont, CInt(PageWidth)).Height + 15
                Layout.Location = Location
                ' TextFormatter is shared by every block, so this switch to Near must come after
                ' the centered blocks are drawn.
                TextFormatter.Alignment = StringAlignment.Near
                TextFormatter.LineAlignment = StringAlignment.Near
                e.Graphics.DrawString(TextToDraw, ContentFont, Brushes.Black, Layout, TextFormatter)
                vertical_offset = vertical_offset + e.Graphics.MeasureString(TextToDraw, ContentFont, CInt(PageWidth)).Height + 30

                'PRINT OUT ASTERISKS
                TextToDraw = StrDup(LeftMargin, "=")
                e.Graphics.DrawString(TextToDraw, AsterisksFont, Brushes.Black, 0, vertical_offset)

                'ADVANCE DOWN SO WE CAN CUT PAPER
                vertical_offset = vertical_offset + 250
                ' Drawing a caret 250 units below the bottom rule puts printed content that far
                ' down the page.
                TextToDraw = "^"
                e.Graphics.DrawString(TextToDraw, AsterisksFont, Brushes.Black, 0, vertical_offset)
            End Using

        Catch ex As Exception
            ' Errors are shown in a message box and not rethrown, so a failed page does not stop
            ' Print from sending further copies.
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Error")
        End Try
    End Sub

    Sub Print()
        Try
            Dim prndoc As New PrintDocument

            AddHandler prndoc.PrintPage, AddressOf PrintPageHandler

            ' In Visual Basic a String compared with Nothing also matches an empty string, so
            ' nothing prints when no thermal printer is configured.
            If My.Settings.DefaultThermalPrinter <> Nothing Then
                prndoc.PrinterSettings.PrinterName = My.Settings.DefaultThermalPrinter

                Dim ReceiptCopies As Integer = 0
                Dim PrintReceipt As String = My.Settings.PrintReceipts

                ' ReceiptCopies stays 0 unless the setting is numeric, and PrintReceipts must
                ' equal YES; a count of 2 with YES prints two copies, while a blank count prints
                ' none.
                If IsNumeric(My.Settings.ReceiptCopies) Then ReceiptCopies = My.Settings.ReceiptCopies

                If PrintReceipt = "YES" Then
                    For i = 1 To ReceiptCopies
                        prndoc.Print()
                    Next
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Error")
        End Try

    End Sub
End Class
