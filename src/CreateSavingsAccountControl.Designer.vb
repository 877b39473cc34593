<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CreateSavingsAccountControl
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CreateSavingsAccountControl))
        Me.ListViewImageList = New System.Windows.Forms.ImageList(Me.components)
        Me.CrudImageList = New System.Windows.Forms.ImageList(Me.components)
        Me.mnudeleterecord = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnueditrecord = New System.Windows.Forms.ToolStripMenuItem()
        Me.RecordContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.imglstpaging = New System.Windows.Forms.ImageList(Me.components)
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.tblmain = New System.Windows.Forms.TableLayoutPanel()
        Me.pnldetails = New System.Windows.Forms.Panel()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.cboautopayinterest = New System.Windows.Forms.ComboBox()
        Me.txtdate = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtcurrency = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtinterestcalculationmethod = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtinterestpostingperiod = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtinterestcompoundingperiod = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtmininterestearmingbalance = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtannualinterestrate = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.txtdormancyperiod = New System.Windows.Forms.TextBox()
        Me.txtmaxamountperwithdrawal = New System.Windows.Forms.TextBox()
        Me.lblproductdescription = New System.Windows.Forms.Label()
        Me.txtminoperatingbalance = New System.Windows.Forms.TextBox()
        Me.cboproducts = New System.Windows.Forms.ComboBox()
        Me.LinkLabel4 = New System.Windows.Forms.LinkLabel()
        Me.lstcharges = New System.Windows.Forms.ListView()
        Me.Charge_Type = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Charge_Name = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Time_Of_Charge = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Amount_or_Rate = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.btncancel = New System.Windows.Forms.Button()
        Me.btnsave = New System.Windows.Forms.Button()
        Me.pnlheader = New System.Windows.Forms.Panel()
        Me.lbluititle = New System.Windows.Forms.Label()
        Me.RecordContextMenu.SuspendLayout()
        Me.tblmain.SuspendLayout()
        Me.pnldetails.SuspendLayout()
        Me.pnlheader.SuspendLayout()
        Me.SuspendLayout()
        '
        'ListViewImageList
        '
        Me.ListViewImageList.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.ListViewImageList.ImageSize = New System.Drawing.Size(24, 24)
        Me.ListViewImageList.TransparentColor = System.Drawing.Color.Transparent
        '
        'CrudImageList
        '
        Me.CrudImageList.ImageStream = CType(resources.GetObject("imglstcrud.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.CrudImageList.TransparentColor = System.Drawing.Color.Transparent
        Me.CrudImageList.Images.SetKeyName(0, "edit.png")
        Me.CrudImageList.Images.SetKeyName(1, "plus.png")
        Me.CrudImageList.Images.SetKeyName(2, "delete.png")
        Me.CrudImageList.Images.SetKeyName(3, "search-magnifier-symbol-of-interface.png")
        '
        'mnudeleterecord
        '
        Me.mnudeleterecord.Name = "mnudeleterecord"
        Me.mnudeleterecord.Size = New System.Drawing.Size(173, 24)
        Me.mnudeleterecord.Text = "Delete Record"
        '
        'mnueditrecord
        '
        Me.mnueditrecord.Name = "mnueditrecord"
        Me.mnueditrecord.Size = New System.Drawing.Size(173, 24)
        Me.mnueditrecord.Text = "Edit Record"
        '
        'RecordContextMenu
        '
        Me.RecordContextMenu.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.RecordContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnueditrecord, Me.mnudeleterecord})
        Me.RecordContextMenu.Name = "ContextMenuStrip1"
        Me.RecordContextMenu.Size = New System.Drawing.Size(174, 52)
        '
        'imglstpaging
        '
        Me.imglstpaging.ImageStream = CType(resources.GetObject("imglstpaging.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imglstpaging.TransparentColor = System.Drawing.Color.Transparent
        Me.imglstpaging.Images.SetKeyName(0, "130884.png")
        Me.imglstpaging.Images.SetKeyName(1, "130903.png")
        Me.imglstpaging.Images.SetKeyName(2, "130882.png")
        Me.imglstpaging.Images.SetKeyName(3, "fast backward.png")
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "edit.png")
        Me.ImageList1.Images.SetKeyName(1, "plus.png")
        Me.ImageList1.Images.SetKeyName(2, "delete.png")
        Me.ImageList1.Images.SetKeyName(3, "save.png")
        Me.ImageList1.Images.SetKeyName(4, "close.png")
        Me.ImageList1.Images.SetKeyName(5, "blacksearch.png")
        '
        'tblmain
        '
        Me.tblmain.ColumnCount = 1
        Me.tblmain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblmain.Controls.Add(Me.pnldetails, 0, 1)
        Me.tblmain.Controls.Add(Me.pnlheader, 0, 0)
        Me.tblmain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblmain.Location = New System.Drawing.Point(0, 0)
        Me.tblmain.Name = "tblmain"
        Me.tblmain.RowCount = 2
        Me.tblmain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.tblmain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblmain.Size = New System.Drawing.Size(1067, 800)
        Me.tblmain.TabIndex = 1
        '
        'pnldetails
        '
        Me.pnldetails.BackColor = System.Drawing.Color.White
        Me.pnldetails.Controls.Add(Me.Label12)
        Me.pnldetails.Controls.Add(Me.cboautopayinterest)
        Me.pnldetails.Controls.Add(Me.txtdate)
        Me.pnldetails.Controls.Add(Me.Label1)
        Me.pnldetails.Controls.Add(Me.txtcurrency)
        Me.pnldetails.Controls.Add(Me.Label10)
        Me.pnldetails.Controls.Add(Me.txtinterestcalculationmethod)
        Me.pnldetails.Controls.Add(Me.Label11)
        Me.pnldetails.Controls.Add(Me.txtinterestpostingperiod)
        Me.pnldetails.Controls.Add(Me.Label9)
        Me.pnldetails.Controls.Add(Me.txtinterestcompoundingperiod)
        Me.pnldetails.Controls.Add(Me.Label8)
        Me.pnldetails.Controls.Add(Me.txtmininterestearmingbalance)
        Me.pnldetails.Controls.Add(Me.Label5)
        Me.pnldetails.Controls.Add(Me.txtannualinterestrate)
        Me.pnldetails.Controls.Add(Me.Label2)
        Me.pnldetails.Controls.Add(Me.LinkLabel1)
        Me.pnldetails.Controls.Add(Me.txtdormancyperiod)
        Me.pnldetails.Controls.Add(Me.txtmaxamountperwithdrawal)
        Me.pnldetails.Controls.Add(Me.lblproductdescription)
        Me.pnldetails.Controls.Add(Me.txtminoperatingbalance)
        Me.pnldetails.Controls.Add(Me.cboproducts)
        Me.pnldetails.Controls.Add(Me.LinkLabel4)
        Me.pnldetails.Controls.Add(Me.lstcharges)
        Me.pnldetails.Controls.Add(Me.Label7)
        Me.pnldetails.Controls.Add(Me.Label6)
        Me.pnldetails.Controls.Add(Me.Label4)
        Me.pnldetails.Controls.Add(Me.Label3)
        Me.pnldetails.Controls.Add(Me.btncancel)
        Me.pnldetails.Controls.Add(Me.btnsave)
        Me.pnldetails.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnldetails.Location = New System.Drawing.Point(3, 63)
        Me.pnldetails.Name = "pnldetails"
        Me.pnldetails.Size = New System.Drawing.Size(1061, 734)
        Me.pnldetails.TabIndex = 0
        '
        'Label12
        '
        Me.Label12.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label12.BackColor = System.Drawing.Color.White
        Me.Label12.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Gray
        Me.Label12.Location = New System.Drawing.Point(788, 356)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(205, 22)
        Me.Label12.TabIndex = 354
        Me.Label12.Text = "Interest Plan"
        '
        'cboautopayinterest
        '
        Me.cboautopayinterest.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboautopayinterest.DropDownHeight = 150
        Me.cboautopayinterest.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboautopayinterest.DropDownWidth = 250
        Me.cboautopayinterest.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboautopayinterest.FormattingEnabled = True
        Me.cboautopayinterest.IntegralHeight = False
        Me.cboautopayinterest.Items.AddRange(New Object() {"NOT SELECTED", "PAYOUT PLAN", "RE-INVESTMENT PLAN"})
        Me.cboautopayinterest.Location = New System.Drawing.Point(788, 380)
        Me.cboautopayinterest.Margin = New System.Windows.Forms.Padding(4)
        Me.cboautopayinterest.MaxDropDownItems = 15
        Me.cboautopayinterest.Name = "cboautopayinterest"
        Me.cboautopayinterest.Size = New System.Drawing.Size(204, 29)
        Me.cboautopayinterest.TabIndex = 346
        '
        'txtdate
        '
        Me.txtdate.CalendarForeColor = System.Drawing.Color.Gray
        Me.txtdate.CalendarTitleForeColor = System.Drawing.Color.Gray
        Me.txtdate.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtdate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txtdate.Location = New System.Drawing.Point(8, 46)
        Me.txtdate.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtdate.Name = "txtdate"
        Me.txtdate.Size = New System.Drawing.Size(152, 27)
        Me.txtdate.TabIndex = 325
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Gray
        Me.Label1.Location = New System.Drawing.Point(8, 10)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(152, 41)
        Me.Label1.TabIndex = 344
        Me.Label1.Text = "Date"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtcurrency
        '
        Me.txtcurrency.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtcurrency.Enabled = False
        Me.txtcurrency.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtcurrency.Location = New System.Drawing.Point(605, 382)
        Me.txtcurrency.Margin = New System.Windows.Forms.Padding(4)
        Me.txtcurrency.Name = "txtcurrency"
        Me.txtcurrency.ReadOnly = True
        Me.txtcurrency.Size = New System.Drawing.Size(173, 27)
        Me.txtcurrency.TabIndex = 335
        Me.txtcurrency.Text = "KES"
        '
        'Label10
        '
        Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label10.BackColor = System.Drawing.Color.White
        Me.Label10.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Gray
        Me.Label10.Location = New System.Drawing.Point(605, 356)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(121, 22)
        Me.Label10.TabIndex = 353
        Me.Label10.Text = "Currency"
        '
        'txtinterestcalculationmethod
        '
        Me.txtinterestcalculationmethod.Enabled = False
        Me.txtinterestcalculationmethod.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtinterestcalculationmethod.Location = New System.Drawing.Point(8, 375)
        Me.txtinterestcalculationmethod.Margin = New System.Windows.Forms.Padding(4)
        Me.txtinterestcalculationmethod.Name = "txtinterestcalculationmethod"
        Me.txtinterestcalculationmethod.ReadOnly = True
        Me.txtinterestcalculationmethod.Size = New System.Drawing.Size(387, 27)
        Me.txtinterestcalculationmethod.TabIndex = 334
        Me.txtinterestcalculationmethod.Text = "AVERAGE BALANCE"
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.White
        Me.Label11.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Gray
        Me.Label11.Location = New System.Drawing.Point(8, 351)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(252, 22)
        Me.Label11.TabIndex = 352
        Me.Label11.Text = "Interest Calculation Method"
        '
        'txtinterestpostingperiod
        '
        Me.txtinterestpostingperiod.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtinterestpostingperiod.Enabled = False
        Me.txtinterestpostingperiod.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtinterestpostingperiod.Location = New System.Drawing.Point(605, 321)
        Me.txtinterestpostingperiod.Margin = New System.Windows.Forms.Padding(4)
        Me.txtinterestpostingperiod.Name = "txtinterestpostingperiod"
        Me.txtinterestpostingperiod.ReadOnly = True
        Me.txtinterestpostingperiod.Size = New System.Drawing.Size(387, 27)
        Me.txtinterestpostingperiod.TabIndex = 333
        Me.txtinterestpostingperiod.Text = "QUARTERLY"
        '
        'Label9
        '
        Me.Label9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label9.BackColor = System.Drawing.Color.White
        Me.Label9.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Gray
        Me.Label9.Location = New System.Drawing.Point(605, 227)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(387, 22)
        Me.Label9.TabIndex = 348
        Me.Label9.Text = "Interest Compounding Period"
        '
        'txtinterestcompoundingperiod
        '
        Me.txtinterestcompoundingperiod.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtinterestcompoundingperiod.Enabled = False
        Me.txtinterestcompoundingperiod.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtinterestcompoundingperiod.Location = New System.Drawing.Point(605, 260)
        Me.txtinterestcompoundingperiod.Margin = New System.Windows.Forms.Padding(4)
        Me.txtinterestcompoundingperiod.Name = "txtinterestcompoundingperiod"
        Me.txtinterestcompoundingperiod.ReadOnly = True
        Me.txtinterestcompoundingperiod.Size = New System.Drawing.Size(387, 27)
        Me.txtinterestcompoundingperiod.TabIndex = 331
        Me.txtinterestcompoundingperiod.Text = "DAILY"
        '
        'Label8
        '
        Me.Label8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label8.BackColor = System.Drawing.Color.White
        Me.Label8.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Gray
        Me.Label8.Location = New System.Drawing.Point(605, 295)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(284, 22)
        Me.Label8.TabIndex = 349
        Me.Label8.Text = "Interest Posting Period"
        '
        'txtmininterestearmingbalance
        '
        Me.txtmininterestearmingbalance.Enabled = False
        Me.txtmininterestearmingbalance.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtmininterestearmingbalance.Location = New System.Drawing.Point(8, 313)
        Me.txtmininterestearmingbalance.Margin = New System.Windows.Forms.Padding(4)
        Me.txtmininterestearmingbalance.Name = "txtmininterestearmingbalance"
        Me.txtmininterestearmingbalance.ReadOnly = True
        Me.txtmininterestearmingbalance.Size = New System.Drawing.Size(387, 27)
        Me.txtmininterestearmingbalance.TabIndex = 332
        Me.txtmininterestearmingbalance.Text = "KES 0.00"
        Me.txtmininterestearmingbalance.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.White
        Me.Label5.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Gray
        Me.Label5.Location = New System.Drawing.Point(8, 290)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(388, 22)
        Me.Label5.TabIndex = 347
        Me.Label5.Text = "Minimum Interest Earning Balance"
        '
        'txtannualinterestrate
        '
        Me.txtannualinterestrate.Enabled = False
        Me.txtannualinterestrate.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtannualinterestrate.Location = New System.Drawing.Point(8, 250)
        Me.txtannualinterestrate.Margin = New System.Windows.Forms.Padding(4)
        Me.txtannualinterestrate.Name = "txtannualinterestrate"
        Me.txtannualinterestrate.ReadOnly = True
        Me.txtannualinterestrate.Size = New System.Drawing.Size(387, 27)
        Me.txtannualinterestrate.TabIndex = 330
        Me.txtannualinterestrate.Text = "9.00 %"
        Me.txtannualinterestrate.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Gray
        Me.Label2.Location = New System.Drawing.Point(8, 227)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(252, 22)
        Me.Label2.TabIndex = 345
        Me.Label2.Text = "Annual Interest Rate"
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel1.LinkColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.LinkLabel1.Location = New System.Drawing.Point(4, 195)
        Me.LinkLabel1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(64, 20)
        Me.LinkLabel1.TabIndex = 351
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Interest"
        '
        'txtdormancyperiod
        '
        Me.txtdormancyperiod.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtdormancyperiod.Enabled = False
        Me.txtdormancyperiod.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtdormancyperiod.Location = New System.Drawing.Point(609, 104)
        Me.txtdormancyperiod.Margin = New System.Windows.Forms.Padding(4)
        Me.txtdormancyperiod.Name = "txtdormancyperiod"
        Me.txtdormancyperiod.ReadOnly = True
        Me.txtdormancyperiod.Size = New System.Drawing.Size(387, 27)
        Me.txtdormancyperiod.TabIndex = 329
        Me.txtdormancyperiod.Text = "90 DAYS"
        Me.txtdormancyperiod.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtmaxamountperwithdrawal
        '
        Me.txtmaxamountperwithdrawal.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtmaxamountperwithdrawal.Enabled = False
        Me.txtmaxamountperwithdrawal.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtmaxamountperwithdrawal.Location = New System.Drawing.Point(609, 44)
        Me.txtmaxamountperwithdrawal.Margin = New System.Windows.Forms.Padding(4)
        Me.txtmaxamountperwithdrawal.Name = "txtmaxamountperwithdrawal"
        Me.txtmaxamountperwithdrawal.ReadOnly = True
        Me.txtmaxamountperwithdrawal.Size = New System.Drawing.Size(387, 27)
        Me.txtmaxamountperwithdrawal.TabIndex = 327
        Me.txtmaxamountperwithdrawal.Text = "KES 100,000.00"
        Me.txtmaxamountperwithdrawal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblproductdescription
        '
        Me.lblproductdescription.BackColor = System.Drawing.Color.White
        Me.lblproductdescription.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblproductdescription.ForeColor = System.Drawing.Color.DimGray
        Me.lblproductdescription.Location = New System.Drawing.Point(8, 157)
        Me.lblproductdescription.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblproductdescription.Name = "lblproductdescription"
        Me.lblproductdescription.Size = New System.Drawing.Size(984, 22)
        Me.lblproductdescription.TabIndex = 343
        Me.lblproductdescription.Text = "A savings account for people with regular income"
        '
        'txtminoperatingbalance
        '
        Me.txtminoperatingbalance.Enabled = False
        Me.txtminoperatingbalance.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtminoperatingbalance.Location = New System.Drawing.Point(8, 108)
        Me.txtminoperatingbalance.Margin = New System.Windows.Forms.Padding(4)
        Me.txtminoperatingbalance.Name = "txtminoperatingbalance"
        Me.txtminoperatingbalance.ReadOnly = True
        Me.txtminoperatingbalance.Size = New System.Drawing.Size(388, 27)
        Me.txtminoperatingbalance.TabIndex = 328
        Me.txtminoperatingbalance.Text = "KES 0.00"
        Me.txtminoperatingbalance.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cboproducts
        '
        Me.cboproducts.DropDownHeight = 150
        Me.cboproducts.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboproducts.DropDownWidth = 250
        Me.cboproducts.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboproducts.FormattingEnabled = True
        Me.cboproducts.IntegralHeight = False
        Me.cboproducts.Items.AddRange(New Object() {"--NOT SELECTED--", "DAILY", "BI-WEEKLY", "MONTHLY"})
        Me.cboproducts.Location = New System.Drawing.Point(170, 45)
        Me.cboproducts.Margin = New System.Windows.Forms.Padding(4)
        Me.cboproducts.MaxDropDownItems = 15
        Me.cboproducts.Name = "cboproducts"
        Me.cboproducts.Size = New System.Drawing.Size(225, 29)
        Me.cboproducts.TabIndex = 326
        '
        'LinkLabel4
        '
        Me.LinkLabel4.AutoSize = True
        Me.LinkLabel4.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel4.LinkColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.LinkLabel4.Location = New System.Drawing.Point(4, 421)
        Me.LinkLabel4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LinkLabel4.Name = "LinkLabel4"
        Me.LinkLabel4.Size = New System.Drawing.Size(65, 20)
        Me.LinkLabel4.TabIndex = 350
        Me.LinkLabel4.TabStop = True
        Me.LinkLabel4.Text = "Charges"
        '
        'lstcharges
        '
        Me.lstcharges.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lstcharges.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.Charge_Type, Me.Charge_Name, Me.Time_Of_Charge, Me.Amount_or_Rate})
        Me.lstcharges.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstcharges.ForeColor = System.Drawing.Color.Black
        Me.lstcharges.FullRowSelect = True
        Me.lstcharges.GridLines = True
        Me.lstcharges.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lstcharges.HideSelection = False
        Me.lstcharges.Location = New System.Drawing.Point(8, 445)
        Me.lstcharges.Margin = New System.Windows.Forms.Padding(5)
        Me.lstcharges.MultiSelect = False
        Me.lstcharges.Name = "lstcharges"
        Me.lstcharges.Size = New System.Drawing.Size(987, 134)
        Me.lstcharges.TabIndex = 336
        Me.lstcharges.UseCompatibleStateImageBehavior = False
        Me.lstcharges.View = System.Windows.Forms.View.Details
        '
        'Charge_Type
        '
        Me.Charge_Type.Text = "CHARGE TYPE"
        Me.Charge_Type.Width = 195
        '
        'Charge_Name
        '
        Me.Charge_Name.Text = "CHARGE NAME"
        Me.Charge_Name.Width = 230
        '
        'Time_Of_Charge
        '
        Me.Time_Of_Charge.Text = "TIME OF CHARGE"
        Me.Time_Of_Charge.Width = 174
        '
        'Amount_or_Rate
        '
        Me.Amount_or_Rate.Text = "AMOUNT/RATE"
        Me.Amount_or_Rate.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Amount_or_Rate.Width = 108
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.BackColor = System.Drawing.Color.White
        Me.Label7.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Gray
        Me.Label7.Location = New System.Drawing.Point(609, 78)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(195, 22)
        Me.Label7.TabIndex = 342
        Me.Label7.Text = "Dormancy Period"
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.BackColor = System.Drawing.Color.White
        Me.Label6.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Gray
        Me.Label6.Location = New System.Drawing.Point(609, 10)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(388, 22)
        Me.Label6.TabIndex = 341
        Me.Label6.Text = "Maximum Amount per Withdrawal"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.White
        Me.Label4.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Gray
        Me.Label4.Location = New System.Drawing.Point(8, 84)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(388, 22)
        Me.Label4.TabIndex = 340
        Me.Label4.Text = "Minimum Operating Balance"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.White
        Me.Label3.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Gray
        Me.Label3.Location = New System.Drawing.Point(170, 7)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(225, 41)
        Me.Label3.TabIndex = 339
        Me.Label3.Text = "Product"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btncancel
        '
        Me.btncancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btncancel.BackColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.btncancel.FlatAppearance.BorderSize = 0
        Me.btncancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btncancel.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btncancel.ForeColor = System.Drawing.Color.White
        Me.btncancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btncancel.ImageKey = "(none)"
        Me.btncancel.ImageList = Me.CrudImageList
        Me.btncancel.Location = New System.Drawing.Point(880, 589)
        Me.btncancel.Margin = New System.Windows.Forms.Padding(13, 4, 4, 4)
        Me.btncancel.Name = "btncancel"
        Me.btncancel.Size = New System.Drawing.Size(117, 41)
        Me.btncancel.TabIndex = 338
        Me.btncancel.Text = "&CANCEL"
        Me.btncancel.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btncancel.UseVisualStyleBackColor = False
        '
        'btnsave
        '
        Me.btnsave.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnsave.BackColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.btnsave.FlatAppearance.BorderSize = 0
        Me.btnsave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnsave.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnsave.ForeColor = System.Drawing.Color.White
        Me.btnsave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnsave.ImageKey = "(none)"
        Me.btnsave.ImageList = Me.CrudImageList
        Me.btnsave.Location = New System.Drawing.Point(753, 589)
        Me.btnsave.Margin = New System.Windows.Forms.Padding(13, 4, 4, 4)
        Me.btnsave.Name = "btnsave"
        Me.btnsave.Size = New System.Drawing.Size(117, 41)
        Me.btnsave.TabIndex = 337
        Me.btnsave.Text = "&SAVE"
        Me.btnsave.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnsave.UseVisualStyleBackColor = False
        '
        'pnlheader
        '
        Me.pnlheader.BackColor = System.Drawing.Color.White
        Me.pnlheader.Controls.Add(Me.lbluititle)
        Me.pnlheader.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlheader.Location = New System.Drawing.Point(3, 3)
        Me.pnlheader.Name = "pnlheader"
        Me.pnlheader.Size = New System.Drawing.Size(1061, 54)
        Me.pnlheader.TabIndex = 1
        '
        'lbluititle
        '
        Me.lbluititle.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbluititle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.lbluititle.Location = New System.Drawing.Point(4, 11)
        Me.lbluititle.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbluititle.Name = "lbluititle"
        Me.lbluititle.Size = New System.Drawing.Size(639, 28)
        Me.lbluititle.TabIndex = 1
        Me.lbluititle.Text = "Create Savings Account"
        '
        'CreateSavingsAccountControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.tblmain)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "CreateSavingsAccountControl"
        Me.Size = New System.Drawing.Size(1067, 800)
        Me.RecordContextMenu.ResumeLayout(False)
        Me.tblmain.ResumeLayout(False)
        Me.pnldetails.ResumeLayout(False)
        Me.pnldetails.PerformLayout()
        Me.pnlheader.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ListViewImageList As ImageList
    Friend WithEvents CrudImageList As ImageList
    Friend WithEvents mnudeleterecord As ToolStripMenuItem
    Friend WithEvents mnueditrecord As ToolStripMenuItem
    Friend WithEvents RecordContextMenu As ContextMenuStrip
    Friend WithEvents imglstpaging As ImageList
    Friend WithEvents ImageList1 As ImageList
    Friend WithEvents tblmain As TableLayoutPanel
    Friend WithEvents pnldetails As Panel
    Friend WithEvents Label12 As Label
    Friend WithEvents cboautopayinterest As ComboBox
    Friend WithEvents txtdate As DateTimePicker
    Friend WithEvents Label1 As Label
    Friend WithEvents txtcurrency As TextBox
    Friend WithEvents Label10 As Label
    Friend WithEvents txtinterestcalculationmethod As TextBox
    Friend WithEvents Label11 As Label
    Friend WithEvents txtinterestpostingperiod As TextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents txtinterestcompoundingperiod As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents txtmininterestearmingbalance As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents txtannualinterestrate As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents LinkLabel1 As LinkLabel
    Friend WithEvents txtdormancyperiod As TextBox
    Friend WithEvents txtmaxamountperwithdrawal As TextBox
    Friend WithEvents lblproductdescription As Label
    Friend WithEvents txtminoperatingbalance As TextBox
    Friend WithEvents cboproducts As ComboBox
    Friend WithEvents LinkLabel4 As LinkLabel
    Friend WithEvents lstcharges As ListView
    Friend WithEvents Charge_Type As ColumnHeader
    Friend WithEvents Charge_Name As ColumnHeader
    Friend WithEvents Time_Of_Charge As ColumnHeader
    Friend WithEvents Amount_or_Rate As ColumnHeader
    Friend WithEvents Label7 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents btncancel As Button
    Friend WithEvents btnsave As Button
    Friend WithEvents pnlheader As Panel
    Friend WithEvents lbluititle As Label
End Class
