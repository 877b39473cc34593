<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class usrctrlreportviewer
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.rptvwr = New Microsoft.Reporting.WinForms.ReportViewer()
        Me.lblreporttile = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'rptvwr
        '
        Me.rptvwr.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rptvwr.Location = New System.Drawing.Point(0, 40)
        Me.rptvwr.Name = "rptvwr"
        Me.rptvwr.Size = New System.Drawing.Size(1044, 711)
        Me.rptvwr.TabIndex = 1
        '
        'lblreporttile
        '
        Me.lblreporttile.BackColor = System.Drawing.Color.White
        Me.lblreporttile.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblreporttile.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblreporttile.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(177, Byte), Integer))
        Me.lblreporttile.Location = New System.Drawing.Point(0, 0)
        Me.lblreporttile.Name = "lblreporttile"
        Me.lblreporttile.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.lblreporttile.Size = New System.Drawing.Size(1044, 40)
        Me.lblreporttile.TabIndex = 0
        Me.lblreporttile.Text = "REPORT"
        Me.lblreporttile.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'usrctrlreportviewer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.rptvwr)
        Me.Controls.Add(Me.lblreporttile)
        Me.Name = "usrctrlreportviewer"
        Me.Size = New System.Drawing.Size(1044, 751)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents rptvwr As Microsoft.Reporting.WinForms.ReportViewer
    Friend WithEvents lblreporttile As System.Windows.Forms.Label
End Class
