<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CreateSharesAccountControl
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CreateSharesAccountControl))
        Me.lbluititle = New System.Windows.Forms.Label()
        Me.tblmain = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.txtaccountnickname = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtdate = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtcurrency = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtcurrentprice = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtdormancyperiod = New System.Windows.Forms.TextBox()
        Me.txtminsharesperclient = New System.Windows.Forms.TextBox()
        Me.lblproductdescription = New System.Windows.Forms.Label()
        Me.txtmaxsharesperclient = New System.Windows.Forms.TextBox()
        Me.cboproducts = New System.Windows.Forms.ComboBox()
        Me.LinkLabel4 = New System.Windows.Forms.LinkLabel()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.lstcharges = New System.Windows.Forms.ListView()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.btncancel = New System.Windows.Forms.Button()
        Me.imglstcrud = New System.Windows.Forms.ImageList(Me.components)
        Me.btnsave = New System.Windows.Forms.Button()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.mnudeleterecord = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnueditrecord = New System.Windows.Forms.ToolStripMenuItem()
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
        'lbluititle
        '
        Me.lbluititle.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbluititle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.lbluititle.Location = New System.Drawing.Point(4, 16)
        Me.lbluititle.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbluititle.Name = "lbluititle"
        Me.lbluititle.Size = New System.Drawing.Size(639, 28)
        Me.lbluititle.TabIndex = 0
        Me.lbluititle.Text = "Create Shares Account"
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
        Me.tblmain.Size = New System.Drawing.Size(1067, 738)
        Me.tblmain.TabIndex = 141
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.Panel4.Controls.Add(Me.txtaccountnickname)
        Me.Panel4.Controls.Add(Me.Label2)
        Me.Panel4.Controls.Add(Me.txtdate)
        Me.Panel4.Controls.Add(Me.Label1)
        Me.Panel4.Controls.Add(Me.txtcurrency)
        Me.Panel4.Controls.Add(Me.Label13)
        Me.Panel4.Controls.Add(Me.txtcurrentprice)
        Me.Panel4.Controls.Add(Me.Label12)
        Me.Panel4.Controls.Add(Me.txtdormancyperiod)
        Me.Panel4.Controls.Add(Me.txtminsharesperclient)
        Me.Panel4.Controls.Add(Me.lblproductdescription)
        Me.Panel4.Controls.Add(Me.txtmaxsharesperclient)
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
        Me.Panel4.Size = New System.Drawing.Size(1059, 720)
        Me.Panel4.TabIndex = 131
        '
        'txtaccountnickname
        '
        Me.txtaccountnickname.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtaccountnickname.Font = New System.Drawing.Font("Century Gothic", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtaccountnickname.Location = New System.Drawing.Point(636, 228)
        Me.txtaccountnickname.Name = "txtaccountnickname"
        Me.txtaccountnickname.Size = New System.Drawing.Size(387, 28)
        Me.txtaccountnickname.TabIndex = 7
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.Label2.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Gray
        Me.Label2.Location = New System.Drawing.Point(632, 203)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(195, 22)
        Me.Label2.TabIndex = 142
        Me.Label2.Text = "Account Nickname (Optional)"
        '
        'txtdate
        '
        Me.txtdate.CalendarForeColor = System.Drawing.Color.Gray
        Me.txtdate.CalendarTitleForeColor = System.Drawing.Color.Gray
        Me.txtdate.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtdate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txtdate.Location = New System.Drawing.Point(41, 113)
        Me.txtdate.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtdate.Name = "txtdate"
        Me.txtdate.Size = New System.Drawing.Size(217, 27)
        Me.txtdate.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.Label1.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Gray
        Me.Label1.Location = New System.Drawing.Point(41, 69)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(165, 41)
        Me.Label1.TabIndex = 142
        Me.Label1.Text = "Date"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtcurrency
        '
        Me.txtcurrency.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtcurrency.Enabled = False
        Me.txtcurrency.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtcurrency.Location = New System.Drawing.Point(636, 112)
        Me.txtcurrency.Margin = New System.Windows.Forms.Padding(4)
        Me.txtcurrency.Name = "txtcurrency"
        Me.txtcurrency.ReadOnly = True
        Me.txtcurrency.Size = New System.Drawing.Size(387, 27)
        Me.txtcurrency.TabIndex = 2
        Me.txtcurrency.Text = "KES"
        '
        'Label13
        '
        Me.Label13.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label13.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.Label13.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Gray
        Me.Label13.Location = New System.Drawing.Point(632, 76)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(195, 22)
        Me.Label13.TabIndex = 326
        Me.Label13.Text = "Currency"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtcurrentprice
        '
        Me.txtcurrentprice.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtcurrentprice.Enabled = False
        Me.txtcurrentprice.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtcurrentprice.Location = New System.Drawing.Point(833, 172)
        Me.txtcurrentprice.Margin = New System.Windows.Forms.Padding(4)
        Me.txtcurrentprice.Name = "txtcurrentprice"
        Me.txtcurrentprice.ReadOnly = True
        Me.txtcurrentprice.Size = New System.Drawing.Size(189, 27)
        Me.txtcurrentprice.TabIndex = 6
        Me.txtcurrentprice.Text = "KES 1.00 PER SHARE"
        Me.txtcurrentprice.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label12
        '
        Me.Label12.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label12.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.Label12.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Gray
        Me.Label12.Location = New System.Drawing.Point(829, 146)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(195, 22)
        Me.Label12.TabIndex = 142
        Me.Label12.Text = "Current Price"
        '
        'txtdormancyperiod
        '
        Me.txtdormancyperiod.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtdormancyperiod.Enabled = False
        Me.txtdormancyperiod.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtdormancyperiod.Location = New System.Drawing.Point(636, 172)
        Me.txtdormancyperiod.Margin = New System.Windows.Forms.Padding(4)
        Me.txtdormancyperiod.Name = "txtdormancyperiod"
        Me.txtdormancyperiod.ReadOnly = True
        Me.txtdormancyperiod.Size = New System.Drawing.Size(159, 27)
        Me.txtdormancyperiod.TabIndex = 5
        Me.txtdormancyperiod.Text = "90 DAYS"
        Me.txtdormancyperiod.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtminsharesperclient
        '
        Me.txtminsharesperclient.Enabled = False
        Me.txtminsharesperclient.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtminsharesperclient.Location = New System.Drawing.Point(41, 176)
        Me.txtminsharesperclient.Margin = New System.Windows.Forms.Padding(4)
        Me.txtminsharesperclient.Name = "txtminsharesperclient"
        Me.txtminsharesperclient.ReadOnly = True
        Me.txtminsharesperclient.Size = New System.Drawing.Size(217, 27)
        Me.txtminsharesperclient.TabIndex = 3
        Me.txtminsharesperclient.Text = "1"
        Me.txtminsharesperclient.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblproductdescription
        '
        Me.lblproductdescription.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.lblproductdescription.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblproductdescription.ForeColor = System.Drawing.Color.DimGray
        Me.lblproductdescription.Location = New System.Drawing.Point(37, 225)
        Me.lblproductdescription.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblproductdescription.Name = "lblproductdescription"
        Me.lblproductdescription.Size = New System.Drawing.Size(392, 46)
        Me.lblproductdescription.TabIndex = 140
        Me.lblproductdescription.Text = "A shares account for clients that want to invest"
        '
        'txtmaxsharesperclient
        '
        Me.txtmaxsharesperclient.Enabled = False
        Me.txtmaxsharesperclient.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtmaxsharesperclient.Location = New System.Drawing.Point(268, 176)
        Me.txtmaxsharesperclient.Margin = New System.Windows.Forms.Padding(4)
        Me.txtmaxsharesperclient.Name = "txtmaxsharesperclient"
        Me.txtmaxsharesperclient.ReadOnly = True
        Me.txtmaxsharesperclient.Size = New System.Drawing.Size(232, 27)
        Me.txtmaxsharesperclient.TabIndex = 4
        Me.txtmaxsharesperclient.Text = "200"
        Me.txtmaxsharesperclient.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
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
        Me.cboproducts.Location = New System.Drawing.Point(268, 112)
        Me.cboproducts.Margin = New System.Windows.Forms.Padding(4)
        Me.cboproducts.MaxDropDownItems = 15
        Me.cboproducts.Name = "cboproducts"
        Me.cboproducts.Size = New System.Drawing.Size(232, 29)
        Me.cboproducts.TabIndex = 1
        '
        'LinkLabel4
        '
        Me.LinkLabel4.AutoSize = True
        Me.LinkLabel4.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel4.LinkColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.LinkLabel4.Location = New System.Drawing.Point(37, 282)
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
        Me.lstcharges.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lstcharges.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstcharges.ForeColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.lstcharges.FullRowSelect = True
        Me.lstcharges.GridLines = True
        Me.lstcharges.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lstcharges.HideSelection = False
        Me.lstcharges.Location = New System.Drawing.Point(41, 315)
        Me.lstcharges.Margin = New System.Windows.Forms.Padding(5)
        Me.lstcharges.MultiSelect = False
        Me.lstcharges.Name = "lstcharges"
        Me.lstcharges.Size = New System.Drawing.Size(981, 160)
        Me.lstcharges.TabIndex = 7
        Me.lstcharges.UseCompatibleStateImageBehavior = False
        Me.lstcharges.View = System.Windows.Forms.View.Details
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.Label7.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Gray
        Me.Label7.Location = New System.Drawing.Point(636, 146)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(195, 22)
        Me.Label7.TabIndex = 136
        Me.Label7.Text = "Dormancy Period"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.Label6.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Gray
        Me.Label6.Location = New System.Drawing.Point(37, 150)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(169, 22)
        Me.Label6.TabIndex = 135
        Me.Label6.Text = "Min Shares"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.Label4.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Gray
        Me.Label4.Location = New System.Drawing.Point(268, 150)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(233, 22)
        Me.Label4.TabIndex = 135
        Me.Label4.Text = "Max Shares"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.Label3.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Gray
        Me.Label3.Location = New System.Drawing.Point(264, 69)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(219, 41)
        Me.Label3.TabIndex = 134
        Me.Label3.Text = "Product"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btncancel
        '
        Me.btncancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btncancel.BackColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.btncancel.FlatAppearance.BorderSize = 0
        Me.btncancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btncancel.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btncancel.ForeColor = System.Drawing.Color.White
        Me.btncancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btncancel.ImageKey = "(none)"
        Me.btncancel.ImageList = Me.imglstcrud
        Me.btncancel.Location = New System.Drawing.Point(906, 484)
        Me.btncancel.Margin = New System.Windows.Forms.Padding(13, 4, 4, 4)
        Me.btncancel.Name = "btncancel"
        Me.btncancel.Size = New System.Drawing.Size(117, 41)
        Me.btncancel.TabIndex = 9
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
        Me.btnsave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnsave.BackColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.btnsave.FlatAppearance.BorderSize = 0
        Me.btnsave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnsave.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnsave.ForeColor = System.Drawing.Color.White
        Me.btnsave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnsave.ImageKey = "(none)"
        Me.btnsave.ImageList = Me.imglstcrud
        Me.btnsave.Location = New System.Drawing.Point(779, 484)
        Me.btnsave.Margin = New System.Windows.Forms.Padding(13, 4, 4, 4)
        Me.btnsave.Name = "btnsave"
        Me.btnsave.Size = New System.Drawing.Size(117, 41)
        Me.btnsave.TabIndex = 8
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
        Me.Panel5.Size = New System.Drawing.Size(1059, 56)
        Me.Panel5.TabIndex = 1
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
        'CreateSharesAccountControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.tblmain)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "CreateSharesAccountControl"
        Me.Size = New System.Drawing.Size(1067, 738)
        Me.tblmain.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.ctxmnu.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lbluititle As Label
    Friend WithEvents tblmain As TableLayoutPanel
    Friend WithEvents Panel4 As Panel
    Friend WithEvents txtdormancyperiod As TextBox
    Friend WithEvents txtminsharesperclient As TextBox
    Friend WithEvents lblproductdescription As Label
    Friend WithEvents txtmaxsharesperclient As TextBox
    Friend WithEvents cboproducts As ComboBox
    Friend WithEvents LinkLabel4 As LinkLabel
    Friend WithEvents CheckBox1 As CheckBox
    Friend WithEvents lstcharges As ListView
    Friend WithEvents Label7 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents btncancel As Button
    Friend WithEvents imglstcrud As ImageList
    Friend WithEvents btnsave As Button
    Friend WithEvents Panel5 As Panel
    Friend WithEvents mnudeleterecord As ToolStripMenuItem
    Friend WithEvents mnueditrecord As ToolStripMenuItem
    Friend WithEvents ctxmnu As ContextMenuStrip
    Friend WithEvents ImageList1 As ImageList
    Friend WithEvents imglstpaging As ImageList
    Friend WithEvents imglstlv As ImageList
    Friend WithEvents txtcurrency As TextBox
    Friend WithEvents Label13 As Label
    Friend WithEvents txtcurrentprice As TextBox
    Friend WithEvents Label12 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents txtdate As DateTimePicker
    Friend WithEvents Label2 As Label
    Friend WithEvents txtaccountnickname As TextBox
End Class
