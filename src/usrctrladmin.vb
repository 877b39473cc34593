''' <summary>
''' Admin menu control. Each label and its matching picture run the same action, either opening a
''' separate form or reloading one of the panels hosted on frmmain and raising it. Panel handlers
''' follow a fixed order: LoadDefaults, then GetRecords, then BringToFront, and last the breadcrumb
''' text in frmmain.lblnavigation. Most handlers catch any exception and show it as a critical
''' message box rather than letting it escape the click event.
''' </summary>
Public Class usrctrladmin
    ''' <summary>
    ''' Label and picture both show the same company details form, so clicking either one has the
    ''' same effect; a failure while showing it is reported in a message box.
    ''' </summary>
    Private Sub lblcompanydetails_Click(sender As Object, e As EventArgs) Handles lblcompanydetails.Click
        Try
            frmcompanydetails.Show()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub
    Private Sub piccompanydetails_Click(sender As Object, e As EventArgs) Handles piccompanydetails.Click
        Try
            frmcompanydetails.Show()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' Raised by the charge management picture. LoadDefaults runs before GetRecords so the panel is
    ''' reset before records are filled in. BringToFront comes last, so if either load step throws,
    ''' the panel is not raised and the breadcrumb keeps its old text.
    ''' </summary>
    Private Sub picprintersettings_Click(sender As Object, e As EventArgs) Handles picchargemanagement.Click
        Try
            With frmmain.usrctrlcharges
                .LoadDefaults()
                .GetRecords()
                .BringToFront()
            End With
            ' The breadcrumb is set only after the panel is in front, so it names the panel
            ' actually showing.
            frmmain.lblnavigation.Text = "Home ➤ Charges"
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' Same sequence as the picture handler above, raised by the charge management label.
    ''' </summary>
    Private Sub lblprintersettings_Click(sender As Object, e As EventArgs) Handles lblchargemanagement.Click
        Try
            With frmmain.usrctrlcharges
                .LoadDefaults()
                .GetRecords()
                .BringToFront()
            End With
            frmmain.lblnavigation.Text = "Home ➤ Charges"
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' Offices panel: reset, reload and raise in the same order as the charges panel, then set the
    ''' breadcrumb.
    ''' </summary>
    Private Sub lbloffices_Click(sender As Object, e As EventArgs) Handles lbloffices.Click
        Try
            frmmain.usrctrloffices.LoadDefaults()
            frmmain.usrctrloffices.GetRecords()
            frmmain.usrctrloffices.BringToFront()
            frmmain.lblnavigation.Text = "Home ➤ Offices"
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    Private Sub picoffices_Click(sender As Object, e As EventArgs) Handles picoffices.Click
        Try
            frmmain.usrctrloffices.LoadDefaults()
            frmmain.usrctrloffices.GetRecords()
            frmmain.usrctrloffices.BringToFront()
            frmmain.lblnavigation.Text = "Home ➤ Offices"
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' System roles panel, using the same load-then-raise order.
    ''' </summary>
    Private Sub lblsystemroles_Click(sender As Object, e As EventArgs) Handles lblsystemroles.Click
        Try
            frmmain.usrctrlsystemroles.LoadDefaults()
            frmmain.usrctrlsystemroles.GetRecords()
            frmmain.usrctrlsystemroles.BringToFront()
            frmmain.lblnavigation.Text = "Home ➤ System Roles"

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    Private Sub picsystemroles_Click(sender As Object, e As EventArgs) Handles picsystemroles.Click
        Try
            frmmain.usrctrlsystemroles.LoadDefaults()
            frmmain.usrctrlsystemroles.GetRecords()
            frmmain.usrctrlsystemroles.BringToFront()
            frmmain.lblnavigation.Text = "Home ➤ System Roles"

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' System users panel, using the same load-then-raise order.
    ''' </summary>
    Private Sub lblsystemusers_Click(sender As Object, e As EventArgs) Handles lblsystemusers.Click
        Try
            frmmain.usrctrlsystemusers.LoadDefaults()
            frmmain.usrctrlsystemusers.GetRecords()
            frmmain.usrctrlsystemusers.BringToFront()
            frmmain.lblnavigation.Text = "Home ➤ System Users"
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    Private Sub picsystemusers_Click(sender As Object, e As EventArgs) Handles picsystemusers.Click
        Try
            frmmain.usrctrlsystemusers.LoadDefaults()
            frmmain.usrctrlsystemusers.GetRecords()
            frmmain.usrctrlsystemusers.BringToFront()
            frmmain.lblnavigation.Text = "Home ➤ System Users"
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' Unlike the other panels, records here are loaded through a new ServerResources object
    ''' created on each click rather than through a method on the panel.
    ''' frmmain.usrctrlserverresources is then raised and the breadcrumb updated.
    ''' </summary>
    Private Sub lblsystemresources_Click_1(sender As Object, e As EventArgs) Handles lblsystemresources.Click
        Try
            Dim ServerResources As New ServerResources
            ServerResources.ShowRecords()
            frmmain.usrctrlserverresources.BringToFront()
            frmmain.lblnavigation.Text = "Home ➤ Server Resources"
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    Private Sub picsystemresources_Click(sender As Object, e As EventArgs) Handles picsystemresources.Click
        Try
            Dim ServerResources As New ServerResources
            ServerResources.ShowRecords()
            frmmain.usrctrlserverresources.BringToFront()
            frmmain.lblnavigation.Text = "Home ➤ Server Resources"
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' Only LoadDefaults is called on the bank products panel: the panel is not brought to front
    ''' and the breadcrumb is left unchanged.
    ''' </summary>
    Private Sub lblproductmanagement_Click(sender As Object, e As EventArgs) Handles lblproductmanagement.Click
        Try
            With frmmain.usrctrlbankproducts
                .LoadDefaults()
            End With
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' Calls LoadSavingsProducts after LoadDefaults, so the savings products are loaded into a
    ''' panel that has just been reset.
    ''' </summary>
    Private Sub picproductmanagement_Click(sender As Object, e As EventArgs)
        Try
            With frmmain.usrctrlbankproducts
                .LoadDefaults()
                .LoadSavingsProducts()
            End With
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' Close runs before Show, so a click while the printer settings form is open closes it and
    ''' shows it again instead of just leaving it as is. No exception is caught in this handler.
    ''' </summary>
    Private Sub lblprintersettings_Click_1(sender As Object, e As EventArgs) Handles lblprintersettings.Click
        frmprintersettings.Close()
        frmprintersettings.Show()
    End Sub

    Private Sub picprintersettings_Click_1(sender As Object, e As EventArgs) Handles picprintersettings.Click
        frmprintersettings.Close()
        frmprintersettings.Show()
    End Sub

    ''' <summary>
    ''' Picture counterpart of the label handler: it only resets the bank products panel and catches
    ''' no exceptions.
    ''' </summary>
    Private Sub picproductmanagement_Click_1(sender As Object, e As EventArgs) Handles picproductmanagement.Click
        With frmmain.usrctrlbankproducts
            .LoadDefaults()
        End With
    End Sub
End Class
