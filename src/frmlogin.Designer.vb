<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmlogin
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmlogin))
        Me.imglststatus = New System.Windows.Forms.ImageList(Me.components)
        Me.pnltitlebar = New System.Windows.Forms.Panel()
        Me.lblformtitlebar = New System.Windows.Forms.Label()
        Me.btnclose = New System.Windows.Forms.Button()
        Me.imglstcontrolbox = New System.Windows.Forms.ImageList(Me.components)
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.txtusernameplaceholder = New System.Windows.Forms.TextBox()
        Me.txtpasswordplaceholder = New System.Windows.Forms.TextBox()
        Me.txtserverurlplaceholder = New System.Windows.Forms.TextBox()
        Me.txtserverurl = New System.Windows.Forms.TextBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.txtpassword = New System.Windows.Forms.TextBox()
        Me.txtusername = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.btnsignin = New System.Windows.Forms.Button()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.RectangleShape3 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.RectangleShape1 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.RectangleShape2 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.pnltitlebar.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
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
        'pnltitlebar
        '
        Me.pnltitlebar.BackColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.pnltitlebar.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnltitlebar.Controls.Add(Me.lblformtitlebar)
        Me.pnltitlebar.Controls.Add(Me.btnclose)
        Me.pnltitlebar.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnltitlebar.Location = New System.Drawing.Point(0, 0)
        Me.pnltitlebar.Name = "pnltitlebar"
        Me.pnltitlebar.Size = New System.Drawing.Size(245, 33)
        Me.pnltitlebar.TabIndex = 141
        '
        'lblformtitlebar
        '
        Me.lblformtitlebar.BackColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.lblformtitlebar.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblformtitlebar.ForeColor = System.Drawing.Color.White
        Me.lblformtitlebar.Location = New System.Drawing.Point(3, 7)
        Me.lblformtitlebar.Name = "lblformtitlebar"
        Me.lblformtitlebar.Size = New System.Drawing.Size(73, 23)
        Me.lblformtitlebar.TabIndex = 7
        Me.lblformtitlebar.Text = "Login"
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
        Me.btnclose.Location = New System.Drawing.Point(217, -2)
        Me.btnclose.Name = "btnclose"
        Me.btnclose.Size = New System.Drawing.Size(22, 34)
        Me.btnclose.TabIndex = 6
        Me.btnclose.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnclose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnclose.UseVisualStyleBackColor = False
        '
        'imglstcontrolbox
        '
        Me.imglstcontrolbox.ImageStream = CType(resources.GetObject("imglstcontrolbox.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imglstcontrolbox.TransparentColor = System.Drawing.Color.Transparent
        Me.imglstcontrolbox.Images.SetKeyName(0, "close.png")
        Me.imglstcontrolbox.Images.SetKeyName(1, "minimize.png")
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.txtusernameplaceholder)
        Me.Panel2.Controls.Add(Me.txtpasswordplaceholder)
        Me.Panel2.Controls.Add(Me.txtserverurlplaceholder)
        Me.Panel2.Controls.Add(Me.txtserverurl)
        Me.Panel2.Controls.Add(Me.PictureBox4)
        Me.Panel2.Controls.Add(Me.txtpassword)
        Me.Panel2.Controls.Add(Me.txtusername)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.PictureBox3)
        Me.Panel2.Controls.Add(Me.PictureBox2)
        Me.Panel2.Controls.Add(Me.PictureBox1)
        Me.Panel2.Controls.Add(Me.btnsignin)
        Me.Panel2.Controls.Add(Me.ShapeContainer1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 33)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(245, 277)
        Me.Panel2.TabIndex = 142
        '
        'txtusernameplaceholder
        '
        Me.txtusernameplaceholder.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtusernameplaceholder.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtusernameplaceholder.ForeColor = System.Drawing.Color.Silver
        Me.txtusernameplaceholder.Location = New System.Drawing.Point(60, 131)
        Me.txtusernameplaceholder.Name = "txtusernameplaceholder"
        Me.txtusernameplaceholder.Size = New System.Drawing.Size(139, 17)
        Me.txtusernameplaceholder.TabIndex = 0
        Me.txtusernameplaceholder.Text = "Username"
        '
        'txtpasswordplaceholder
        '
        Me.txtpasswordplaceholder.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtpasswordplaceholder.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtpasswordplaceholder.ForeColor = System.Drawing.Color.Silver
        Me.txtpasswordplaceholder.Location = New System.Drawing.Point(61, 159)
        Me.txtpasswordplaceholder.Name = "txtpasswordplaceholder"
        Me.txtpasswordplaceholder.Size = New System.Drawing.Size(139, 17)
        Me.txtpasswordplaceholder.TabIndex = 2
        Me.txtpasswordplaceholder.Text = "Password"
        '
        'txtserverurlplaceholder
        '
        Me.txtserverurlplaceholder.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtserverurlplaceholder.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtserverurlplaceholder.ForeColor = System.Drawing.Color.Silver
        Me.txtserverurlplaceholder.Location = New System.Drawing.Point(61, 192)
        Me.txtserverurlplaceholder.Name = "txtserverurlplaceholder"
        Me.txtserverurlplaceholder.Size = New System.Drawing.Size(139, 17)
        Me.txtserverurlplaceholder.TabIndex = 4
        Me.txtserverurlplaceholder.Text = "Server"
        '
        'txtserverurl
        '
        Me.txtserverurl.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtserverurl.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "ServerUrl", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtserverurl.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtserverurl.Location = New System.Drawing.Point(55, 193)
        Me.txtserverurl.MaxLength = 255
        Me.txtserverurl.Name = "txtserverurl"
        Me.txtserverurl.Size = New System.Drawing.Size(158, 16)
        Me.txtserverurl.TabIndex = 5
        Me.txtserverurl.Text = My.MySettings.Default.ServerUrl
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(31, 191)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox4.TabIndex = 151
        Me.PictureBox4.TabStop = False
        '
        'txtpassword
        '
        Me.txtpassword.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtpassword.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtpassword.Location = New System.Drawing.Point(55, 161)
        Me.txtpassword.MaxLength = 15
        Me.txtpassword.Name = "txtpassword"
        Me.txtpassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtpassword.Size = New System.Drawing.Size(158, 16)
        Me.txtpassword.TabIndex = 3
        '
        'txtusername
        '
        Me.txtusername.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtusername.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtusername.Location = New System.Drawing.Point(55, 131)
        Me.txtusername.MaxLength = 15
        Me.txtusername.Name = "txtusername"
        Me.txtusername.Size = New System.Drawing.Size(158, 16)
        Me.txtusername.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label1.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(23, 214)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(196, 15)
        Me.Label1.TabIndex = 153
        Me.Label1.Text = "Forgot your password?"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(31, 161)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 150
        Me.PictureBox3.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(31, 130)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 149
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(69, 11)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(103, 103)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 148
        Me.PictureBox1.TabStop = False
        '
        'btnsignin
        '
        Me.btnsignin.BackColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.btnsignin.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnsignin.FlatAppearance.BorderSize = 0
        Me.btnsignin.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnsignin.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnsignin.ForeColor = System.Drawing.Color.White
        Me.btnsignin.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnsignin.ImageKey = "close.png"
        Me.btnsignin.Location = New System.Drawing.Point(28, 234)
        Me.btnsignin.Name = "btnsignin"
        Me.btnsignin.Size = New System.Drawing.Size(186, 32)
        Me.btnsignin.TabIndex = 6
        Me.btnsignin.Text = "Sign In"
        Me.btnsignin.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnsignin.UseVisualStyleBackColor = False
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.RectangleShape3, Me.RectangleShape1, Me.RectangleShape2})
        Me.ShapeContainer1.Size = New System.Drawing.Size(243, 275)
        Me.ShapeContainer1.TabIndex = 154
        Me.ShapeContainer1.TabStop = False
        '
        'RectangleShape3
        '
        Me.RectangleShape3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.RectangleShape3.BorderColor = System.Drawing.Color.Silver
        Me.RectangleShape3.CornerRadius = 5
        Me.RectangleShape3.Enabled = False
        Me.RectangleShape3.Location = New System.Drawing.Point(25, 185)
        Me.RectangleShape3.Name = "RectangleShape3"
        Me.RectangleShape3.Size = New System.Drawing.Size(193, 28)
        '
        'RectangleShape1
        '
        Me.RectangleShape1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.RectangleShape1.BorderColor = System.Drawing.Color.Silver
        Me.RectangleShape1.CornerRadius = 5
        Me.RectangleShape1.Enabled = False
        Me.RectangleShape1.Location = New System.Drawing.Point(25, 155)
        Me.RectangleShape1.Name = "RectangleShape1"
        Me.RectangleShape1.Size = New System.Drawing.Size(193, 28)
        '
        'RectangleShape2
        '
        Me.RectangleShape2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.RectangleShape2.BorderColor = System.Drawing.Color.Silver
        Me.RectangleShape2.CornerRadius = 5
        Me.RectangleShape2.Enabled = False
        Me.RectangleShape2.Location = New System.Drawing.Point(25, 125)
        Me.RectangleShape2.Name = "RectangleShape2"
        Me.RectangleShape2.Size = New System.Drawing.Size(193, 28)
        '
        'frmlogin
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(245, 310)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.pnltitlebar)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmlogin"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmlogin"
        Me.pnltitlebar.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents imglststatus As System.Windows.Forms.ImageList
    Friend WithEvents pnltitlebar As System.Windows.Forms.Panel
    Friend WithEvents lblformtitlebar As System.Windows.Forms.Label
    Friend WithEvents btnclose As System.Windows.Forms.Button
    Friend WithEvents imglstcontrolbox As System.Windows.Forms.ImageList
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents txtpassword As System.Windows.Forms.TextBox
    Friend WithEvents txtusername As System.Windows.Forms.TextBox
    Friend WithEvents btnsignin As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtpasswordplaceholder As System.Windows.Forms.TextBox
    Friend WithEvents txtusernameplaceholder As System.Windows.Forms.TextBox
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents RectangleShape1 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents RectangleShape2 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents txtserverurl As System.Windows.Forms.TextBox
    Friend WithEvents RectangleShape3 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents txtserverurlplaceholder As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
End Class
