''' <summary>
''' A panel of clickable labels, each of which opens one report form. Every handler first closes the
''' form's default instance and then shows it again. Some handlers also set a string property in
''' between, either Resource or ResourcePath, which picks what the shared form reports on. Any
''' exception is caught and shown in a critical message box.
''' </summary>
Public Class usrctrlreportcenter

    Private Sub lblclientreport_Click(sender As Object, e As EventArgs) Handles lblclientreport.Click
        Try
            ' Closing a form that is already on screen disposes its default instance, so the Show
            ' below opens a newly created instance instead of just bringing the old one forward;
            ' every handler here follows this same Close-then-Show order.
            frmrptclients.Close()
            frmrptclients.Show()
        Catch ex As Exception
            ' A failure while closing or opening is shown to the user and swallowed, so a click
            ' never lets an exception escape from the control.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    Private Sub lblrptbalancesheet_Click(sender As Object, e As EventArgs) Handles lblrptbalancesheet.Click
        Try
            frmrptbalancesheet.Close()
            frmrptbalancesheet.Show()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    Private Sub lblrptledgerstatement_Click(sender As Object, e As EventArgs) Handles lblrptledgerstatement.Click
        Try
            frmrptledgerstatements.Close()
            frmrptledgerstatements.Show()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    Private Sub lblincomestatement_Click(sender As Object, e As EventArgs) Handles lblincomestatement.Click
        Try
            frmrptincomestatement.Close()
            frmrptincomestatement.Show()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    Private Sub lbltrialbalance_Click(sender As Object, e As EventArgs) Handles lbltrialbalance.Click
        Try
            frmrpttrialbalance.Close()
            frmrpttrialbalance.Show()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    Private Sub lblexpensessummary_Click(sender As Object, e As EventArgs) Handles lblexpensessummary.Click
        Try
            frmrptexpenses.Close()
            frmrptexpenses.Show()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    Private Sub lblsavingsaccountsummary_Click(sender As Object, e As EventArgs) Handles lblsavingsaccountsummary.Click
        Try
            frmrptaccountsummary.Close()
            ' Resource is assigned after Close so it lands on the fresh instance, and before Show
            ' so it is already set when that form loads; the savings, loan and share summaries all
            ' use this one form and differ only in this string.
            frmrptaccountsummary.Resource = "savings_accounts"
            frmrptaccountsummary.Show()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    Private Sub lblloansummary_Click(sender As Object, e As EventArgs) Handles lblloansummary.Click
        Try
            frmrptaccountsummary.Close()
            frmrptaccountsummary.Resource = "loans_accounts"
            frmrptaccountsummary.Show()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    Private Sub lblsharesummary_Click(sender As Object, e As EventArgs) Handles lblsharesummary.Click
        Try
            frmrptaccountsummary.Close()
            frmrptaccountsummary.Resource = "shares_accounts"
            frmrptaccountsummary.Show()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    Private Sub lbldailysummaryreport_Click(sender As Object, e As EventArgs) Handles lbldailysummaryreport.Click
        Try
            frmrptloanarrears.Close()
            frmrptloanarrears.Show()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    Private Sub lblrptsavingsaccountbulkstatement_Click(sender As Object, e As EventArgs) Handles lblrptsavingsaccountbulkstatement.Click
        Try
            frmrptbulkstatements.Close()
            ' This follows the same order as the summary handlers: the bulk statement form serves
            ' savings, loans and shares, and only this path value, set before Show, tells them
            ' apart.
            frmrptbulkstatements.ResourcePath = "savings_accounts_bulk_statements"
            frmrptbulkstatements.Show()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    Private Sub lblrptloansaccountbulkstatement_Click(sender As Object, e As EventArgs) Handles lblrptloansaccountbulkstatement.Click
        Try
            frmrptbulkstatements.Close()
            frmrptbulkstatements.ResourcePath = "loans_accounts_bulk_statements"
            frmrptbulkstatements.Show()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    Private Sub lblrptsharesaccountbulkstatement_Click(sender As Object, e As EventArgs) Handles lblrptsharesaccountbulkstatement.Click
        Try
            frmrptbulkstatements.Close()
            ' Clicking here while the savings or loans bulk statement is open replaces it, because
            ' Close discards that instance before the path is changed.
            frmrptbulkstatements.ResourcePath = "shares_accounts_bulk_statements"
            frmrptbulkstatements.Show()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

End Class
