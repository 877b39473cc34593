<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class usrctrladmin
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(usrctrladmin))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.lblcompanydetails = New System.Windows.Forms.Label()
        Me.piccompanydetails = New System.Windows.Forms.PictureBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.picsystemroles = New System.Windows.Forms.PictureBox()
        Me.lblsystemroles = New System.Windows.Forms.Label()
        Me.pnlbody = New System.Windows.Forms.Panel()
        Me.tblmenu = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.picsystemresources = New System.Windows.Forms.PictureBox()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.lblsystemresources = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.picoffices = New System.Windows.Forms.PictureBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.lbloffices = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.picchargemanagement = New System.Windows.Forms.PictureBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.lblchargemanagement = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.picproductmanagement = New System.Windows.Forms.PictureBox()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.lblproductmanagement = New System.Windows.Forms.Label()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.picsystemusers = New System.Windows.Forms.PictureBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.lblsystemusers = New System.Windows.Forms.Label()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.picprintersettings = New System.Windows.Forms.PictureBox()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.lblprintersettings = New System.Windows.Forms.Label()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.rctshapemain = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.lblreporttile = New System.Windows.Forms.Label()
        Me.pnltop = New System.Windows.Forms.Panel()
        Me.tblmain = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel1.SuspendLayout()
        CType(Me.piccompanydetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.Panel5.SuspendLayout()
        CType(Me.picsystemroles, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlbody.SuspendLayout()
        Me.tblmenu.SuspendLayout()
        Me.Panel9.SuspendLayout()
        CType(Me.picsystemresources, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        CType(Me.picoffices, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        CType(Me.picchargemanagement, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        CType(Me.picproductmanagement, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel7.SuspendLayout()
        CType(Me.picsystemusers, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel8.SuspendLayout()
        CType(Me.picprintersettings, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnltop.SuspendLayout()
        Me.tblmain.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.TextBox5)
        Me.Panel1.Controls.Add(Me.lblcompanydetails)
        Me.Panel1.Controls.Add(Me.piccompanydetails)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(3, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(374, 116)
        Me.Panel1.TabIndex = 0
        '
        'TextBox5
        '
        Me.TextBox5.BackColor = System.Drawing.Color.White
        Me.TextBox5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox5.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox5.ForeColor = System.Drawing.Color.Black
        Me.TextBox5.Location = New System.Drawing.Point(70, 34)
        Me.TextBox5.Multiline = True
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.ReadOnly = True
        Me.TextBox5.Size = New System.Drawing.Size(286, 77)
        Me.TextBox5.TabIndex = 132
        Me.TextBox5.Text = "View your company name, address and telephone number." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "You can update all details related to your company information here" &
    ""
        '
        'lblcompanydetails
        '
        Me.lblcompanydetails.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblcompanydetails.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblcompanydetails.ForeColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.lblcompanydetails.Location = New System.Drawing.Point(70, 5)
        Me.lblcompanydetails.Name = "lblcompanydetails"
        Me.lblcompanydetails.Size = New System.Drawing.Size(136, 35)
        Me.lblcompanydetails.TabIndex = 130
        Me.lblcompanydetails.Text = "Company Profile"
        Me.lblcompanydetails.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'piccompanydetails
        '
        Me.piccompanydetails.Cursor = System.Windows.Forms.Cursors.Hand
        Me.piccompanydetails.Image = CType(resources.GetObject("piccompanydetails.Image"), System.Drawing.Image)
        Me.piccompanydetails.Location = New System.Drawing.Point(3, 18)
        Me.piccompanydetails.Name = "piccompanydetails"
        Me.piccompanydetails.Size = New System.Drawing.Size(60, 60)
        Me.piccompanydetails.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.piccompanydetails.TabIndex = 131
        Me.piccompanydetails.TabStop = False
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Panel5)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(383, 3)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(375, 116)
        Me.Panel2.TabIndex = 1
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.TextBox1)
        Me.Panel5.Controls.Add(Me.picsystemroles)
        Me.Panel5.Controls.Add(Me.lblsystemroles)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Location = New System.Drawing.Point(0, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(375, 116)
        Me.Panel5.TabIndex = 0
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.Color.White
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.ForeColor = System.Drawing.Color.Black
        Me.TextBox1.Location = New System.Drawing.Point(65, 34)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(304, 62)
        Me.TextBox1.TabIndex = 129
        Me.TextBox1.Text = "Review your system roles and their permissions" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Create permissions gr" &
    "oups that you can assign to your " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "system users" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'picsystemroles
        '
        Me.picsystemroles.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picsystemroles.Image = CType(resources.GetObject("picsystemroles.Image"), System.Drawing.Image)
        Me.picsystemroles.Location = New System.Drawing.Point(3, 18)
        Me.picsystemroles.Name = "picsystemroles"
        Me.picsystemroles.Size = New System.Drawing.Size(60, 60)
        Me.picsystemroles.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picsystemroles.TabIndex = 128
        Me.picsystemroles.TabStop = False
        '
        'lblsystemroles
        '
        Me.lblsystemroles.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblsystemroles.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblsystemroles.ForeColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.lblsystemroles.Location = New System.Drawing.Point(65, 5)
        Me.lblsystemroles.Name = "lblsystemroles"
        Me.lblsystemroles.Size = New System.Drawing.Size(136, 35)
        Me.lblsystemroles.TabIndex = 127
        Me.lblsystemroles.Text = "System Roles"
        Me.lblsystemroles.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlbody
        '
        Me.pnlbody.Controls.Add(Me.tblmenu)
        Me.pnlbody.Controls.Add(Me.ShapeContainer1)
        Me.pnlbody.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlbody.Location = New System.Drawing.Point(3, 43)
        Me.pnlbody.Name = "pnlbody"
        Me.pnlbody.Size = New System.Drawing.Size(794, 533)
        Me.pnlbody.TabIndex = 2
        '
        'tblmenu
        '
        Me.tblmenu.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tblmenu.ColumnCount = 2
        Me.tblmenu.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tblmenu.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tblmenu.Controls.Add(Me.Panel9, 1, 3)
        Me.tblmenu.Controls.Add(Me.Panel1, 0, 0)
        Me.tblmenu.Controls.Add(Me.Panel2, 1, 0)
        Me.tblmenu.Controls.Add(Me.Panel3, 0, 1)
        Me.tblmenu.Controls.Add(Me.Panel4, 0, 2)
        Me.tblmenu.Controls.Add(Me.Panel6, 1, 2)
        Me.tblmenu.Controls.Add(Me.Panel7, 1, 1)
        Me.tblmenu.Controls.Add(Me.Panel8, 0, 3)
        Me.tblmenu.Location = New System.Drawing.Point(17, 21)
        Me.tblmenu.Name = "tblmenu"
        Me.tblmenu.RowCount = 4
        Me.tblmenu.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tblmenu.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tblmenu.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tblmenu.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tblmenu.Size = New System.Drawing.Size(761, 491)
        Me.tblmenu.TabIndex = 1
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.picsystemresources)
        Me.Panel9.Controls.Add(Me.TextBox6)
        Me.Panel9.Controls.Add(Me.lblsystemresources)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel9.Location = New System.Drawing.Point(383, 369)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(375, 119)
        Me.Panel9.TabIndex = 7
        '
        'picsystemresources
        '
        Me.picsystemresources.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picsystemresources.Image = CType(resources.GetObject("picsystemresources.Image"), System.Drawing.Image)
        Me.picsystemresources.Location = New System.Drawing.Point(3, 18)
        Me.picsystemresources.Name = "picsystemresources"
        Me.picsystemresources.Size = New System.Drawing.Size(60, 60)
        Me.picsystemresources.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picsystemresources.TabIndex = 137
        Me.picsystemresources.TabStop = False
        '
        'TextBox6
        '
        Me.TextBox6.BackColor = System.Drawing.Color.White
        Me.TextBox6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox6.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox6.ForeColor = System.Drawing.Color.Black
        Me.TextBox6.Location = New System.Drawing.Point(65, 34)
        Me.TextBox6.Multiline = True
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.ReadOnly = True
        Me.TextBox6.Size = New System.Drawing.Size(288, 49)
        Me.TextBox6.TabIndex = 138
        Me.TextBox6.Text = "View server usage and statistics including CPU, RAM and storage." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'lblsystemresources
        '
        Me.lblsystemresources.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblsystemresources.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblsystemresources.ForeColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.lblsystemresources.Location = New System.Drawing.Point(65, 5)
        Me.lblsystemresources.Name = "lblsystemresources"
        Me.lblsystemresources.Size = New System.Drawing.Size(157, 24)
        Me.lblsystemresources.TabIndex = 136
        Me.lblsystemresources.Text = "Resource Monitoring"
        Me.lblsystemresources.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.picoffices)
        Me.Panel3.Controls.Add(Me.TextBox2)
        Me.Panel3.Controls.Add(Me.lbloffices)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(3, 125)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(374, 116)
        Me.Panel3.TabIndex = 2
        '
        'picoffices
        '
        Me.picoffices.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picoffices.Image = CType(resources.GetObject("picoffices.Image"), System.Drawing.Image)
        Me.picoffices.Location = New System.Drawing.Point(3, 18)
        Me.picoffices.Name = "picoffices"
        Me.picoffices.Size = New System.Drawing.Size(60, 60)
        Me.picoffices.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picoffices.TabIndex = 129
        Me.picoffices.TabStop = False
        '
        'TextBox2
        '
        Me.TextBox2.BackColor = System.Drawing.Color.White
        Me.TextBox2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox2.ForeColor = System.Drawing.Color.Black
        Me.TextBox2.Location = New System.Drawing.Point(70, 34)
        Me.TextBox2.Multiline = True
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.ReadOnly = True
        Me.TextBox2.Size = New System.Drawing.Size(289, 63)
        Me.TextBox2.TabIndex = 130
        Me.TextBox2.Text = "View all your system offices" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Create offices and define whethe" &
    "r an office is" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "a branch or a head office" & ""
        '
        'lbloffices
        '
        Me.lbloffices.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbloffices.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbloffices.ForeColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.lbloffices.Location = New System.Drawing.Point(70, 5)
        Me.lbloffices.Name = "lbloffices"
        Me.lbloffices.Size = New System.Drawing.Size(136, 25)
        Me.lbloffices.TabIndex = 128
        Me.lbloffices.Text = "Offices"
        Me.lbloffices.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.picchargemanagement)
        Me.Panel4.Controls.Add(Me.TextBox4)
        Me.Panel4.Controls.Add(Me.lblchargemanagement)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(3, 247)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(374, 116)
        Me.Panel4.TabIndex = 3
        '
        'picchargemanagement
        '
        Me.picchargemanagement.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picchargemanagement.Image = CType(resources.GetObject("picchargemanagement.Image"), System.Drawing.Image)
        Me.picchargemanagement.Location = New System.Drawing.Point(3, 18)
        Me.picchargemanagement.Name = "picchargemanagement"
        Me.picchargemanagement.Size = New System.Drawing.Size(60, 60)
        Me.picchargemanagement.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picchargemanagement.TabIndex = 131
        Me.picchargemanagement.TabStop = False
        '
        'TextBox4
        '
        Me.TextBox4.BackColor = System.Drawing.Color.White
        Me.TextBox4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox4.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox4.ForeColor = System.Drawing.Color.Black
        Me.TextBox4.Location = New System.Drawing.Point(70, 34)
        Me.TextBox4.Multiline = True
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.ReadOnly = True
        Me.TextBox4.Size = New System.Drawing.Size(286, 70)
        Me.TextBox4.TabIndex = 132
        Me.TextBox4.Text = "Manage fees/penalties related to clients, shares, savings and loans" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'lblchargemanagement
        '
        Me.lblchargemanagement.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblchargemanagement.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblchargemanagement.ForeColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.lblchargemanagement.Location = New System.Drawing.Point(70, 5)
        Me.lblchargemanagement.Name = "lblchargemanagement"
        Me.lblchargemanagement.Size = New System.Drawing.Size(250, 35)
        Me.lblchargemanagement.TabIndex = 130
        Me.lblchargemanagement.Text = "Charges Management"
        Me.lblchargemanagement.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.picproductmanagement)
        Me.Panel6.Controls.Add(Me.TextBox8)
        Me.Panel6.Controls.Add(Me.lblproductmanagement)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel6.Location = New System.Drawing.Point(383, 247)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(375, 116)
        Me.Panel6.TabIndex = 4
        '
        'picproductmanagement
        '
        Me.picproductmanagement.ErrorImage = CType(resources.GetObject("picproductmanagement.ErrorImage"), System.Drawing.Image)
        Me.picproductmanagement.Image = CType(resources.GetObject("picproductmanagement.Image"), System.Drawing.Image)
        Me.picproductmanagement.Location = New System.Drawing.Point(3, 18)
        Me.picproductmanagement.Name = "picproductmanagement"
        Me.picproductmanagement.Size = New System.Drawing.Size(60, 60)
        Me.picproductmanagement.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picproductmanagement.TabIndex = 136
        Me.picproductmanagement.TabStop = False
        '
        'TextBox8
        '
        Me.TextBox8.BackColor = System.Drawing.Color.White
        Me.TextBox8.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox8.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox8.ForeColor = System.Drawing.Color.Black
        Me.TextBox8.Location = New System.Drawing.Point(65, 34)
        Me.TextBox8.Multiline = True
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.ReadOnly = True
        Me.TextBox8.Size = New System.Drawing.Size(304, 70)
        Me.TextBox8.TabIndex = 135
        Me.TextBox8.Text = "Manage savings, shares and loans products" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "."
        '
        'lblproductmanagement
        '
        Me.lblproductmanagement.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblproductmanagement.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblproductmanagement.ForeColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.lblproductmanagement.Location = New System.Drawing.Point(65, 5)
        Me.lblproductmanagement.Name = "lblproductmanagement"
        Me.lblproductmanagement.Size = New System.Drawing.Size(251, 35)
        Me.lblproductmanagement.TabIndex = 133
        Me.lblproductmanagement.Text = "Products Management"
        Me.lblproductmanagement.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.picsystemusers)
        Me.Panel7.Controls.Add(Me.TextBox3)
        Me.Panel7.Controls.Add(Me.lblsystemusers)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel7.Location = New System.Drawing.Point(383, 125)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(375, 116)
        Me.Panel7.TabIndex = 5
        '
        'picsystemusers
        '
        Me.picsystemusers.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picsystemusers.Image = CType(resources.GetObject("picsystemusers.Image"), System.Drawing.Image)
        Me.picsystemusers.Location = New System.Drawing.Point(3, 18)
        Me.picsystemusers.Name = "picsystemusers"
        Me.picsystemusers.Size = New System.Drawing.Size(60, 60)
        Me.picsystemusers.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picsystemusers.TabIndex = 129
        Me.picsystemusers.TabStop = False
        '
        'TextBox3
        '
        Me.TextBox3.BackColor = System.Drawing.Color.White
        Me.TextBox3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox3.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox3.ForeColor = System.Drawing.Color.Black
        Me.TextBox3.Location = New System.Drawing.Point(65, 34)
        Me.TextBox3.Multiline = True
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.ReadOnly = True
        Me.TextBox3.Size = New System.Drawing.Size(278, 64)
        Me.TextBox3.TabIndex = 130
        Me.TextBox3.Text = "Create system users that will access the system" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Assign the corre" &
    "ct roles and set password for the users" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "" & ""
        '
        'lblsystemusers
        '
        Me.lblsystemusers.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblsystemusers.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblsystemusers.ForeColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.lblsystemusers.Location = New System.Drawing.Point(65, 5)
        Me.lblsystemusers.Name = "lblsystemusers"
        Me.lblsystemusers.Size = New System.Drawing.Size(136, 35)
        Me.lblsystemusers.TabIndex = 128
        Me.lblsystemusers.Text = "System Users"
        Me.lblsystemusers.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.picprintersettings)
        Me.Panel8.Controls.Add(Me.TextBox7)
        Me.Panel8.Controls.Add(Me.lblprintersettings)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel8.Location = New System.Drawing.Point(3, 369)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(374, 119)
        Me.Panel8.TabIndex = 6
        '
        'picprintersettings
        '
        Me.picprintersettings.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picprintersettings.Image = CType(resources.GetObject("picprintersettings.Image"), System.Drawing.Image)
        Me.picprintersettings.Location = New System.Drawing.Point(3, 18)
        Me.picprintersettings.Name = "picprintersettings"
        Me.picprintersettings.Size = New System.Drawing.Size(60, 60)
        Me.picprintersettings.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picprintersettings.TabIndex = 134
        Me.picprintersettings.TabStop = False
        '
        'TextBox7
        '
        Me.TextBox7.BackColor = System.Drawing.Color.White
        Me.TextBox7.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox7.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox7.ForeColor = System.Drawing.Color.Black
        Me.TextBox7.Location = New System.Drawing.Point(70, 34)
        Me.TextBox7.Multiline = True
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.ReadOnly = True
        Me.TextBox7.Size = New System.Drawing.Size(286, 70)
        Me.TextBox7.TabIndex = 135
        Me.TextBox7.Text = "This option allows you to set the thermal printer settings and define the number " &
    "of copies that you want to print."
        '
        'lblprintersettings
        '
        Me.lblprintersettings.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblprintersettings.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblprintersettings.ForeColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.lblprintersettings.Location = New System.Drawing.Point(70, 5)
        Me.lblprintersettings.Name = "lblprintersettings"
        Me.lblprintersettings.Size = New System.Drawing.Size(157, 35)
        Me.lblprintersettings.TabIndex = 133
        Me.lblprintersettings.Text = "Printer Settings"
        Me.lblprintersettings.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.rctshapemain})
        Me.ShapeContainer1.Size = New System.Drawing.Size(794, 533)
        Me.ShapeContainer1.TabIndex = 0
        Me.ShapeContainer1.TabStop = False
        '
        'rctshapemain
        '
        Me.rctshapemain.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rctshapemain.BorderColor = System.Drawing.Color.Silver
        Me.rctshapemain.CornerRadius = 5
        Me.rctshapemain.Location = New System.Drawing.Point(7, 11)
        Me.rctshapemain.Name = "rctshapemain"
        Me.rctshapemain.Size = New System.Drawing.Size(781, 511)
        '
        'lblreporttile
        '
        Me.lblreporttile.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblreporttile.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblreporttile.ForeColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.lblreporttile.Location = New System.Drawing.Point(2, 3)
        Me.lblreporttile.Margin = New System.Windows.Forms.Padding(5, 3, 0, 3)
        Me.lblreporttile.Name = "lblreporttile"
        Me.lblreporttile.Size = New System.Drawing.Size(183, 27)
        Me.lblreporttile.TabIndex = 2
        Me.lblreporttile.Text = "Admin Settings"
        Me.lblreporttile.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnltop
        '
        Me.pnltop.Controls.Add(Me.lblreporttile)
        Me.pnltop.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnltop.Location = New System.Drawing.Point(3, 3)
        Me.pnltop.Name = "pnltop"
        Me.pnltop.Size = New System.Drawing.Size(794, 34)
        Me.pnltop.TabIndex = 1
        '
        'tblmain
        '
        Me.tblmain.ColumnCount = 1
        Me.tblmain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tblmain.Controls.Add(Me.pnltop, 0, 0)
        Me.tblmain.Controls.Add(Me.pnlbody, 0, 1)
        Me.tblmain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblmain.Location = New System.Drawing.Point(0, 0)
        Me.tblmain.Name = "tblmain"
        Me.tblmain.RowCount = 3
        Me.tblmain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 6.908463!))
        Me.tblmain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 93.09154!))
        Me.tblmain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tblmain.Size = New System.Drawing.Size(800, 600)
        Me.tblmain.TabIndex = 1
        '
        'usrctrladmin
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.tblmain)
        Me.Name = "usrctrladmin"
        Me.Size = New System.Drawing.Size(800, 600)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.piccompanydetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        CType(Me.picsystemroles, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlbody.ResumeLayout(False)
        Me.tblmenu.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        CType(Me.picsystemresources, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.picoffices, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        CType(Me.picchargemanagement, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        CType(Me.picproductmanagement, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        CType(Me.picsystemusers, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        CType(Me.picprintersettings, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnltop.ResumeLayout(False)
        Me.tblmain.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Panel2 As Panel
    Friend WithEvents pnlbody As Panel
    Friend WithEvents tblmenu As TableLayoutPanel
    Friend WithEvents ShapeContainer1 As PowerPacks.ShapeContainer
    Friend WithEvents rctshapemain As PowerPacks.RectangleShape
    Friend WithEvents lblreporttile As Label
    Friend WithEvents pnltop As Panel
    Friend WithEvents tblmain As TableLayoutPanel
    Friend WithEvents TextBox5 As TextBox
    Friend WithEvents lblcompanydetails As Label
    Friend WithEvents piccompanydetails As PictureBox
    Friend WithEvents Panel3 As Panel
    Friend WithEvents picoffices As PictureBox
    Friend WithEvents TextBox2 As TextBox
    Friend WithEvents lbloffices As Label
    Friend WithEvents Panel4 As Panel
    Friend WithEvents picchargemanagement As PictureBox
    Friend WithEvents TextBox4 As TextBox
    Friend WithEvents lblchargemanagement As Label
    Friend WithEvents Panel5 As Panel
    Friend WithEvents Panel6 As Panel
    Friend WithEvents Panel7 As Panel
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents picsystemroles As PictureBox
    Friend WithEvents lblsystemroles As Label
    Friend WithEvents picsystemusers As PictureBox
    Friend WithEvents TextBox3 As TextBox
    Friend WithEvents lblsystemusers As Label
    Friend WithEvents Panel9 As Panel
    Friend WithEvents picsystemresources As PictureBox
    Friend WithEvents TextBox6 As TextBox
    Friend WithEvents lblsystemresources As Label
    Friend WithEvents Panel8 As Panel
    Friend WithEvents picprintersettings As PictureBox
    Friend WithEvents TextBox7 As TextBox
    Friend WithEvents lblprintersettings As Label
    Friend WithEvents TextBox8 As TextBox
    Friend WithEvents lblproductmanagement As Label
    Friend WithEvents picproductmanagement As PictureBox
End Class
