<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmaccountstatus
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmaccountstatus))
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.cboaccountstatus = New System.Windows.Forms.ComboBox()
        Me.txtnarration = New System.Windows.Forms.TextBox()
        Me.txtdate = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnsave = New System.Windows.Forms.Button()
        Me.btncancel = New System.Windows.Forms.Button()
        Me.imglstcontrolbox = New System.Windows.Forms.ImageList(Me.components)
        Me.imglststatus = New System.Windows.Forms.ImageList(Me.components)
        Me.lblformtitlebar = New System.Windows.Forms.Label()
        Me.pnltitlebar = New System.Windows.Forms.Panel()
        Me.btnclose = New System.Windows.Forms.Button()
        Me.imglstcrud = New System.Windows.Forms.ImageList(Me.components)
        Me.Panel2.SuspendLayout()
        Me.pnltitlebar.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.cboaccountstatus)
        Me.Panel2.Controls.Add(Me.txtnarration)
        Me.Panel2.Controls.Add(Me.txtdate)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.Label7)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.btnsave)
        Me.Panel2.Controls.Add(Me.btncancel)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel2.Location = New System.Drawing.Point(0, 33)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(370, 282)
        Me.Panel2.TabIndex = 7
        '
        'cboaccountstatus
        '
        Me.cboaccountstatus.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboaccountstatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboaccountstatus.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboaccountstatus.FormattingEnabled = True
        Me.cboaccountstatus.Location = New System.Drawing.Point(93, 45)
        Me.cboaccountstatus.Name = "cboaccountstatus"
        Me.cboaccountstatus.Size = New System.Drawing.Size(261, 25)
        Me.cboaccountstatus.TabIndex = 134
        '
        'txtnarration
        '
        Me.txtnarration.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtnarration.Location = New System.Drawing.Point(93, 79)
        Me.txtnarration.MaxLength = 255
        Me.txtnarration.Multiline = True
        Me.txtnarration.Name = "txtnarration"
        Me.txtnarration.Size = New System.Drawing.Size(261, 150)
        Me.txtnarration.TabIndex = 133
        '
        'txtdate
        '
        Me.txtdate.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtdate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txtdate.Location = New System.Drawing.Point(94, 13)
        Me.txtdate.MinDate = New Date(2019, 9, 1, 0, 0, 0, 0)
        Me.txtdate.Name = "txtdate"
        Me.txtdate.Size = New System.Drawing.Size(260, 23)
        Me.txtdate.TabIndex = 132
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.DimGray
        Me.Label2.Location = New System.Drawing.Point(8, 13)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(82, 23)
        Me.Label2.TabIndex = 131
        Me.Label2.Text = "Date"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.DimGray
        Me.Label7.Location = New System.Drawing.Point(5, 127)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(85, 23)
        Me.Label7.TabIndex = 119
        Me.Label7.Text = "Narration"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.DimGray
        Me.Label1.Location = New System.Drawing.Point(8, 47)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(82, 23)
        Me.Label1.TabIndex = 116
        Me.Label1.Text = "Status"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnsave
        '
        Me.btnsave.BackColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.btnsave.FlatAppearance.BorderSize = 0
        Me.btnsave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnsave.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnsave.ForeColor = System.Drawing.Color.White
        Me.btnsave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnsave.ImageKey = "save.png"
        Me.btnsave.Location = New System.Drawing.Point(168, 235)
        Me.btnsave.Name = "btnsave"
        Me.btnsave.Size = New System.Drawing.Size(90, 32)
        Me.btnsave.TabIndex = 2
        Me.btnsave.Text = "&SAVE"
        Me.btnsave.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnsave.UseVisualStyleBackColor = False
        '
        'btncancel
        '
        Me.btncancel.BackColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.btncancel.FlatAppearance.BorderSize = 0
        Me.btncancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btncancel.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btncancel.ForeColor = System.Drawing.Color.White
        Me.btncancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btncancel.ImageKey = "close.png"
        Me.btncancel.Location = New System.Drawing.Point(264, 235)
        Me.btncancel.Name = "btncancel"
        Me.btncancel.Size = New System.Drawing.Size(90, 32)
        Me.btncancel.TabIndex = 3
        Me.btncancel.Text = "&CANCEL"
        Me.btncancel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btncancel.UseVisualStyleBackColor = False
        '
        'imglstcontrolbox
        '
        Me.imglstcontrolbox.ImageStream = CType(resources.GetObject("imglstcontrolbox.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imglstcontrolbox.TransparentColor = System.Drawing.Color.Transparent
        Me.imglstcontrolbox.Images.SetKeyName(0, "close.png")
        Me.imglstcontrolbox.Images.SetKeyName(1, "minimize.png")
        '
        'imglststatus
        '
        Me.imglststatus.ImageStream = CType(resources.GetObject("imglststatus.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imglststatus.TransparentColor = System.Drawing.Color.Transparent
        Me.imglststatus.Images.SetKeyName(0, "grey icon.png")
        Me.imglststatus.Images.SetKeyName(1, "greeen icon.png")
        Me.imglststatus.Images.SetKeyName(2, "red.png")
        Me.imglststatus.Images.SetKeyName(3, "yellow.png")
        '
        'lblformtitlebar
        '
        Me.lblformtitlebar.BackColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.lblformtitlebar.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblformtitlebar.ForeColor = System.Drawing.Color.White
        Me.lblformtitlebar.Location = New System.Drawing.Point(5, 7)
        Me.lblformtitlebar.Name = "lblformtitlebar"
        Me.lblformtitlebar.Size = New System.Drawing.Size(266, 23)
        Me.lblformtitlebar.TabIndex = 7
        Me.lblformtitlebar.Text = "Update Account Status"
        '
        'pnltitlebar
        '
        Me.pnltitlebar.BackColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.pnltitlebar.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnltitlebar.Controls.Add(Me.lblformtitlebar)
        Me.pnltitlebar.Controls.Add(Me.btnclose)
        Me.pnltitlebar.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnltitlebar.Location = New System.Drawing.Point(0, 0)
        Me.pnltitlebar.Name = "pnltitlebar"
        Me.pnltitlebar.Size = New System.Drawing.Size(370, 33)
        Me.pnltitlebar.TabIndex = 6
        '
        'btnclose
        '
        Me.btnclose.BackColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.btnclose.FlatAppearance.BorderSize = 0
        Me.btnclose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnclose.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnclose.ForeColor = System.Drawing.Color.White
        Me.btnclose.ImageKey = "close.png"
        Me.btnclose.ImageList = Me.imglstcontrolbox
        Me.btnclose.Location = New System.Drawing.Point(336, -1)
        Me.btnclose.Name = "btnclose"
        Me.btnclose.Size = New System.Drawing.Size(22, 34)
        Me.btnclose.TabIndex = 6
        Me.btnclose.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnclose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnclose.UseVisualStyleBackColor = False
        '
        'imglstcrud
        '
        Me.imglstcrud.ImageStream = CType(resources.GetObject("imglstcrud.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imglstcrud.TransparentColor = System.Drawing.Color.Transparent
        Me.imglstcrud.Images.SetKeyName(0, "edit.png")
        Me.imglstcrud.Images.SetKeyName(1, "plus.png")
        Me.imglstcrud.Images.SetKeyName(2, "delete.png")
        Me.imglstcrud.Images.SetKeyName(3, "save.png")
        Me.imglstcrud.Images.SetKeyName(4, "close.png")
        '
        'frmaccountstatus
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(370, 315)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.pnltitlebar)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmaccountstatus"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Update account status"
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.pnltitlebar.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Panel2 As Panel
    Friend WithEvents Label7 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents btnsave As Button
    Friend WithEvents btncancel As Button
    Friend WithEvents imglstcontrolbox As ImageList
    Friend WithEvents imglststatus As ImageList
    Friend WithEvents lblformtitlebar As Label
    Friend WithEvents pnltitlebar As Panel
    Friend WithEvents btnclose As Button
    Friend WithEvents imglstcrud As ImageList
    Friend WithEvents Label2 As Label
    Friend WithEvents txtnarration As TextBox
    Friend WithEvents txtdate As DateTimePicker
    Friend WithEvents cboaccountstatus As ComboBox
End Class
