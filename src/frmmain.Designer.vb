<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmmain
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmmain))
        Me.pnlmainpanel = New System.Windows.Forms.Panel()
        Me.tblmain = New System.Windows.Forms.TableLayoutPanel()
        Me.tbltitlebar = New System.Windows.Forms.TableLayoutPanel()
        Me.btnminimize = New System.Windows.Forms.Button()
        Me.lblnavigation = New System.Windows.Forms.Label()
        Me.btnrestore = New System.Windows.Forms.Button()
        Me.pnlwelcome = New System.Windows.Forms.Panel()
        Me.lblwelcome = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnclose = New System.Windows.Forms.Button()
        Me.pnlleftpaneup = New System.Windows.Forms.Panel()
        Me.lblgzip = New System.Windows.Forms.Label()
        Me.tblleftmenu = New System.Windows.Forms.TableLayoutPanel()
        Me.pnlleftmenu = New System.Windows.Forms.Panel()
        Me.btnextensions = New System.Windows.Forms.Button()
        Me.imglstleftmenu = New System.Windows.Forms.ImageList(Me.components)
        Me.Button1 = New System.Windows.Forms.Button()
        Me.lblmenuhighlighter = New System.Windows.Forms.Label()
        Me.btnsettings = New System.Windows.Forms.Button()
        Me.btnreports = New System.Windows.Forms.Button()
        Me.btnaccounting = New System.Windows.Forms.Button()
        Me.btnexpenses = New System.Windows.Forms.Button()
        Me.btnaccounts = New System.Windows.Forms.Button()
        Me.btnclients = New System.Windows.Forms.Button()
        Me.btndashboard = New System.Windows.Forms.Button()
        Me.pnllogo = New System.Windows.Forms.Panel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.OvalShape3 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.OvalShape2 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.OvalShape1 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.pnlfooter = New System.Windows.Forms.Panel()
        Me.lblcompanyname = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.pnlbody = New System.Windows.Forms.Panel()
        Me.usrctrlcreatesharesaccount = New SelmeLix.CreateSharesAccountControl()
        Me.usrctrlcreatesavingsaccount = New SelmeLix.CreateSavingsAccountControl()
        Me.usrctrlcreateloanaccount = New SelmeLix.CreateLoanAccountControl()
        Me.usrctrlcreatesavingsproduct = New SelmeLix.CreateSavingsProductControl()
        Me.usrctrlpaybills = New SelmeLix.PayBillsControl()
        Me.usrctrlloanaccount = New SelmeLix.LoanAccountControl()
        Me.usrctrlsharesaccount = New SelmeLix.SharesAccountControl()
        Me.usrctrlsavingsaccount = New SelmeLix.SavingsAccountControl()
        Me.usrctrlcreateexpense = New SelmeLix.CreateExpenseControl()
        Me.usrctrlexpenses = New SelmeLix.usrctrlexpenses()
        Me.usrctrlcharges = New SelmeLix.usrctrlcharges()
        Me.usrctrlsystemroles = New SelmeLix.usrctrlsystemroles()
        Me.usrctrlsystemusers = New SelmeLix.SystemUsersControl()
        Me.usrctrlserverresources = New SelmeLix.ServerResourcesControl()
        Me.usrctrladmin = New SelmeLix.usrctrladmin()
        Me.usrctrlbankproducts = New SelmeLix.BankProductsControl()
        Me.usrctrlclients = New SelmeLix.usrctrlclients()
        Me.usrctrlaccounts = New SelmeLix.usrctrlaccounts()
        Me.usrctrloffices = New SelmeLix.usrctrloffices()
        Me.usrctrlclientaccount = New SelmeLix.ClientAccountControl()
        Me.usrctrlcreatesharesproduct = New SelmeLix.SharesProductEditor()
        Me.usrctrlcreateloanproduct = New SelmeLix.usrctrlcreateloanproduct()
        Me.usrctrlreportcenter = New SelmeLix.usrctrlreportcenter()
        Me.usrctrlreportviewer = New SelmeLix.usrctrlreportviewer()
        Me.usrctrlcreatejournalentries = New SelmeLix.CreateJournalEntryControl()
        Me.usrctrldashboard = New SelmeLix.usrctrldashboard()
        Me.usrctrlextensions = New SelmeLix.usrctrlextensions()
        Me.usrctrlaccounting = New SelmeLix.usrctrlaccounting()
        Me.imglstcontrolbox = New System.Windows.Forms.ImageList(Me.components)
        Me.imglststatus = New System.Windows.Forms.ImageList(Me.components)
        Me.pnlmainpanel.SuspendLayout()
        Me.tblmain.SuspendLayout()
        Me.tbltitlebar.SuspendLayout()
        Me.pnlwelcome.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.pnlleftpaneup.SuspendLayout()
        Me.tblleftmenu.SuspendLayout()
        Me.pnlleftmenu.SuspendLayout()
        Me.pnllogo.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.pnlfooter.SuspendLayout()
        Me.pnlbody.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlmainpanel
        '
        Me.pnlmainpanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlmainpanel.Controls.Add(Me.tblmain)
        Me.pnlmainpanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlmainpanel.Location = New System.Drawing.Point(0, 0)
        Me.pnlmainpanel.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.pnlmainpanel.Name = "pnlmainpanel"
        Me.pnlmainpanel.Size = New System.Drawing.Size(1302, 862)
        Me.pnlmainpanel.TabIndex = 0
        '
        'tblmain
        '
        Me.tblmain.BackColor = System.Drawing.Color.White
        Me.tblmain.ColumnCount = 2
        Me.tblmain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 248.0!))
        Me.tblmain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblmain.Controls.Add(Me.tbltitlebar, 1, 0)
        Me.tblmain.Controls.Add(Me.pnlleftpaneup, 0, 0)
        Me.tblmain.Controls.Add(Me.pnlfooter, 1, 2)
        Me.tblmain.Controls.Add(Me.pnlbody, 1, 1)
        Me.tblmain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblmain.Location = New System.Drawing.Point(0, 0)
        Me.tblmain.Margin = New System.Windows.Forms.Padding(0)
        Me.tblmain.Name = "tblmain"
        Me.tblmain.RowCount = 3
        Me.tblmain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 49.0!))
        Me.tblmain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblmain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 52.0!))
        Me.tblmain.Size = New System.Drawing.Size(1300, 860)
        Me.tblmain.TabIndex = 1
        '
        'tbltitlebar
        '
        Me.tbltitlebar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbltitlebar.BackColor = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(27, Byte), Integer))
        Me.tbltitlebar.ColumnCount = 6
        Me.tbltitlebar.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 7.0!))
        Me.tbltitlebar.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tbltitlebar.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 333.0!))
        Me.tbltitlebar.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.tbltitlebar.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.tbltitlebar.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.tbltitlebar.Controls.Add(Me.btnminimize, 3, 0)
        Me.tbltitlebar.Controls.Add(Me.lblnavigation, 1, 0)
        Me.tbltitlebar.Controls.Add(Me.btnrestore, 4, 0)
        Me.tbltitlebar.Controls.Add(Me.pnlwelcome, 2, 0)
        Me.tbltitlebar.Controls.Add(Me.Panel2, 5, 0)
        Me.tbltitlebar.Location = New System.Drawing.Point(248, 0)
        Me.tbltitlebar.Margin = New System.Windows.Forms.Padding(0)
        Me.tbltitlebar.Name = "tbltitlebar"
        Me.tbltitlebar.RowCount = 1
        Me.tbltitlebar.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 44.0!))
        Me.tbltitlebar.Size = New System.Drawing.Size(1052, 44)
        Me.tbltitlebar.TabIndex = 4
        '
        'btnminimize
        '
        Me.btnminimize.BackColor = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(27, Byte), Integer))
        Me.btnminimize.FlatAppearance.BorderSize = 0
        Me.btnminimize.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnminimize.Font = New System.Drawing.Font("Microsoft YaHei", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnminimize.ForeColor = System.Drawing.Color.White
        Me.btnminimize.ImageKey = "(none)"
        Me.btnminimize.Location = New System.Drawing.Point(936, 4)
        Me.btnminimize.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnminimize.Name = "btnminimize"
        Me.btnminimize.Size = New System.Drawing.Size(32, 36)
        Me.btnminimize.TabIndex = 114
        Me.btnminimize.Text = "🗕" & Global.Microsoft.VisualBasic.ChrW(65038)
        Me.btnminimize.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnminimize.UseVisualStyleBackColor = False
        '
        'lblnavigation
        '
        Me.lblnavigation.BackColor = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(27, Byte), Integer))
        Me.lblnavigation.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblnavigation.ForeColor = System.Drawing.Color.White
        Me.lblnavigation.Location = New System.Drawing.Point(11, 6)
        Me.lblnavigation.Margin = New System.Windows.Forms.Padding(4, 6, 4, 0)
        Me.lblnavigation.Name = "lblnavigation"
        Me.lblnavigation.Size = New System.Drawing.Size(584, 31)
        Me.lblnavigation.TabIndex = 113
        Me.lblnavigation.Text = "Home ➤ Clients"
        Me.lblnavigation.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnrestore
        '
        Me.btnrestore.BackColor = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(27, Byte), Integer))
        Me.btnrestore.FlatAppearance.BorderSize = 0
        Me.btnrestore.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnrestore.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnrestore.ForeColor = System.Drawing.Color.White
        Me.btnrestore.ImageKey = "close.png"
        Me.btnrestore.Location = New System.Drawing.Point(972, 4)
        Me.btnrestore.Margin = New System.Windows.Forms.Padding(0, 4, 7, 0)
        Me.btnrestore.Name = "btnrestore"
        Me.btnrestore.Size = New System.Drawing.Size(33, 37)
        Me.btnrestore.TabIndex = 112
        Me.btnrestore.Text = "🗗" & Global.Microsoft.VisualBasic.ChrW(65038)
        Me.btnrestore.UseVisualStyleBackColor = False
        '
        'pnlwelcome
        '
        Me.pnlwelcome.Controls.Add(Me.lblwelcome)
        Me.pnlwelcome.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlwelcome.Location = New System.Drawing.Point(603, 4)
        Me.pnlwelcome.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.pnlwelcome.Name = "pnlwelcome"
        Me.pnlwelcome.Size = New System.Drawing.Size(325, 36)
        Me.pnlwelcome.TabIndex = 115
        '
        'lblwelcome
        '
        Me.lblwelcome.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblwelcome.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblwelcome.ForeColor = System.Drawing.Color.White
        Me.lblwelcome.Location = New System.Drawing.Point(0, 0)
        Me.lblwelcome.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblwelcome.Name = "lblwelcome"
        Me.lblwelcome.Size = New System.Drawing.Size(325, 36)
        Me.lblwelcome.TabIndex = 116
        Me.lblwelcome.Text = "Hello, Jane Doe"
        Me.lblwelcome.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.btnclose)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(1016, 4)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(32, 36)
        Me.Panel2.TabIndex = 116
        '
        'btnclose
        '
        Me.btnclose.BackColor = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(27, Byte), Integer))
        Me.btnclose.FlatAppearance.BorderSize = 0
        Me.btnclose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnclose.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnclose.ForeColor = System.Drawing.Color.White
        Me.btnclose.ImageKey = "close.png"
        Me.btnclose.Location = New System.Drawing.Point(0, 0)
        Me.btnclose.Margin = New System.Windows.Forms.Padding(0, 4, 7, 0)
        Me.btnclose.Name = "btnclose"
        Me.btnclose.Size = New System.Drawing.Size(33, 37)
        Me.btnclose.TabIndex = 113
        Me.btnclose.Text = "🗙" & Global.Microsoft.VisualBasic.ChrW(65038)
        Me.btnclose.UseVisualStyleBackColor = False
        '
        'pnlleftpaneup
        '
        Me.pnlleftpaneup.BackColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.pnlleftpaneup.Controls.Add(Me.lblgzip)
        Me.pnlleftpaneup.Controls.Add(Me.tblleftmenu)
        Me.pnlleftpaneup.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlleftpaneup.Location = New System.Drawing.Point(0, 0)
        Me.pnlleftpaneup.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlleftpaneup.Name = "pnlleftpaneup"
        Me.tblmain.SetRowSpan(Me.pnlleftpaneup, 3)
        Me.pnlleftpaneup.Size = New System.Drawing.Size(248, 860)
        Me.pnlleftpaneup.TabIndex = 2
        '
        'lblgzip
        '
        Me.lblgzip.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblgzip.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblgzip.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblgzip.ForeColor = System.Drawing.Color.White
        Me.lblgzip.Location = New System.Drawing.Point(7, 827)
        Me.lblgzip.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblgzip.Name = "lblgzip"
        Me.lblgzip.Size = New System.Drawing.Size(221, 22)
        Me.lblgzip.TabIndex = 138
        Me.lblgzip.Text = "Gzip --"
        '
        'tblleftmenu
        '
        Me.tblleftmenu.BackColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.tblleftmenu.ColumnCount = 1
        Me.tblleftmenu.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblleftmenu.Controls.Add(Me.pnlleftmenu, 0, 2)
        Me.tblleftmenu.Controls.Add(Me.pnllogo, 0, 0)
        Me.tblleftmenu.Controls.Add(Me.Panel1, 0, 1)
        Me.tblleftmenu.Location = New System.Drawing.Point(0, 6)
        Me.tblleftmenu.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.tblleftmenu.Name = "tblleftmenu"
        Me.tblleftmenu.RowCount = 3
        Me.tblleftmenu.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblleftmenu.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 75.0!))
        Me.tblleftmenu.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 592.0!))
        Me.tblleftmenu.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.tblleftmenu.Size = New System.Drawing.Size(248, 704)
        Me.tblleftmenu.TabIndex = 0
        '
        'pnlleftmenu
        '
        Me.pnlleftmenu.BackColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.tblleftmenu.SetColumnSpan(Me.pnlleftmenu, 2)
        Me.pnlleftmenu.Controls.Add(Me.btnextensions)
        Me.pnlleftmenu.Controls.Add(Me.Button1)
        Me.pnlleftmenu.Controls.Add(Me.lblmenuhighlighter)
        Me.pnlleftmenu.Controls.Add(Me.btnsettings)
        Me.pnlleftmenu.Controls.Add(Me.btnreports)
        Me.pnlleftmenu.Controls.Add(Me.btnaccounting)
        Me.pnlleftmenu.Controls.Add(Me.btnexpenses)
        Me.pnlleftmenu.Controls.Add(Me.btnaccounts)
        Me.pnlleftmenu.Controls.Add(Me.btnclients)
        Me.pnlleftmenu.Controls.Add(Me.btndashboard)
        Me.pnlleftmenu.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlleftmenu.Location = New System.Drawing.Point(0, 112)
        Me.pnlleftmenu.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlleftmenu.Name = "pnlleftmenu"
        Me.pnlleftmenu.Size = New System.Drawing.Size(248, 592)
        Me.pnlleftmenu.TabIndex = 133
        '
        'btnextensions
        '
        Me.btnextensions.BackColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.btnextensions.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnextensions.FlatAppearance.BorderSize = 0
        Me.btnextensions.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnextensions.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnextensions.ForeColor = System.Drawing.Color.White
        Me.btnextensions.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnextensions.ImageKey = "plugin.png"
        Me.btnextensions.ImageList = Me.imglstleftmenu
        Me.btnextensions.Location = New System.Drawing.Point(5, 215)
        Me.btnextensions.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnextensions.Name = "btnextensions"
        Me.btnextensions.Padding = New System.Windows.Forms.Padding(13, 0, 0, 0)
        Me.btnextensions.Size = New System.Drawing.Size(239, 42)
        Me.btnextensions.TabIndex = 139
        Me.btnextensions.Text = " Extensions"
        Me.btnextensions.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnextensions.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnextensions.UseVisualStyleBackColor = False
        '
        'imglstleftmenu
        '
        Me.imglstleftmenu.ImageStream = CType(resources.GetObject("imglstleftmenu.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imglstleftmenu.TransparentColor = System.Drawing.Color.Transparent
        Me.imglstleftmenu.Images.SetKeyName(0, "settings.png")
        Me.imglstleftmenu.Images.SetKeyName(1, "clients.png")
        Me.imglstleftmenu.Images.SetKeyName(2, "home.png")
        Me.imglstleftmenu.Images.SetKeyName(3, "reports.png")
        Me.imglstleftmenu.Images.SetKeyName(4, "bank_white.png")
        Me.imglstleftmenu.Images.SetKeyName(5, "expenses_white.png")
        Me.imglstleftmenu.Images.SetKeyName(6, "deliveries.png")
        Me.imglstleftmenu.Images.SetKeyName(7, "home_icon_2_white.png")
        Me.imglstleftmenu.Images.SetKeyName(8, "client_icon_4-white.png")
        Me.imglstleftmenu.Images.SetKeyName(9, "accounts_white.png")
        Me.imglstleftmenu.Images.SetKeyName(10, "plugin.png")
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(11, 543)
        Me.Button1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(100, 28)
        Me.Button1.TabIndex = 138
        Me.Button1.Text = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        '
        'lblmenuhighlighter
        '
        Me.lblmenuhighlighter.BackColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(5, Byte), Integer))
        Me.lblmenuhighlighter.Location = New System.Drawing.Point(4, 1)
        Me.lblmenuhighlighter.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblmenuhighlighter.Name = "lblmenuhighlighter"
        Me.lblmenuhighlighter.Size = New System.Drawing.Size(7, 42)
        Me.lblmenuhighlighter.TabIndex = 137
        '
        'btnsettings
        '
        Me.btnsettings.BackColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.btnsettings.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnsettings.FlatAppearance.BorderSize = 0
        Me.btnsettings.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnsettings.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnsettings.ForeColor = System.Drawing.Color.White
        Me.btnsettings.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnsettings.ImageKey = "settings.png"
        Me.btnsettings.ImageList = Me.imglstleftmenu
        Me.btnsettings.Location = New System.Drawing.Point(5, 302)
        Me.btnsettings.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnsettings.Name = "btnsettings"
        Me.btnsettings.Padding = New System.Windows.Forms.Padding(13, 0, 0, 0)
        Me.btnsettings.Size = New System.Drawing.Size(239, 42)
        Me.btnsettings.TabIndex = 136
        Me.btnsettings.Text = " Settings"
        Me.btnsettings.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnsettings.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnsettings.UseVisualStyleBackColor = False
        '
        'btnreports
        '
        Me.btnreports.BackColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.btnreports.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnreports.FlatAppearance.BorderSize = 0
        Me.btnreports.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnreports.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnreports.ForeColor = System.Drawing.Color.White
        Me.btnreports.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnreports.ImageKey = "reports.png"
        Me.btnreports.ImageList = Me.imglstleftmenu
        Me.btnreports.Location = New System.Drawing.Point(5, 258)
        Me.btnreports.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnreports.Name = "btnreports"
        Me.btnreports.Padding = New System.Windows.Forms.Padding(13, 0, 0, 0)
        Me.btnreports.Size = New System.Drawing.Size(239, 42)
        Me.btnreports.TabIndex = 135
        Me.btnreports.Text = " Reports"
        Me.btnreports.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnreports.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnreports.UseVisualStyleBackColor = False
        '
        'btnaccounting
        '
        Me.btnaccounting.BackColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.btnaccounting.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnaccounting.FlatAppearance.BorderSize = 0
        Me.btnaccounting.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnaccounting.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnaccounting.ForeColor = System.Drawing.Color.White
        Me.btnaccounting.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnaccounting.ImageKey = "deliveries.png"
        Me.btnaccounting.ImageList = Me.imglstleftmenu
        Me.btnaccounting.Location = New System.Drawing.Point(5, 172)
        Me.btnaccounting.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnaccounting.Name = "btnaccounting"
        Me.btnaccounting.Padding = New System.Windows.Forms.Padding(13, 0, 0, 0)
        Me.btnaccounting.Size = New System.Drawing.Size(239, 42)
        Me.btnaccounting.TabIndex = 134
        Me.btnaccounting.Text = " Accounting"
        Me.btnaccounting.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnaccounting.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnaccounting.UseVisualStyleBackColor = False
        '
        'btnexpenses
        '
        Me.btnexpenses.BackColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.btnexpenses.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnexpenses.FlatAppearance.BorderSize = 0
        Me.btnexpenses.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnexpenses.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnexpenses.ForeColor = System.Drawing.Color.White
        Me.btnexpenses.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnexpenses.ImageKey = "expenses_white.png"
        Me.btnexpenses.ImageList = Me.imglstleftmenu
        Me.btnexpenses.Location = New System.Drawing.Point(5, 129)
        Me.btnexpenses.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnexpenses.Name = "btnexpenses"
        Me.btnexpenses.Padding = New System.Windows.Forms.Padding(13, 0, 0, 0)
        Me.btnexpenses.Size = New System.Drawing.Size(239, 42)
        Me.btnexpenses.TabIndex = 133
        Me.btnexpenses.Text = " Expenses"
        Me.btnexpenses.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnexpenses.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnexpenses.UseVisualStyleBackColor = False
        '
        'btnaccounts
        '
        Me.btnaccounts.BackColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.btnaccounts.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnaccounts.FlatAppearance.BorderSize = 0
        Me.btnaccounts.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnaccounts.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnaccounts.ForeColor = System.Drawing.Color.White
        Me.btnaccounts.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnaccounts.ImageKey = "accounts_white.png"
        Me.btnaccounts.ImageList = Me.imglstleftmenu
        Me.btnaccounts.Location = New System.Drawing.Point(5, 86)
        Me.btnaccounts.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnaccounts.Name = "btnaccounts"
        Me.btnaccounts.Padding = New System.Windows.Forms.Padding(13, 0, 0, 0)
        Me.btnaccounts.Size = New System.Drawing.Size(239, 42)
        Me.btnaccounts.TabIndex = 127
        Me.btnaccounts.Text = " Money"
        Me.btnaccounts.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnaccounts.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnaccounts.UseVisualStyleBackColor = False
        '
        'btnclients
        '
        Me.btnclients.BackColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.btnclients.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnclients.FlatAppearance.BorderSize = 0
        Me.btnclients.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnclients.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnclients.ForeColor = System.Drawing.Color.White
        Me.btnclients.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnclients.ImageKey = "client_icon_4-white.png"
        Me.btnclients.ImageList = Me.imglstleftmenu
        Me.btnclients.Location = New System.Drawing.Point(5, 43)
        Me.btnclients.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnclients.Name = "btnclients"
        Me.btnclients.Padding = New System.Windows.Forms.Padding(13, 0, 0, 0)
        Me.btnclients.Size = New System.Drawing.Size(239, 42)
        Me.btnclients.TabIndex = 126
        Me.btnclients.Text = " Clients"
        Me.btnclients.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnclients.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnclients.UseVisualStyleBackColor = False
        '
        'btndashboard
        '
        Me.btndashboard.BackColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.btndashboard.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btndashboard.FlatAppearance.BorderSize = 0
        Me.btndashboard.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btndashboard.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btndashboard.ForeColor = System.Drawing.Color.White
        Me.btndashboard.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btndashboard.ImageKey = "home_icon_2_white.png"
        Me.btndashboard.ImageList = Me.imglstleftmenu
        Me.btndashboard.Location = New System.Drawing.Point(5, 1)
        Me.btndashboard.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btndashboard.Name = "btndashboard"
        Me.btndashboard.Padding = New System.Windows.Forms.Padding(13, 0, 0, 0)
        Me.btndashboard.Size = New System.Drawing.Size(239, 42)
        Me.btndashboard.TabIndex = 125
        Me.btndashboard.Text = " Home"
        Me.btndashboard.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btndashboard.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btndashboard.UseVisualStyleBackColor = False
        '
        'pnllogo
        '
        Me.pnllogo.BackColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.pnllogo.Controls.Add(Me.PictureBox1)
        Me.pnllogo.Controls.Add(Me.ShapeContainer1)
        Me.pnllogo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnllogo.Location = New System.Drawing.Point(0, 0)
        Me.pnllogo.Margin = New System.Windows.Forms.Padding(0)
        Me.pnllogo.Name = "pnllogo"
        Me.pnllogo.Size = New System.Drawing.Size(248, 37)
        Me.pnllogo.TabIndex = 132
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(4, -4)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(32, 34)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 133
        Me.PictureBox1.TabStop = False
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.OvalShape3, Me.OvalShape2, Me.OvalShape1})
        Me.ShapeContainer1.Size = New System.Drawing.Size(248, 37)
        Me.ShapeContainer1.TabIndex = 134
        Me.ShapeContainer1.TabStop = False
        '
        'OvalShape3
        '
        Me.OvalShape3.FillColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(5, Byte), Integer))
        Me.OvalShape3.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.OvalShape3.Location = New System.Drawing.Point(78, 5)
        Me.OvalShape3.Name = "OvalShape3"
        Me.OvalShape3.Size = New System.Drawing.Size(18, 18)
        '
        'OvalShape2
        '
        Me.OvalShape2.FillColor = System.Drawing.Color.Orange
        Me.OvalShape2.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.OvalShape2.Location = New System.Drawing.Point(58, 5)
        Me.OvalShape2.Name = "OvalShape2"
        Me.OvalShape2.Size = New System.Drawing.Size(18, 18)
        '
        'OvalShape1
        '
        Me.OvalShape1.FillColor = System.Drawing.Color.FromArgb(CType(CType(202, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.OvalShape1.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.OvalShape1.Location = New System.Drawing.Point(38, 5)
        Me.OvalShape1.Name = "OvalShape1"
        Me.OvalShape1.Size = New System.Drawing.Size(18, 18)
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 37)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(248, 75)
        Me.Panel1.TabIndex = 134
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 14.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(91, 15)
        Me.Label1.Margin = New System.Windows.Forms.Padding(0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(97, 34)
        Me.Label1.TabIndex = 137
        Me.Label1.Text = "App"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(5, 11)
        Me.Label2.Margin = New System.Windows.Forms.Padding(0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(97, 34)
        Me.Label2.TabIndex = 136
        Me.Label2.Text = "Bank"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'pnlfooter
        '
        Me.pnlfooter.Controls.Add(Me.lblcompanyname)
        Me.pnlfooter.Controls.Add(Me.Label3)
        Me.pnlfooter.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlfooter.Location = New System.Drawing.Point(252, 812)
        Me.pnlfooter.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.pnlfooter.Name = "pnlfooter"
        Me.pnlfooter.Size = New System.Drawing.Size(1044, 44)
        Me.pnlfooter.TabIndex = 6
        '
        'lblcompanyname
        '
        Me.lblcompanyname.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblcompanyname.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblcompanyname.ForeColor = System.Drawing.Color.Gray
        Me.lblcompanyname.Location = New System.Drawing.Point(542, -4)
        Me.lblcompanyname.Margin = New System.Windows.Forms.Padding(13, 0, 0, 0)
        Me.lblcompanyname.Name = "lblcompanyname"
        Me.lblcompanyname.Size = New System.Drawing.Size(495, 44)
        Me.lblcompanyname.TabIndex = 149
        Me.lblcompanyname.Text = "<Company Name>"
        Me.lblcompanyname.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Gray
        Me.Label3.Location = New System.Drawing.Point(0, 0)
        Me.Label3.Margin = New System.Windows.Forms.Padding(13, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(556, 44)
        Me.Label3.TabIndex = 148
        Me.Label3.Text = "Designed and developed by Contoso Labs +1 555 0100"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlbody
        '
        Me.pnlbody.BackColor = System.Drawing.Color.White
        Me.pnlbody.Controls.Add(Me.usrctrlcreatesharesaccount)
        Me.pnlbody.Controls.Add(Me.usrctrlcreatesavingsaccount)
        Me.pnlbody.Controls.Add(Me.usrctrlcreateloanaccount)
        Me.pnlbody.Controls.Add(Me.usrctrlcreatesavingsproduct)
        Me.pnlbody.Controls.Add(Me.usrctrlpaybills)
        Me.pnlbody.Controls.Add(Me.usrctrlloanaccount)
        Me.pnlbody.Controls.Add(Me.usrctrlsharesaccount)
        Me.pnlbody.Controls.Add(Me.usrctrlsavingsaccount)
        Me.pnlbody.Controls.Add(Me.usrctrlcreateexpense)
        Me.pnlbody.Controls.Add(Me.usrctrlexpenses)
        Me.pnlbody.Controls.Add(Me.usrctrlcharges)
        Me.pnlbody.Controls.Add(Me.usrctrlsystemroles)
        Me.pnlbody.Controls.Add(Me.usrctrlsystemusers)
        Me.pnlbody.Controls.Add(Me.usrctrlserverresources)
        Me.pnlbody.Controls.Add(Me.usrctrladmin)
        Me.pnlbody.Controls.Add(Me.usrctrlbankproducts)
        Me.pnlbody.Controls.Add(Me.usrctrlclients)
        Me.pnlbody.Controls.Add(Me.usrctrlaccounts)
        Me.pnlbody.Controls.Add(Me.usrctrloffices)
        Me.pnlbody.Controls.Add(Me.usrctrlclientaccount)
        Me.pnlbody.Controls.Add(Me.usrctrlcreatesharesproduct)
        Me.pnlbody.Controls.Add(Me.usrctrlcreateloanproduct)
        Me.pnlbody.Controls.Add(Me.usrctrlreportcenter)
        Me.pnlbody.Controls.Add(Me.usrctrlreportviewer)
        Me.pnlbody.Controls.Add(Me.usrctrlcreatejournalentries)
        Me.pnlbody.Controls.Add(Me.usrctrldashboard)
        Me.pnlbody.Controls.Add(Me.usrctrlextensions)
        Me.pnlbody.Controls.Add(Me.usrctrlaccounting)
        Me.pnlbody.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlbody.Location = New System.Drawing.Point(252, 53)
        Me.pnlbody.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.pnlbody.Name = "pnlbody"
        Me.pnlbody.Size = New System.Drawing.Size(1044, 751)
        Me.pnlbody.TabIndex = 7
        '
        'usrctrlcreatesharesaccount
        '
        Me.usrctrlcreatesharesaccount.BackColor = System.Drawing.Color.White
        Me.usrctrlcreatesharesaccount.Dock = System.Windows.Forms.DockStyle.Fill
        Me.usrctrlcreatesharesaccount.Location = New System.Drawing.Point(0, 0)
        Me.usrctrlcreatesharesaccount.Margin = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.usrctrlcreatesharesaccount.Name = "usrctrlcreatesharesaccount"
        Me.usrctrlcreatesharesaccount.Size = New System.Drawing.Size(1044, 751)
        Me.usrctrlcreatesharesaccount.TabIndex = 29
        '
        'usrctrlcreatesavingsaccount
        '
        Me.usrctrlcreatesavingsaccount.BackColor = System.Drawing.Color.White
        Me.usrctrlcreatesavingsaccount.Dock = System.Windows.Forms.DockStyle.Fill
        Me.usrctrlcreatesavingsaccount.Location = New System.Drawing.Point(0, 0)
        Me.usrctrlcreatesavingsaccount.Margin = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.usrctrlcreatesavingsaccount.Name = "usrctrlcreatesavingsaccount"
        Me.usrctrlcreatesavingsaccount.Size = New System.Drawing.Size(1044, 751)
        Me.usrctrlcreatesavingsaccount.TabIndex = 28
        '
        'usrctrlcreateloanaccount
        '
        Me.usrctrlcreateloanaccount.Dock = System.Windows.Forms.DockStyle.Fill
        Me.usrctrlcreateloanaccount.Location = New System.Drawing.Point(0, 0)
        Me.usrctrlcreateloanaccount.Margin = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.usrctrlcreateloanaccount.Name = "usrctrlcreateloanaccount"
        Me.usrctrlcreateloanaccount.Size = New System.Drawing.Size(1044, 751)
        Me.usrctrlcreateloanaccount.TabIndex = 27
        '
        'usrctrlcreatesavingsproduct
        '
        Me.usrctrlcreatesavingsproduct.BackColor = System.Drawing.Color.White
        Me.usrctrlcreatesavingsproduct.Dock = System.Windows.Forms.DockStyle.Fill
        Me.usrctrlcreatesavingsproduct.Location = New System.Drawing.Point(0, 0)
        Me.usrctrlcreatesavingsproduct.Margin = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.usrctrlcreatesavingsproduct.Name = "usrctrlcreatesavingsproduct"
        Me.usrctrlcreatesavingsproduct.Size = New System.Drawing.Size(1044, 751)
        Me.usrctrlcreatesavingsproduct.TabIndex = 23
        '
        'usrctrlpaybills
        '
        Me.usrctrlpaybills.BackColor = System.Drawing.Color.White
        Me.usrctrlpaybills.Dock = System.Windows.Forms.DockStyle.Fill
        Me.usrctrlpaybills.Location = New System.Drawing.Point(0, 0)
        Me.usrctrlpaybills.Margin = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.usrctrlpaybills.Name = "usrctrlpaybills"
        Me.usrctrlpaybills.Size = New System.Drawing.Size(1044, 751)
        Me.usrctrlpaybills.TabIndex = 22
        '
        'usrctrlloanaccount
        '
        Me.usrctrlloanaccount.BackColor = System.Drawing.Color.White
        Me.usrctrlloanaccount.Dock = System.Windows.Forms.DockStyle.Fill
        Me.usrctrlloanaccount.Location = New System.Drawing.Point(0, 0)
        Me.usrctrlloanaccount.Margin = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.usrctrlloanaccount.Name = "usrctrlloanaccount"
        Me.usrctrlloanaccount.Size = New System.Drawing.Size(1044, 751)
        Me.usrctrlloanaccount.TabIndex = 21
        '
        'usrctrlsharesaccount
        '
        Me.usrctrlsharesaccount.BackColor = System.Drawing.Color.White
        Me.usrctrlsharesaccount.Dock = System.Windows.Forms.DockStyle.Fill
        Me.usrctrlsharesaccount.Location = New System.Drawing.Point(0, 0)
        Me.usrctrlsharesaccount.Margin = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.usrctrlsharesaccount.Name = "usrctrlsharesaccount"
        Me.usrctrlsharesaccount.Size = New System.Drawing.Size(1044, 751)
        Me.usrctrlsharesaccount.TabIndex = 20
        '
        'usrctrlsavingsaccount
        '
        Me.usrctrlsavingsaccount.BackColor = System.Drawing.Color.White
        Me.usrctrlsavingsaccount.Dock = System.Windows.Forms.DockStyle.Fill
        Me.usrctrlsavingsaccount.Location = New System.Drawing.Point(0, 0)
        Me.usrctrlsavingsaccount.Margin = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.usrctrlsavingsaccount.Name = "usrctrlsavingsaccount"
        Me.usrctrlsavingsaccount.Size = New System.Drawing.Size(1044, 751)
        Me.usrctrlsavingsaccount.TabIndex = 19
        '
        'usrctrlcreateexpense
        '
        Me.usrctrlcreateexpense.BackColor = System.Drawing.Color.White
        Me.usrctrlcreateexpense.Dock = System.Windows.Forms.DockStyle.Fill
        Me.usrctrlcreateexpense.Location = New System.Drawing.Point(0, 0)
        Me.usrctrlcreateexpense.Margin = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.usrctrlcreateexpense.Name = "usrctrlcreateexpense"
        Me.usrctrlcreateexpense.Size = New System.Drawing.Size(1044, 751)
        Me.usrctrlcreateexpense.TabIndex = 18
        '
        'usrctrlexpenses
        '
        Me.usrctrlexpenses.BackColor = System.Drawing.Color.White
        Me.usrctrlexpenses.Dock = System.Windows.Forms.DockStyle.Fill
        Me.usrctrlexpenses.Location = New System.Drawing.Point(0, 0)
        Me.usrctrlexpenses.Margin = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.usrctrlexpenses.Name = "usrctrlexpenses"
        Me.usrctrlexpenses.Size = New System.Drawing.Size(1044, 751)
        Me.usrctrlexpenses.TabIndex = 11
        '
        'usrctrlcharges
        '
        Me.usrctrlcharges.BackColor = System.Drawing.Color.White
        Me.usrctrlcharges.Dock = System.Windows.Forms.DockStyle.Fill
        Me.usrctrlcharges.Location = New System.Drawing.Point(0, 0)
        Me.usrctrlcharges.Margin = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.usrctrlcharges.Name = "usrctrlcharges"
        Me.usrctrlcharges.Size = New System.Drawing.Size(1044, 751)
        Me.usrctrlcharges.TabIndex = 10
        '
        'usrctrlsystemroles
        '
        Me.usrctrlsystemroles.BackColor = System.Drawing.Color.White
        Me.usrctrlsystemroles.Dock = System.Windows.Forms.DockStyle.Fill
        Me.usrctrlsystemroles.Location = New System.Drawing.Point(0, 0)
        Me.usrctrlsystemroles.Margin = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.usrctrlsystemroles.Name = "usrctrlsystemroles"
        Me.usrctrlsystemroles.Size = New System.Drawing.Size(1044, 751)
        Me.usrctrlsystemroles.TabIndex = 15
        '
        'usrctrlsystemusers
        '
        Me.usrctrlsystemusers.BackColor = System.Drawing.Color.White
        Me.usrctrlsystemusers.Dock = System.Windows.Forms.DockStyle.Fill
        Me.usrctrlsystemusers.Location = New System.Drawing.Point(0, 0)
        Me.usrctrlsystemusers.Margin = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.usrctrlsystemusers.Name = "usrctrlsystemusers"
        Me.usrctrlsystemusers.Size = New System.Drawing.Size(1044, 751)
        Me.usrctrlsystemusers.TabIndex = 14
        '
        'usrctrlserverresources
        '
        Me.usrctrlserverresources.BackColor = System.Drawing.Color.White
        Me.usrctrlserverresources.Dock = System.Windows.Forms.DockStyle.Fill
        Me.usrctrlserverresources.Location = New System.Drawing.Point(0, 0)
        Me.usrctrlserverresources.Margin = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.usrctrlserverresources.Name = "usrctrlserverresources"
        Me.usrctrlserverresources.Size = New System.Drawing.Size(1044, 751)
        Me.usrctrlserverresources.TabIndex = 17
        '
        'usrctrladmin
        '
        Me.usrctrladmin.BackColor = System.Drawing.Color.White
        Me.usrctrladmin.Dock = System.Windows.Forms.DockStyle.Fill
        Me.usrctrladmin.Location = New System.Drawing.Point(0, 0)
        Me.usrctrladmin.Margin = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.usrctrladmin.Name = "usrctrladmin"
        Me.usrctrladmin.Size = New System.Drawing.Size(1044, 751)
        Me.usrctrladmin.TabIndex = 16
        '
        'usrctrlbankproducts
        '
        Me.usrctrlbankproducts.BackColor = System.Drawing.Color.White
        Me.usrctrlbankproducts.Dock = System.Windows.Forms.DockStyle.Fill
        Me.usrctrlbankproducts.Location = New System.Drawing.Point(0, 0)
        Me.usrctrlbankproducts.Margin = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.usrctrlbankproducts.Name = "usrctrlbankproducts"
        Me.usrctrlbankproducts.Size = New System.Drawing.Size(1044, 751)
        Me.usrctrlbankproducts.TabIndex = 13
        '
        'usrctrlclients
        '
        Me.usrctrlclients.Dock = System.Windows.Forms.DockStyle.Fill
        Me.usrctrlclients.Location = New System.Drawing.Point(0, 0)
        Me.usrctrlclients.Margin = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.usrctrlclients.Name = "usrctrlclients"
        Me.usrctrlclients.Size = New System.Drawing.Size(1044, 751)
        Me.usrctrlclients.TabIndex = 6
        '
        'usrctrlaccounts
        '
        Me.usrctrlaccounts.BackColor = System.Drawing.Color.White
        Me.usrctrlaccounts.Dock = System.Windows.Forms.DockStyle.Fill
        Me.usrctrlaccounts.Location = New System.Drawing.Point(0, 0)
        Me.usrctrlaccounts.Margin = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.usrctrlaccounts.Name = "usrctrlaccounts"
        Me.usrctrlaccounts.Size = New System.Drawing.Size(1044, 751)
        Me.usrctrlaccounts.TabIndex = 8
        '
        'usrctrloffices
        '
        Me.usrctrloffices.BackColor = System.Drawing.Color.White
        Me.usrctrloffices.Dock = System.Windows.Forms.DockStyle.Fill
        Me.usrctrloffices.Location = New System.Drawing.Point(0, 0)
        Me.usrctrloffices.Margin = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.usrctrloffices.Name = "usrctrloffices"
        Me.usrctrloffices.Size = New System.Drawing.Size(1044, 751)
        Me.usrctrloffices.TabIndex = 7
        '
        'usrctrlclientaccount
        '
        Me.usrctrlclientaccount.BackColor = System.Drawing.Color.White
        Me.usrctrlclientaccount.Dock = System.Windows.Forms.DockStyle.Fill
        Me.usrctrlclientaccount.Location = New System.Drawing.Point(0, 0)
        Me.usrctrlclientaccount.Margin = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.usrctrlclientaccount.Name = "usrctrlclientaccount"
        Me.usrctrlclientaccount.Size = New System.Drawing.Size(1044, 751)
        Me.usrctrlclientaccount.TabIndex = 12
        '
        'usrctrlcreatesharesproduct
        '
        Me.usrctrlcreatesharesproduct.BackColor = System.Drawing.Color.White
        Me.usrctrlcreatesharesproduct.Dock = System.Windows.Forms.DockStyle.Fill
        Me.usrctrlcreatesharesproduct.Location = New System.Drawing.Point(0, 0)
        Me.usrctrlcreatesharesproduct.Margin = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.usrctrlcreatesharesproduct.Name = "usrctrlcreatesharesproduct"
        Me.usrctrlcreatesharesproduct.Size = New System.Drawing.Size(1044, 751)
        Me.usrctrlcreatesharesproduct.TabIndex = 25
        '
        'usrctrlcreateloanproduct
        '
        Me.usrctrlcreateloanproduct.BackColor = System.Drawing.Color.White
        Me.usrctrlcreateloanproduct.Dock = System.Windows.Forms.DockStyle.Fill
        Me.usrctrlcreateloanproduct.Location = New System.Drawing.Point(0, 0)
        Me.usrctrlcreateloanproduct.Margin = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.usrctrlcreateloanproduct.Name = "usrctrlcreateloanproduct"
        Me.usrctrlcreateloanproduct.Size = New System.Drawing.Size(1044, 751)
        Me.usrctrlcreateloanproduct.TabIndex = 24
        '
        'usrctrlreportcenter
        '
        Me.usrctrlreportcenter.BackColor = System.Drawing.Color.White
        Me.usrctrlreportcenter.Dock = System.Windows.Forms.DockStyle.Fill
        Me.usrctrlreportcenter.Location = New System.Drawing.Point(0, 0)
        Me.usrctrlreportcenter.Margin = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.usrctrlreportcenter.Name = "usrctrlreportcenter"
        Me.usrctrlreportcenter.Size = New System.Drawing.Size(1044, 751)
        Me.usrctrlreportcenter.TabIndex = 33
        '
        'usrctrlreportviewer
        '
        Me.usrctrlreportviewer.BackColor = System.Drawing.Color.White
        Me.usrctrlreportviewer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.usrctrlreportviewer.Location = New System.Drawing.Point(0, 0)
        Me.usrctrlreportviewer.Margin = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.usrctrlreportviewer.Name = "usrctrlreportviewer"
        Me.usrctrlreportviewer.Size = New System.Drawing.Size(1044, 751)
        Me.usrctrlreportviewer.TabIndex = 32
        '
        'usrctrlcreatejournalentries
        '
        Me.usrctrlcreatejournalentries.BackColor = System.Drawing.Color.White
        Me.usrctrlcreatejournalentries.Dock = System.Windows.Forms.DockStyle.Fill
        Me.usrctrlcreatejournalentries.Location = New System.Drawing.Point(0, 0)
        Me.usrctrlcreatejournalentries.Margin = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.usrctrlcreatejournalentries.Name = "usrctrlcreatejournalentries"
        Me.usrctrlcreatejournalentries.Size = New System.Drawing.Size(1044, 751)
        Me.usrctrlcreatejournalentries.TabIndex = 31
        '
        'usrctrldashboard
        '
        Me.usrctrldashboard.BackColor = System.Drawing.Color.White
        Me.usrctrldashboard.Dock = System.Windows.Forms.DockStyle.Fill
        Me.usrctrldashboard.Location = New System.Drawing.Point(0, 0)
        Me.usrctrldashboard.Margin = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.usrctrldashboard.Name = "usrctrldashboard"
        Me.usrctrldashboard.Size = New System.Drawing.Size(1044, 751)
        Me.usrctrldashboard.TabIndex = 35
        '
        'usrctrlextensions
        '
        Me.usrctrlextensions.BackColor = System.Drawing.Color.White
        Me.usrctrlextensions.Dock = System.Windows.Forms.DockStyle.Fill
        Me.usrctrlextensions.Location = New System.Drawing.Point(0, 0)
        Me.usrctrlextensions.Margin = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.usrctrlextensions.Name = "usrctrlextensions"
        Me.usrctrlextensions.Size = New System.Drawing.Size(1044, 751)
        Me.usrctrlextensions.TabIndex = 34
        '
        'usrctrlaccounting
        '
        Me.usrctrlaccounting.BackColor = System.Drawing.Color.White
        Me.usrctrlaccounting.Dock = System.Windows.Forms.DockStyle.Fill
        Me.usrctrlaccounting.Location = New System.Drawing.Point(0, 0)
        Me.usrctrlaccounting.Margin = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.usrctrlaccounting.Name = "usrctrlaccounting"
        Me.usrctrlaccounting.Size = New System.Drawing.Size(1044, 751)
        Me.usrctrlaccounting.TabIndex = 30
        '
        'imglstcontrolbox
        '
        Me.imglstcontrolbox.ImageStream = CType(resources.GetObject("imglstcontrolbox.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imglstcontrolbox.TransparentColor = System.Drawing.Color.Transparent
        Me.imglstcontrolbox.Images.SetKeyName(0, "close.png")
        Me.imglstcontrolbox.Images.SetKeyName(1, "minimize.png")
        Me.imglstcontrolbox.Images.SetKeyName(2, "shutdown.png")
        Me.imglstcontrolbox.Images.SetKeyName(3, "clients.png")
        Me.imglstcontrolbox.Images.SetKeyName(4, "shut_down.png")
        Me.imglstcontrolbox.Images.SetKeyName(5, "shut_down.ico")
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
        'frmmain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1302, 862)
        Me.Controls.Add(Me.pnlmainpanel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = "frmmain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "SelmeLix"
        Me.pnlmainpanel.ResumeLayout(False)
        Me.tblmain.ResumeLayout(False)
        Me.tbltitlebar.ResumeLayout(False)
        Me.pnlwelcome.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.pnlleftpaneup.ResumeLayout(False)
        Me.tblleftmenu.ResumeLayout(False)
        Me.pnlleftmenu.ResumeLayout(False)
        Me.pnllogo.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.pnlfooter.ResumeLayout(False)
        Me.pnlbody.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents UserControl11 As usrctrlclients
    Friend WithEvents pnlmainpanel As Panel
    Friend WithEvents tblmain As TableLayoutPanel
    Friend WithEvents tbltitlebar As TableLayoutPanel
    Friend WithEvents btnminimize As Button
    Friend WithEvents imglstcontrolbox As ImageList
    Friend WithEvents lblnavigation As Label
    Friend WithEvents btnrestore As Button
    Friend WithEvents pnlwelcome As Panel
    Friend WithEvents lblwelcome As Label
    Friend WithEvents pnlleftpaneup As Panel
    Friend WithEvents lblgzip As Label
    Friend WithEvents tblleftmenu As TableLayoutPanel
    Friend WithEvents pnlleftmenu As Panel
    Friend WithEvents lblmenuhighlighter As Label
    Friend WithEvents btnsettings As Button
    Friend WithEvents imglstleftmenu As ImageList
    Friend WithEvents btnreports As Button
    Friend WithEvents btnaccounting As Button
    Friend WithEvents btnexpenses As Button
    Friend WithEvents btnaccounts As Button
    Friend WithEvents btnclients As Button
    Friend WithEvents btndashboard As Button
    Friend WithEvents pnllogo As Panel
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents ShapeContainer1 As PowerPacks.ShapeContainer
    Friend WithEvents OvalShape3 As PowerPacks.OvalShape
    Friend WithEvents OvalShape2 As PowerPacks.OvalShape
    Friend WithEvents OvalShape1 As PowerPacks.OvalShape
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents pnlfooter As Panel
    Friend WithEvents Label3 As Label
    Friend WithEvents pnlbody As Panel
    Friend WithEvents usrctrlreportcenter As usrctrlreportcenter
    Friend WithEvents usrctrlreportviewer As usrctrlreportviewer
    Friend WithEvents usrctrlcreatejournalentries As CreateJournalEntryControl
    Friend WithEvents usrctrlaccounting As usrctrlaccounting
    Friend WithEvents usrctrlcreatesharesaccount As CreateSharesAccountControl
    Friend WithEvents usrctrlcreatesavingsaccount As CreateSavingsAccountControl
    Friend WithEvents usrctrlcreateloanaccount As CreateLoanAccountControl
    Friend WithEvents usrctrlcreatesavingsproduct As CreateSavingsProductControl
    Friend WithEvents usrctrlpaybills As PayBillsControl
    Friend WithEvents usrctrlloanaccount As LoanAccountControl
    Friend WithEvents usrctrlsharesaccount As SharesAccountControl
    Friend WithEvents usrctrlsavingsaccount As SavingsAccountControl
    Friend WithEvents usrctrlcreateexpense As CreateExpenseControl
    Friend WithEvents usrctrlexpenses As usrctrlexpenses
    Friend WithEvents usrctrlcharges As usrctrlcharges
    Friend WithEvents usrctrlsystemroles As usrctrlsystemroles
    Friend WithEvents usrctrlsystemusers As SystemUsersControl
    Friend WithEvents usrctrlserverresources As ServerResourcesControl
    Friend WithEvents usrctrladmin As usrctrladmin
    Friend WithEvents usrctrlbankproducts As BankProductsControl
    Friend WithEvents usrctrlclients As usrctrlclients
    Friend WithEvents usrctrlaccounts As usrctrlaccounts
    Friend WithEvents usrctrloffices As usrctrloffices
    Friend WithEvents usrctrlclientaccount As ClientAccountControl
    Friend WithEvents usrctrlcreatesharesproduct As SharesProductEditor
    Friend WithEvents usrctrlcreateloanproduct As usrctrlcreateloanproduct
    Friend WithEvents imglststatus As ImageList
    Friend WithEvents Panel2 As Panel
    Friend WithEvents btnclose As Button
    Friend WithEvents lblcompanyname As Label
    Friend WithEvents Button1 As Button
    Friend WithEvents btnextensions As Button
    Friend WithEvents usrctrlextensions As usrctrlextensions
    Friend WithEvents usrctrldashboard As usrctrldashboard
End Class
