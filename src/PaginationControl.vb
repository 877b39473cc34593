''' <summary>
''' Pages through the records of whichever user control it is attached to, using a 1-based current
''' page (Page) and a page count (TotalPages) that the host sets. Each navigation button checks the
''' move against those two fields, updates Page and then calls Refreshrecords. Refreshrecords
''' matches UsrCtrl's Name to a control on frmmain and asks that control to reload. UsrCtrl must be
''' assigned before any button is used, because Refreshrecords reads its Name.
''' </summary>
Public Class PaginationControl
    ''' <summary>
    ''' Page and TotalPages are compared with = and &lt;&gt;, so they should hold whole numbers. For
    ''' example, a TotalPages of 2.5 would make the last button set Page to 2.5.
    ''' </summary>
    Public Page As Double = 1
    Public TotalPages As Double = 1
    ''' <summary>
    ''' Only the Name of this control is used. The reload is called on frmmain's field that matches
    ''' that name, not on UsrCtrl itself.
    ''' </summary>
    Public UsrCtrl As UserControl
    ''' <summary>
    ''' A Name not listed here matches no case, so nothing reloads. If UsrCtrl is Nothing, reading
    ''' its Name throws, and the navigation handlers catch that and show it in a message box.
    ''' </summary>
    Private Sub Refreshrecords()
        Select Case UsrCtrl.Name
            Case "usrctrloffices"
                frmmain.usrctrloffices.GetRecords()
            Case "usrctrlsystemroles"
                frmmain.usrctrlsystemroles.GetRecords()
            Case "usrctrlsystemusers"
                frmmain.usrctrlsystemusers.GetRecords()
            Case "usrctrlcharges"
                frmmain.usrctrlcharges.GetRecords()
            Case "usrctrlbankproducts"
                frmmain.usrctrlbankproducts.GetRecords()
            Case "usrctrlclients"
                frmmain.usrctrlclients.GetRecords()
            Case "usrctrlaccounts"
                frmmain.usrctrlaccounts.GetRecords()
            Case "usrctrlexpenses"
                frmmain.usrctrlexpenses.GetRecords()
            Case "usrctrlaccounting"
                frmmain.usrctrlaccounting.GetRecords()
            Case "usrctrlclientaccount"
                ' For multi-view controls, DisplayMode chooses which list is reloaded. A mode
                ' string that matches none of the branches reloads nothing, although Page has
                ' already changed.
                If frmmain.usrctrlclientaccount.DisplayMode = "TRANSACTIONS" Then
                    frmmain.usrctrlclientaccount.ShowTransactions()
                ElseIf frmmain.usrctrlclientaccount.DisplayMode = "CHARGES" Then
                    frmmain.usrctrlclientaccount.ShowCharges()
                ElseIf frmmain.usrctrlclientaccount.DisplayMode = "NEXT OF KINS" Then
                    frmmain.usrctrlclientaccount.GetNextofKins()
                ElseIf frmmain.usrctrlclientaccount.DisplayMode = "CLIENTS TO BUSINESSES" Then
                    frmmain.usrctrlclientaccount.ShowClientsToBusinesses()
                End If
            Case "usrctrlsavingsaccount"
                If frmmain.usrctrlsavingsaccount.DisplayMode = "TRANSACTIONS" Then
                    frmmain.usrctrlsavingsaccount.ShowTransactions()
                ElseIf frmmain.usrctrlsavingsaccount.DisplayMode = "INTEREST" Then
                    frmmain.usrctrlsavingsaccount.ShowInterests()
                ElseIf frmmain.usrctrlsavingsaccount.DisplayMode = "STANDING INSTRUCTIONS" Then
                    frmmain.usrctrlsavingsaccount.ShowStandingInstructions()
                ElseIf frmmain.usrctrlsavingsaccount.DisplayMode = "CHARGES" Then
                    frmmain.usrctrlsavingsaccount.ShowCharges()
                ElseIf frmmain.usrctrlsavingsaccount.DisplayMode = "NOTES" Then
                    frmmain.usrctrlsavingsaccount.ShowNotes()
                End If
            Case "usrctrlloanaccount"
                If frmmain.usrctrlloanaccount.DisplayMode = "TRANSACTIONS" Then
                    frmmain.usrctrlloanaccount.ShowTransactions()
                ElseIf frmmain.usrctrlloanaccount.DisplayMode = "SCHEDULE" Then
                    frmmain.usrctrlloanaccount.ShowSchedule()
                ElseIf frmmain.usrctrlloanaccount.DisplayMode = "CHARGES" Then
                    frmmain.usrctrlloanaccount.ShowCharges()
                End If
            Case "usrctrlsharesaccount"
                If frmmain.usrctrlsharesaccount.DisplayMode = "TRANSACTIONS" Then
                    frmmain.usrctrlsharesaccount.ShowTransactions()
                ElseIf frmmain.usrctrlsharesaccount.DisplayMode = "CHARGES" Then
                    frmmain.usrctrlsharesaccount.ShowCharges()
                End If
            Case "usrctrlextensions"
                frmmain.usrctrlextensions.GetRecords()
        End Select
    End Sub

    Private Sub btnfirst_Click(sender As Object, e As EventArgs) Handles btnfirst.Click
        Try
            ' If Page is already 1, the handler warns instead of reloading the same page.
            If Page <> 1 Then
                Page = 1
                Refreshrecords()
            Else
                MsgBox("Beginning of Record.", MsgBoxStyle.Critical, "Validation")
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    Private Sub btnlast_Click(sender As Object, e As EventArgs) Handles btnlast.Click
        Try
            ' Example: with Page 3 and TotalPages 7, Page becomes 7. With Page 1 and TotalPages 1,
            ' it warns instead.
            If Page <> TotalPages Then
                Page = TotalPages
                Refreshrecords()
            Else
                MsgBox("End of Record.", MsgBoxStyle.Critical, "Error!")
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    Private Sub btnprevious_Click(sender As Object, e As EventArgs) Handles btnprevious.Click
        Try
            ' Example: from page 4 this moves to page 3. From page 1 it would reach 0, so it warns
            ' instead.
            If Page - 1 <> 0 Then
                Page = Page - 1
                Refreshrecords()
            Else
                MsgBox("Beginning of Record.", MsgBoxStyle.Critical, "Validation")
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    Private Sub btnnext_Click(sender As Object, e As EventArgs) Handles btnnext.Click
        Try
            ' Example: with Page 5 and TotalPages 5, 6 is greater than 5, so it warns. With Page
            ' 4, it moves to page 5.
            If Page + 1 > TotalPages Then
                MsgBox("End of Record.", MsgBoxStyle.Critical, "Validation")
            Else
                Page = Page + 1
                Refreshrecords()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    Private Sub btnrefresh_Click(sender As Object, e As EventArgs) Handles btnrefresh.Click
        ' Reloads the current page without changing Page. There is no Try here, so an exception
        ' from the reload is not caught in this handler.
        Refreshrecords()
    End Sub
End Class
