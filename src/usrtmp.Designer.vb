<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class usrtmp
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(usrtmp))
        Me.mnueditrecord = New System.Windows.Forms.ToolStripMenuItem()
        Me.tblmain = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel4 = New System.Windows.Forms.Panel()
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
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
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
        Me.imglstcrud = New System.Windows.Forms.ImageList(Me.components)
        Me.btnsave = New System.Windows.Forms.Button()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.lbluititle = New System.Windows.Forms.Label()
        Me.mnudeleterecord = New System.Windows.Forms.ToolStripMenuItem()
        Me.ctxmnu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.imglstpaging = New System.Windows.Forms.ImageList(Me.components)
        Me.imglstlv = New System.Windows.Forms.ImageList(Me.components)
        Me.tblmain.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.ctxmnu.SuspendLayout()
        Me.SuspendLayout()
        '
        'mnueditrecord
        '
        Me.mnueditrecord.Name = "mnueditrecord"
        Me.mnueditrecord.Size = New System.Drawing.Size(173, 24)
        Me.mnueditrecord.Text = "Edit Record"
        '
        'tblmain
        '
        Me.tblmain.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.tblmain.ColumnCount = 1
        Me.tblmain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblmain.Controls.Add(Me.Panel4, 0, 0)
        Me.tblmain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblmain.Location = New System.Drawing.Point(0, 0)
        Me.tblmain.Margin = New System.Windows.Forms.Padding(4)
        Me.tblmain.Name = "tblmain"
        Me.tblmain.RowCount = 2
        Me.tblmain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblmain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 10.0!))
        Me.tblmain.Size = New System.Drawing.Size(878, 703)
        Me.tblmain.TabIndex = 141
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.Panel4.Controls.Add(Me.Label12)
        Me.Panel4.Controls.Add(Me.cboautopayinterest)
        Me.Panel4.Controls.Add(Me.txtdate)
        Me.Panel4.Controls.Add(Me.Label1)
        Me.Panel4.Controls.Add(Me.txtcurrency)
        Me.Panel4.Controls.Add(Me.Label10)
        Me.Panel4.Controls.Add(Me.txtinterestcalculationmethod)
        Me.Panel4.Controls.Add(Me.Label11)
        Me.Panel4.Controls.Add(Me.txtinterestpostingperiod)
        Me.Panel4.Controls.Add(Me.Label9)
        Me.Panel4.Controls.Add(Me.txtinterestcompoundingperiod)
        Me.Panel4.Controls.Add(Me.Label8)
        Me.Panel4.Controls.Add(Me.txtmininterestearmingbalance)
        Me.Panel4.Controls.Add(Me.Label5)
        Me.Panel4.Controls.Add(Me.txtannualinterestrate)
        Me.Panel4.Controls.Add(Me.Label2)
        Me.Panel4.Controls.Add(Me.LinkLabel1)
        Me.Panel4.Controls.Add(Me.txtdormancyperiod)
        Me.Panel4.Controls.Add(Me.txtmaxamountperwithdrawal)
        Me.Panel4.Controls.Add(Me.lblproductdescription)
        Me.Panel4.Controls.Add(Me.txtminoperatingbalance)
        Me.Panel4.Controls.Add(Me.cboproducts)
        Me.Panel4.Controls.Add(Me.LinkLabel4)
        Me.Panel4.Controls.Add(Me.CheckBox1)
        Me.Panel4.Controls.Add(Me.lstcharges)
        Me.Panel4.Controls.Add(Me.Label7)
        Me.Panel4.Controls.Add(Me.Label6)
        Me.Panel4.Controls.Add(Me.Label4)
        Me.Panel4.Controls.Add(Me.Label3)
        Me.Panel4.Controls.Add(Me.btncancel)
        Me.Panel4.Controls.Add(Me.btnsave)
        Me.Panel4.Controls.Add(Me.Panel5)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(4, 4)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(870, 685)
        Me.Panel4.TabIndex = 131
        '
        'Label12
        '
        Me.Label12.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label12.BackColor = System.Drawing.Color.White
        Me.Label12.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Gray
        Me.Label12.Location = New System.Drawing.Point(626, 481)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(205, 22)
        Me.Label12.TabIndex = 324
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
        Me.cboautopayinterest.Location = New System.Drawing.Point(626, 505)
        Me.cboautopayinterest.Margin = New System.Windows.Forms.Padding(4)
        Me.cboautopayinterest.MaxDropDownItems = 15
        Me.cboautopayinterest.Name = "cboautopayinterest"
        Me.cboautopayinterest.Size = New System.Drawing.Size(204, 29)
        Me.cboautopayinterest.TabIndex = 141
        '
        'txtdate
        '
        Me.txtdate.CalendarForeColor = System.Drawing.Color.Gray
        Me.txtdate.CalendarTitleForeColor = System.Drawing.Color.Gray
        Me.txtdate.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtdate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txtdate.Location = New System.Drawing.Point(41, 171)
        Me.txtdate.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtdate.Name = "txtdate"
        Me.txtdate.Size = New System.Drawing.Size(152, 27)
        Me.txtdate.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Gray
        Me.Label1.Location = New System.Drawing.Point(37, 135)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(127, 41)
        Me.Label1.TabIndex = 141
        Me.Label1.Text = "Date"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtcurrency
        '
        Me.txtcurrency.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtcurrency.Enabled = False
        Me.txtcurrency.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtcurrency.Location = New System.Drawing.Point(443, 507)
        Me.txtcurrency.Margin = New System.Windows.Forms.Padding(4)
        Me.txtcurrency.Name = "txtcurrency"
        Me.txtcurrency.ReadOnly = True
        Me.txtcurrency.Size = New System.Drawing.Size(173, 27)
        Me.txtcurrency.TabIndex = 10
        Me.txtcurrency.Text = "KES"
        '
        'Label10
        '
        Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label10.BackColor = System.Drawing.Color.White
        Me.Label10.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Gray
        Me.Label10.Location = New System.Drawing.Point(443, 481)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(121, 22)
        Me.Label10.TabIndex = 323
        Me.Label10.Text = "Currency"
        '
        'txtinterestcalculationmethod
        '
        Me.txtinterestcalculationmethod.Enabled = False
        Me.txtinterestcalculationmethod.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtinterestcalculationmethod.Location = New System.Drawing.Point(41, 500)
        Me.txtinterestcalculationmethod.Margin = New System.Windows.Forms.Padding(4)
        Me.txtinterestcalculationmethod.Name = "txtinterestcalculationmethod"
        Me.txtinterestcalculationmethod.ReadOnly = True
        Me.txtinterestcalculationmethod.Size = New System.Drawing.Size(387, 27)
        Me.txtinterestcalculationmethod.TabIndex = 9
        Me.txtinterestcalculationmethod.Text = "AVERAGE BALANCE"
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.White
        Me.Label11.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Gray
        Me.Label11.Location = New System.Drawing.Point(37, 476)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(256, 22)
        Me.Label11.TabIndex = 322
        Me.Label11.Text = "Interest Calculation Method"
        '
        'txtinterestpostingperiod
        '
        Me.txtinterestpostingperiod.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtinterestpostingperiod.Enabled = False
        Me.txtinterestpostingperiod.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtinterestpostingperiod.Location = New System.Drawing.Point(443, 446)
        Me.txtinterestpostingperiod.Margin = New System.Windows.Forms.Padding(4)
        Me.txtinterestpostingperiod.Name = "txtinterestpostingperiod"
        Me.txtinterestpostingperiod.ReadOnly = True
        Me.txtinterestpostingperiod.Size = New System.Drawing.Size(387, 27)
        Me.txtinterestpostingperiod.TabIndex = 8
        Me.txtinterestpostingperiod.Text = "QUARTERLY"
        '
        'Label9
        '
        Me.Label9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label9.BackColor = System.Drawing.Color.White
        Me.Label9.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Gray
        Me.Label9.Location = New System.Drawing.Point(443, 352)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(411, 22)
        Me.Label9.TabIndex = 143
        Me.Label9.Text = "Interest Compounding Period"
        '
        'txtinterestcompoundingperiod
        '
        Me.txtinterestcompoundingperiod.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtinterestcompoundingperiod.Enabled = False
        Me.txtinterestcompoundingperiod.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtinterestcompoundingperiod.Location = New System.Drawing.Point(443, 385)
        Me.txtinterestcompoundingperiod.Margin = New System.Windows.Forms.Padding(4)
        Me.txtinterestcompoundingperiod.Name = "txtinterestcompoundingperiod"
        Me.txtinterestcompoundingperiod.ReadOnly = True
        Me.txtinterestcompoundingperiod.Size = New System.Drawing.Size(387, 27)
        Me.txtinterestcompoundingperiod.TabIndex = 6
        Me.txtinterestcompoundingperiod.Text = "DAILY"
        '
        'Label8
        '
        Me.Label8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label8.BackColor = System.Drawing.Color.White
        Me.Label8.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Gray
        Me.Label8.Location = New System.Drawing.Point(443, 420)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(284, 22)
        Me.Label8.TabIndex = 144
        Me.Label8.Text = "Interest Posting Period"
        '
        'txtmininterestearmingbalance
        '
        Me.txtmininterestearmingbalance.Enabled = False
        Me.txtmininterestearmingbalance.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtmininterestearmingbalance.Location = New System.Drawing.Point(41, 438)
        Me.txtmininterestearmingbalance.Margin = New System.Windows.Forms.Padding(4)
        Me.txtmininterestearmingbalance.Name = "txtmininterestearmingbalance"
        Me.txtmininterestearmingbalance.ReadOnly = True
        Me.txtmininterestearmingbalance.Size = New System.Drawing.Size(387, 27)
        Me.txtmininterestearmingbalance.TabIndex = 7
        Me.txtmininterestearmingbalance.Text = "KES 0.00"
        Me.txtmininterestearmingbalance.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.White
        Me.Label5.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Gray
        Me.Label5.Location = New System.Drawing.Point(37, 415)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(392, 22)
        Me.Label5.TabIndex = 143
        Me.Label5.Text = "Minimum Interest Earning Balance"
        '
        'txtannualinterestrate
        '
        Me.txtannualinterestrate.Enabled = False
        Me.txtannualinterestrate.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtannualinterestrate.Location = New System.Drawing.Point(41, 375)
        Me.txtannualinterestrate.Margin = New System.Windows.Forms.Padding(4)
        Me.txtannualinterestrate.Name = "txtannualinterestrate"
        Me.txtannualinterestrate.ReadOnly = True
        Me.txtannualinterestrate.Size = New System.Drawing.Size(387, 27)
        Me.txtannualinterestrate.TabIndex = 5
        Me.txtannualinterestrate.Text = "9.00 %"
        Me.txtannualinterestrate.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Gray
        Me.Label2.Location = New System.Drawing.Point(37, 352)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(256, 22)
        Me.Label2.TabIndex = 141
        Me.Label2.Text = "Annual Interest Rate"
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel1.LinkColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.LinkLabel1.Location = New System.Drawing.Point(37, 320)
        Me.LinkLabel1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(64, 20)
        Me.LinkLabel1.TabIndex = 321
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Interest"
        '
        'txtdormancyperiod
        '
        Me.txtdormancyperiod.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtdormancyperiod.Enabled = False
        Me.txtdormancyperiod.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtdormancyperiod.Location = New System.Drawing.Point(447, 229)
        Me.txtdormancyperiod.Margin = New System.Windows.Forms.Padding(4)
        Me.txtdormancyperiod.Name = "txtdormancyperiod"
        Me.txtdormancyperiod.ReadOnly = True
        Me.txtdormancyperiod.Size = New System.Drawing.Size(387, 27)
        Me.txtdormancyperiod.TabIndex = 4
        Me.txtdormancyperiod.Text = "90 DAYS"
        Me.txtdormancyperiod.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtmaxamountperwithdrawal
        '
        Me.txtmaxamountperwithdrawal.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtmaxamountperwithdrawal.Enabled = False
        Me.txtmaxamountperwithdrawal.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtmaxamountperwithdrawal.Location = New System.Drawing.Point(447, 169)
        Me.txtmaxamountperwithdrawal.Margin = New System.Windows.Forms.Padding(4)
        Me.txtmaxamountperwithdrawal.Name = "txtmaxamountperwithdrawal"
        Me.txtmaxamountperwithdrawal.ReadOnly = True
        Me.txtmaxamountperwithdrawal.Size = New System.Drawing.Size(387, 27)
        Me.txtmaxamountperwithdrawal.TabIndex = 2
        Me.txtmaxamountperwithdrawal.Text = "KES 100,000.00"
        Me.txtmaxamountperwithdrawal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblproductdescription
        '
        Me.lblproductdescription.BackColor = System.Drawing.Color.White
        Me.lblproductdescription.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblproductdescription.ForeColor = System.Drawing.Color.DimGray
        Me.lblproductdescription.Location = New System.Drawing.Point(37, 282)
        Me.lblproductdescription.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblproductdescription.Name = "lblproductdescription"
        Me.lblproductdescription.Size = New System.Drawing.Size(983, 22)
        Me.lblproductdescription.TabIndex = 140
        Me.lblproductdescription.Text = "A savings account for people with regular income"
        '
        'txtminoperatingbalance
        '
        Me.txtminoperatingbalance.Enabled = False
        Me.txtminoperatingbalance.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtminoperatingbalance.Location = New System.Drawing.Point(41, 233)
        Me.txtminoperatingbalance.Margin = New System.Windows.Forms.Padding(4)
        Me.txtminoperatingbalance.Name = "txtminoperatingbalance"
        Me.txtminoperatingbalance.ReadOnly = True
        Me.txtminoperatingbalance.Size = New System.Drawing.Size(387, 27)
        Me.txtminoperatingbalance.TabIndex = 3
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
        Me.cboproducts.Location = New System.Drawing.Point(203, 170)
        Me.cboproducts.Margin = New System.Windows.Forms.Padding(4)
        Me.cboproducts.MaxDropDownItems = 15
        Me.cboproducts.Name = "cboproducts"
        Me.cboproducts.Size = New System.Drawing.Size(225, 29)
        Me.cboproducts.TabIndex = 1
        '
        'LinkLabel4
        '
        Me.LinkLabel4.AutoSize = True
        Me.LinkLabel4.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel4.LinkColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.LinkLabel4.Location = New System.Drawing.Point(37, 546)
        Me.LinkLabel4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LinkLabel4.Name = "LinkLabel4"
        Me.LinkLabel4.Size = New System.Drawing.Size(65, 20)
        Me.LinkLabel4.TabIndex = 320
        Me.LinkLabel4.TabStop = True
        Me.LinkLabel4.Text = "Charges"
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.BackColor = System.Drawing.Color.White
        Me.CheckBox1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox1.ForeColor = System.Drawing.Color.Gray
        Me.CheckBox1.Location = New System.Drawing.Point(1231, 70)
        Me.CheckBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(307, 27)
        Me.CheckBox1.TabIndex = 320
        Me.CheckBox1.Text = "Waive interest on early repayment"
        Me.CheckBox1.UseVisualStyleBackColor = False
        Me.CheckBox1.Visible = False
        '
        'lstcharges
        '
        Me.lstcharges.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lstcharges.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.Charge_Type, Me.Charge_Name, Me.Time_Of_Charge, Me.Amount_or_Rate})
        Me.lstcharges.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstcharges.ForeColor = System.Drawing.Color.Black
        Me.lstcharges.FullRowSelect = True
        Me.lstcharges.GridLines = True
        Me.lstcharges.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lstcharges.HideSelection = False
        Me.lstcharges.Location = New System.Drawing.Point(41, 570)
        Me.lstcharges.Margin = New System.Windows.Forms.Padding(5)
        Me.lstcharges.MultiSelect = False
        Me.lstcharges.Name = "lstcharges"
        Me.lstcharges.Size = New System.Drawing.Size(792, 37)
        Me.lstcharges.TabIndex = 11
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
        Me.Label7.Location = New System.Drawing.Point(447, 203)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(195, 22)
        Me.Label7.TabIndex = 136
        Me.Label7.Text = "Dormancy Period"
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.BackColor = System.Drawing.Color.White
        Me.Label6.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Gray
        Me.Label6.Location = New System.Drawing.Point(447, 135)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(411, 22)
        Me.Label6.TabIndex = 135
        Me.Label6.Text = "Maximum Amount per Withdrawal"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.White
        Me.Label4.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Gray
        Me.Label4.Location = New System.Drawing.Point(37, 209)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(392, 22)
        Me.Label4.TabIndex = 135
        Me.Label4.Text = "Minimum Operating Balance"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.White
        Me.Label3.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Gray
        Me.Label3.Location = New System.Drawing.Point(199, 132)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(127, 41)
        Me.Label3.TabIndex = 134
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
        Me.btncancel.ImageList = Me.imglstcrud
        Me.btncancel.Location = New System.Drawing.Point(718, 714)
        Me.btncancel.Margin = New System.Windows.Forms.Padding(13, 4, 4, 4)
        Me.btncancel.Name = "btncancel"
        Me.btncancel.Size = New System.Drawing.Size(117, 41)
        Me.btncancel.TabIndex = 13
        Me.btncancel.Text = "&CANCEL"
        Me.btncancel.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btncancel.UseVisualStyleBackColor = False
        '
        'imglstcrud
        '
        Me.imglstcrud.ImageStream = CType(resources.GetObject("imglstcrud.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imglstcrud.TransparentColor = System.Drawing.Color.Transparent
        Me.imglstcrud.Images.SetKeyName(0, "edit.png")
        Me.imglstcrud.Images.SetKeyName(1, "plus.png")
        Me.imglstcrud.Images.SetKeyName(2, "delete.png")
        Me.imglstcrud.Images.SetKeyName(3, "search-magnifier-symbol-of-interface.png")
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
        Me.btnsave.ImageList = Me.imglstcrud
        Me.btnsave.Location = New System.Drawing.Point(591, 714)
        Me.btnsave.Margin = New System.Windows.Forms.Padding(13, 4, 4, 4)
        Me.btnsave.Name = "btnsave"
        Me.btnsave.Size = New System.Drawing.Size(117, 41)
        Me.btnsave.TabIndex = 12
        Me.btnsave.Text = "&SAVE"
        Me.btnsave.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnsave.UseVisualStyleBackColor = False
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.White
        Me.Panel5.Controls.Add(Me.lbluititle)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel5.Location = New System.Drawing.Point(0, 0)
        Me.Panel5.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(870, 108)
        Me.Panel5.TabIndex = 1
        '
        'lbluititle
        '
        Me.lbluititle.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbluititle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.lbluititle.Location = New System.Drawing.Point(19, 38)
        Me.lbluititle.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbluititle.Name = "lbluititle"
        Me.lbluititle.Size = New System.Drawing.Size(639, 28)
        Me.lbluititle.TabIndex = 0
        Me.lbluititle.Text = "Create Savings Account"
        '
        'mnudeleterecord
        '
        Me.mnudeleterecord.Name = "mnudeleterecord"
        Me.mnudeleterecord.Size = New System.Drawing.Size(173, 24)
        Me.mnudeleterecord.Text = "Delete Record"
        '
        'ctxmnu
        '
        Me.ctxmnu.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ctxmnu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnueditrecord, Me.mnudeleterecord})
        Me.ctxmnu.Name = "ContextMenuStrip1"
        Me.ctxmnu.Size = New System.Drawing.Size(174, 52)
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
        'imglstpaging
        '
        Me.imglstpaging.ImageStream = CType(resources.GetObject("imglstpaging.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imglstpaging.TransparentColor = System.Drawing.Color.Transparent
        Me.imglstpaging.Images.SetKeyName(0, "130884.png")
        Me.imglstpaging.Images.SetKeyName(1, "130903.png")
        Me.imglstpaging.Images.SetKeyName(2, "130882.png")
        Me.imglstpaging.Images.SetKeyName(3, "fast backward.png")
        '
        'imglstlv
        '
        Me.imglstlv.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.imglstlv.ImageSize = New System.Drawing.Size(24, 24)
        Me.imglstlv.TransparentColor = System.Drawing.Color.Transparent
        '
        'usrtmp
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.tblmain)
        Me.Name = "usrtmp"
        Me.Size = New System.Drawing.Size(878, 703)
        Me.tblmain.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.ctxmnu.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents mnueditrecord As ToolStripMenuItem
    Friend WithEvents tblmain As TableLayoutPanel
    Friend WithEvents Panel4 As Panel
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
    Friend WithEvents CheckBox1 As CheckBox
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
    Friend WithEvents imglstcrud As ImageList
    Friend WithEvents btnsave As Button
    Friend WithEvents Panel5 As Panel
    Friend WithEvents lbluititle As Label
    Friend WithEvents mnudeleterecord As ToolStripMenuItem
    Friend WithEvents ctxmnu As ContextMenuStrip
    Friend WithEvents ImageList1 As ImageList
    Friend WithEvents imglstpaging As ImageList
    Friend WithEvents imglstlv As ImageList
End Class
