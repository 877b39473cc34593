<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmcreateuser
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmcreateuser))
        Me.imglststatus = New System.Windows.Forms.ImageList(Me.components)
        Me.imglstcontrolbox = New System.Windows.Forms.ImageList(Me.components)
        Me.txtphone = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtpassword = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.imglstcrud = New System.Windows.Forms.ImageList(Me.components)
        Me.pnltitlebar = New System.Windows.Forms.Panel()
        Me.lblformtitlebar = New System.Windows.Forms.Label()
        Me.btnclose = New System.Windows.Forms.Button()
        Me.txtusername = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.chkisactive = New System.Windows.Forms.CheckBox()
        Me.txtemail = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lstroles = New System.Windows.Forms.ListView()
        Me.Role_Name = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.txtlastname = New System.Windows.Forms.TextBox()
        Me.txtfirstname = New System.Windows.Forms.TextBox()
        Me.cbooffices = New System.Windows.Forms.ComboBox()
        Me.txtrepeatpassword = New System.Windows.Forms.TextBox()
        Me.btnsave = New System.Windows.Forms.Button()
        Me.btncancel = New System.Windows.Forms.Button()
        Me.pnltitlebar.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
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
        'imglstcontrolbox
        '
        Me.imglstcontrolbox.ImageStream = CType(resources.GetObject("imglstcontrolbox.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imglstcontrolbox.TransparentColor = System.Drawing.Color.Transparent
        Me.imglstcontrolbox.Images.SetKeyName(0, "close.png")
        Me.imglstcontrolbox.Images.SetKeyName(1, "minimize.png")
        '
        'txtphone
        '
        Me.txtphone.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtphone.Location = New System.Drawing.Point(120, 221)
        Me.txtphone.Name = "txtphone"
        Me.txtphone.Size = New System.Drawing.Size(95, 23)
        Me.txtphone.TabIndex = 6
        Me.txtphone.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.DimGray
        Me.Label8.Location = New System.Drawing.Point(4, 220)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(110, 23)
        Me.Label8.TabIndex = 128
        Me.Label8.Text = "Mobile No."
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.DimGray
        Me.Label5.Location = New System.Drawing.Point(4, 190)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(127, 23)
        Me.Label5.TabIndex = 126
        Me.Label5.Text = "Repeat Password"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtpassword
        '
        Me.txtpassword.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtpassword.Location = New System.Drawing.Point(120, 161)
        Me.txtpassword.Name = "txtpassword"
        Me.txtpassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtpassword.Size = New System.Drawing.Size(274, 23)
        Me.txtpassword.TabIndex = 4
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.DimGray
        Me.Label4.Location = New System.Drawing.Point(4, 160)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(110, 23)
        Me.Label4.TabIndex = 124
        Me.Label4.Text = "Password"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        'pnltitlebar
        '
        Me.pnltitlebar.BackColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.pnltitlebar.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnltitlebar.Controls.Add(Me.lblformtitlebar)
        Me.pnltitlebar.Controls.Add(Me.btnclose)
        Me.pnltitlebar.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnltitlebar.Location = New System.Drawing.Point(0, 0)
        Me.pnltitlebar.Name = "pnltitlebar"
        Me.pnltitlebar.Size = New System.Drawing.Size(399, 33)
        Me.pnltitlebar.TabIndex = 6
        '
        'lblformtitlebar
        '
        Me.lblformtitlebar.BackColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.lblformtitlebar.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblformtitlebar.ForeColor = System.Drawing.Color.White
        Me.lblformtitlebar.Location = New System.Drawing.Point(4, 7)
        Me.lblformtitlebar.Name = "lblformtitlebar"
        Me.lblformtitlebar.Size = New System.Drawing.Size(244, 23)
        Me.lblformtitlebar.TabIndex = 7
        Me.lblformtitlebar.Text = "Create User"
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
        Me.btnclose.Location = New System.Drawing.Point(373, -1)
        Me.btnclose.Name = "btnclose"
        Me.btnclose.Size = New System.Drawing.Size(22, 34)
        Me.btnclose.TabIndex = 6
        Me.btnclose.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnclose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnclose.UseVisualStyleBackColor = False
        '
        'txtusername
        '
        Me.txtusername.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtusername.Location = New System.Drawing.Point(120, 131)
        Me.txtusername.Name = "txtusername"
        Me.txtusername.Size = New System.Drawing.Size(274, 23)
        Me.txtusername.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.DimGray
        Me.Label3.Location = New System.Drawing.Point(4, 130)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(110, 23)
        Me.Label3.TabIndex = 122
        Me.Label3.Text = "Username"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.DimGray
        Me.Label2.Location = New System.Drawing.Point(4, 100)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(110, 23)
        Me.Label2.TabIndex = 121
        Me.Label2.Text = "Last Name"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.DimGray
        Me.Label6.Location = New System.Drawing.Point(4, 70)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(97, 23)
        Me.Label6.TabIndex = 119
        Me.Label6.Text = "First Name"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.DimGray
        Me.Label1.Location = New System.Drawing.Point(4, 40)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(110, 23)
        Me.Label1.TabIndex = 116
        Me.Label1.Text = "Office"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.chkisactive)
        Me.Panel2.Controls.Add(Me.txtemail)
        Me.Panel2.Controls.Add(Me.Label9)
        Me.Panel2.Controls.Add(Me.Label7)
        Me.Panel2.Controls.Add(Me.lstroles)
        Me.Panel2.Controls.Add(Me.txtlastname)
        Me.Panel2.Controls.Add(Me.txtfirstname)
        Me.Panel2.Controls.Add(Me.cbooffices)
        Me.Panel2.Controls.Add(Me.txtphone)
        Me.Panel2.Controls.Add(Me.Label8)
        Me.Panel2.Controls.Add(Me.txtrepeatpassword)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.txtpassword)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.txtusername)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.btnsave)
        Me.Panel2.Controls.Add(Me.btncancel)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(399, 398)
        Me.Panel2.TabIndex = 7
        '
        'chkisactive
        '
        Me.chkisactive.BackColor = System.Drawing.Color.WhiteSmoke
        Me.chkisactive.Location = New System.Drawing.Point(120, 331)
        Me.chkisactive.Name = "chkisactive"
        Me.chkisactive.Size = New System.Drawing.Size(273, 17)
        Me.chkisactive.TabIndex = 9
        Me.chkisactive.Text = "Active"
        Me.chkisactive.UseVisualStyleBackColor = False
        '
        'txtemail
        '
        Me.txtemail.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtemail.Location = New System.Drawing.Point(275, 221)
        Me.txtemail.Name = "txtemail"
        Me.txtemail.Size = New System.Drawing.Size(118, 23)
        Me.txtemail.TabIndex = 7
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.DimGray
        Me.Label9.Location = New System.Drawing.Point(221, 221)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(48, 23)
        Me.Label9.TabIndex = 132
        Me.Label9.Text = "Email"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.DimGray
        Me.Label7.Location = New System.Drawing.Point(4, 271)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(98, 23)
        Me.Label7.TabIndex = 130
        Me.Label7.Text = "System Roles"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lstroles
        '
        Me.lstroles.CheckBoxes = True
        Me.lstroles.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.Role_Name})
        Me.lstroles.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstroles.FullRowSelect = True
        Me.lstroles.GridLines = True
        Me.lstroles.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lstroles.HideSelection = False
        Me.lstroles.Location = New System.Drawing.Point(120, 249)
        Me.lstroles.Margin = New System.Windows.Forms.Padding(4)
        Me.lstroles.MultiSelect = False
        Me.lstroles.Name = "lstroles"
        Me.lstroles.Size = New System.Drawing.Size(273, 75)
        Me.lstroles.TabIndex = 8
        Me.lstroles.UseCompatibleStateImageBehavior = False
        Me.lstroles.View = System.Windows.Forms.View.Details
        '
        'Role_Name
        '
        Me.Role_Name.Text = "Role Name"
        Me.Role_Name.Width = 248
        '
        'txtlastname
        '
        Me.txtlastname.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtlastname.Location = New System.Drawing.Point(120, 101)
        Me.txtlastname.Name = "txtlastname"
        Me.txtlastname.Size = New System.Drawing.Size(274, 23)
        Me.txtlastname.TabIndex = 2
        '
        'txtfirstname
        '
        Me.txtfirstname.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtfirstname.Location = New System.Drawing.Point(120, 71)
        Me.txtfirstname.Name = "txtfirstname"
        Me.txtfirstname.Size = New System.Drawing.Size(274, 23)
        Me.txtfirstname.TabIndex = 1
        '
        'cbooffices
        '
        Me.cbooffices.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbooffices.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbooffices.FormattingEnabled = True
        Me.cbooffices.IntegralHeight = False
        Me.cbooffices.Location = New System.Drawing.Point(120, 39)
        Me.cbooffices.MaxDropDownItems = 15
        Me.cbooffices.Name = "cbooffices"
        Me.cbooffices.Size = New System.Drawing.Size(274, 25)
        Me.cbooffices.TabIndex = 0
        '
        'txtrepeatpassword
        '
        Me.txtrepeatpassword.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtrepeatpassword.Location = New System.Drawing.Point(120, 191)
        Me.txtrepeatpassword.Name = "txtrepeatpassword"
        Me.txtrepeatpassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtrepeatpassword.Size = New System.Drawing.Size(274, 23)
        Me.txtrepeatpassword.TabIndex = 5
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
        Me.btnsave.Location = New System.Drawing.Point(207, 357)
        Me.btnsave.Name = "btnsave"
        Me.btnsave.Size = New System.Drawing.Size(90, 32)
        Me.btnsave.TabIndex = 10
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
        Me.btncancel.Location = New System.Drawing.Point(303, 357)
        Me.btncancel.Name = "btncancel"
        Me.btncancel.Size = New System.Drawing.Size(90, 32)
        Me.btncancel.TabIndex = 11
        Me.btncancel.Text = "&CANCEL"
        Me.btncancel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btncancel.UseVisualStyleBackColor = False
        '
        'frmcreateuser
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(399, 398)
        Me.Controls.Add(Me.pnltitlebar)
        Me.Controls.Add(Me.Panel2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmcreateuser"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "System User Details"
        Me.pnltitlebar.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents imglststatus As ImageList
    Friend WithEvents btnclose As Button
    Friend WithEvents imglstcontrolbox As ImageList
    Friend WithEvents txtphone As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents txtpassword As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents btnsave As Button
    Friend WithEvents imglstcrud As ImageList
    Friend WithEvents btncancel As Button
    Friend WithEvents pnltitlebar As Panel
    Friend WithEvents lblformtitlebar As Label
    Friend WithEvents txtusername As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Panel2 As Panel
    Friend WithEvents txtlastname As TextBox
    Friend WithEvents txtfirstname As TextBox
    Friend WithEvents cbooffices As ComboBox
    Friend WithEvents txtrepeatpassword As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents lstroles As ListView
    Friend WithEvents Role_Name As ColumnHeader
    Friend WithEvents chkisactive As CheckBox
    Friend WithEvents txtemail As TextBox
    Friend WithEvents Label9 As Label
End Class
