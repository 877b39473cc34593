<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CreateLoanAccountControl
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CreateLoanAccountControl))
        Me.imglstcrud = New System.Windows.Forms.ImageList(Me.components)
        Me.ctxmnu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnueditrecord = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnudeleterecord = New System.Windows.Forms.ToolStripMenuItem()
        Me.imglstpaging = New System.Windows.Forms.ImageList(Me.components)
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.imglstlv = New System.Windows.Forms.ImageList(Me.components)
        Me.tblmain = New System.Windows.Forms.TableLayoutPanel()
        Me.pnlloandetails = New System.Windows.Forms.Panel()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.chkcanwaiveinterestonearlyrepayment = New System.Windows.Forms.CheckBox()
        Me.cboloanofficers = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lbltotalprincipal = New System.Windows.Forms.Label()
        Me.txtdate = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtrepaymentsplaceholder = New System.Windows.Forms.TextBox()
        Me.txtprincipalplaceholder = New System.Windows.Forms.TextBox()
        Me.txtinterestplaceholder = New System.Windows.Forms.TextBox()
        Me.txtgraceperiod = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtfirstpaymentdate = New System.Windows.Forms.DateTimePicker()
        Me.txtrepayments = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtcurrency = New System.Windows.Forms.TextBox()
        Me.txtinterestype = New System.Windows.Forms.TextBox()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.lstschedule = New System.Windows.Forms.ListView()
        Me.installment_no = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.installment_date = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.principal_amount = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.interest_amount = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.total_payments = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lblproductdescription = New System.Windows.Forms.Label()
        Me.txtrepaymentfrequency = New System.Windows.Forms.TextBox()
        Me.cboproducts = New System.Windows.Forms.ComboBox()
        Me.LinkLabel4 = New System.Windows.Forms.LinkLabel()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtannualinterestrate = New System.Windows.Forms.TextBox()
        Me.txtprincipal = New System.Windows.Forms.TextBox()
        Me.lstcharges = New System.Windows.Forms.ListView()
        Me.Charge_Type = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Charge_Name = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Amount_or_Rate = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Time_Of_Charge = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.btnsave = New System.Windows.Forms.Button()
        Me.ctxmnu.SuspendLayout()
        Me.tblmain.SuspendLayout()
        Me.pnlloandetails.SuspendLayout()
        Me.SuspendLayout()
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
        'ctxmnu
        '
        Me.ctxmnu.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ctxmnu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnueditrecord, Me.mnudeleterecord})
        Me.ctxmnu.Name = "ContextMenuStrip1"
        Me.ctxmnu.Size = New System.Drawing.Size(174, 52)
        '
        'mnueditrecord
        '
        Me.mnueditrecord.Name = "mnueditrecord"
        Me.mnueditrecord.Size = New System.Drawing.Size(173, 24)
        Me.mnueditrecord.Text = "Edit Record"
        '
        'mnudeleterecord
        '
        Me.mnudeleterecord.Name = "mnudeleterecord"
        Me.mnudeleterecord.Size = New System.Drawing.Size(173, 24)
        Me.mnudeleterecord.Text = "Delete Record"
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
        'imglstlv
        '
        Me.imglstlv.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.imglstlv.ImageSize = New System.Drawing.Size(24, 24)
        Me.imglstlv.TransparentColor = System.Drawing.Color.Transparent
        '
        'tblmain
        '
        Me.tblmain.ColumnCount = 1
        Me.tblmain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tblmain.Controls.Add(Me.pnlloandetails, 0, 1)
        Me.tblmain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblmain.Location = New System.Drawing.Point(0, 0)
        Me.tblmain.Name = "tblmain"
        Me.tblmain.RowCount = 2
        Me.tblmain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 7.610994!))
        Me.tblmain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 92.38901!))
        Me.tblmain.Size = New System.Drawing.Size(959, 700)
        Me.tblmain.TabIndex = 1
        '
        'pnlloandetails
        '
        Me.pnlloandetails.Controls.Add(Me.Button1)
        Me.pnlloandetails.Controls.Add(Me.chkcanwaiveinterestonearlyrepayment)
        Me.pnlloandetails.Controls.Add(Me.cboloanofficers)
        Me.pnlloandetails.Controls.Add(Me.Label2)
        Me.pnlloandetails.Controls.Add(Me.lbltotalprincipal)
        Me.pnlloandetails.Controls.Add(Me.txtdate)
        Me.pnlloandetails.Controls.Add(Me.Label1)
        Me.pnlloandetails.Controls.Add(Me.txtrepaymentsplaceholder)
        Me.pnlloandetails.Controls.Add(Me.txtprincipalplaceholder)
        Me.pnlloandetails.Controls.Add(Me.txtinterestplaceholder)
        Me.pnlloandetails.Controls.Add(Me.txtgraceperiod)
        Me.pnlloandetails.Controls.Add(Me.Label9)
        Me.pnlloandetails.Controls.Add(Me.txtfirstpaymentdate)
        Me.pnlloandetails.Controls.Add(Me.txtrepayments)
        Me.pnlloandetails.Controls.Add(Me.Label8)
        Me.pnlloandetails.Controls.Add(Me.txtcurrency)
        Me.pnlloandetails.Controls.Add(Me.txtinterestype)
        Me.pnlloandetails.Controls.Add(Me.LinkLabel1)
        Me.pnlloandetails.Controls.Add(Me.lstschedule)
        Me.pnlloandetails.Controls.Add(Me.lblproductdescription)
        Me.pnlloandetails.Controls.Add(Me.txtrepaymentfrequency)
        Me.pnlloandetails.Controls.Add(Me.cboproducts)
        Me.pnlloandetails.Controls.Add(Me.LinkLabel4)
        Me.pnlloandetails.Controls.Add(Me.Label14)
        Me.pnlloandetails.Controls.Add(Me.Label13)
        Me.pnlloandetails.Controls.Add(Me.Label12)
        Me.pnlloandetails.Controls.Add(Me.txtannualinterestrate)
        Me.pnlloandetails.Controls.Add(Me.txtprincipal)
        Me.pnlloandetails.Controls.Add(Me.lstcharges)
        Me.pnlloandetails.Controls.Add(Me.Label7)
        Me.pnlloandetails.Controls.Add(Me.Label6)
        Me.pnlloandetails.Controls.Add(Me.Label4)
        Me.pnlloandetails.Controls.Add(Me.Label3)
        Me.pnlloandetails.Controls.Add(Me.btnsave)
        Me.pnlloandetails.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlloandetails.Location = New System.Drawing.Point(3, 56)
        Me.pnlloandetails.Name = "pnlloandetails"
        Me.pnlloandetails.Size = New System.Drawing.Size(953, 641)
        Me.pnlloandetails.TabIndex = 0
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1.BackColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.Button1.FlatAppearance.BorderSize = 0
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.ImageKey = "(none)"
        Me.Button1.ImageList = Me.imglstcrud
        Me.Button1.Location = New System.Drawing.Point(821, 578)
        Me.Button1.Margin = New System.Windows.Forms.Padding(13, 4, 4, 4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(117, 41)
        Me.Button1.TabIndex = 361
        Me.Button1.Text = "&CANCEL"
        Me.Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.Button1.UseVisualStyleBackColor = False
        '
        'chkcanwaiveinterestonearlyrepayment
        '
        Me.chkcanwaiveinterestonearlyrepayment.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkcanwaiveinterestonearlyrepayment.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkcanwaiveinterestonearlyrepayment.ForeColor = System.Drawing.Color.Gray
        Me.chkcanwaiveinterestonearlyrepayment.Location = New System.Drawing.Point(552, 152)
        Me.chkcanwaiveinterestonearlyrepayment.Margin = New System.Windows.Forms.Padding(4)
        Me.chkcanwaiveinterestonearlyrepayment.Name = "chkcanwaiveinterestonearlyrepayment"
        Me.chkcanwaiveinterestonearlyrepayment.Size = New System.Drawing.Size(388, 30)
        Me.chkcanwaiveinterestonearlyrepayment.TabIndex = 360
        Me.chkcanwaiveinterestonearlyrepayment.Text = "Waive interest on early repayment"
        Me.chkcanwaiveinterestonearlyrepayment.UseVisualStyleBackColor = True
        '
        'cboloanofficers
        '
        Me.cboloanofficers.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboloanofficers.DropDownHeight = 150
        Me.cboloanofficers.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboloanofficers.DropDownWidth = 250
        Me.cboloanofficers.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboloanofficers.FormattingEnabled = True
        Me.cboloanofficers.IntegralHeight = False
        Me.cboloanofficers.Items.AddRange(New Object() {"--NOT SELECTED--", "DAILY", "BI-WEEKLY", "MONTHLY"})
        Me.cboloanofficers.Location = New System.Drawing.Point(669, 106)
        Me.cboloanofficers.Margin = New System.Windows.Forms.Padding(4)
        Me.cboloanofficers.MaxDropDownItems = 15
        Me.cboloanofficers.Name = "cboloanofficers"
        Me.cboloanofficers.Size = New System.Drawing.Size(269, 29)
        Me.cboloanofficers.TabIndex = 353
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Gray
        Me.Label2.Location = New System.Drawing.Point(665, 81)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(193, 22)
        Me.Label2.TabIndex = 352
        Me.Label2.Text = "Loan Officer"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbltotalprincipal
        '
        Me.lbltotalprincipal.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbltotalprincipal.Location = New System.Drawing.Point(8, 578)
        Me.lbltotalprincipal.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbltotalprincipal.Name = "lbltotalprincipal"
        Me.lbltotalprincipal.Size = New System.Drawing.Size(184, 28)
        Me.lbltotalprincipal.TabIndex = 359
        Me.lbltotalprincipal.Text = "0.00"
        Me.lbltotalprincipal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbltotalprincipal.Visible = False
        '
        'txtdate
        '
        Me.txtdate.CalendarForeColor = System.Drawing.Color.Gray
        Me.txtdate.CalendarTitleForeColor = System.Drawing.Color.Gray
        Me.txtdate.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtdate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txtdate.Location = New System.Drawing.Point(8, 48)
        Me.txtdate.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtdate.MinDate = New Date(2001, 1, 1, 0, 0, 0, 0)
        Me.txtdate.Name = "txtdate"
        Me.txtdate.Size = New System.Drawing.Size(183, 27)
        Me.txtdate.TabIndex = 328
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Gray
        Me.Label1.Location = New System.Drawing.Point(196, 10)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(216, 33)
        Me.Label1.TabIndex = 350
        Me.Label1.Text = "Product"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtrepaymentsplaceholder
        '
        Me.txtrepaymentsplaceholder.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtrepaymentsplaceholder.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtrepaymentsplaceholder.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtrepaymentsplaceholder.ForeColor = System.Drawing.Color.Gray
        Me.txtrepaymentsplaceholder.Location = New System.Drawing.Point(757, 205)
        Me.txtrepaymentsplaceholder.Margin = New System.Windows.Forms.Padding(4)
        Me.txtrepaymentsplaceholder.Name = "txtrepaymentsplaceholder"
        Me.txtrepaymentsplaceholder.Size = New System.Drawing.Size(175, 17)
        Me.txtrepaymentsplaceholder.TabIndex = 339
        Me.txtrepaymentsplaceholder.Text = "Enter repayments"
        '
        'txtprincipalplaceholder
        '
        Me.txtprincipalplaceholder.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtprincipalplaceholder.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtprincipalplaceholder.ForeColor = System.Drawing.Color.Gray
        Me.txtprincipalplaceholder.Location = New System.Drawing.Point(208, 205)
        Me.txtprincipalplaceholder.Margin = New System.Windows.Forms.Padding(4)
        Me.txtprincipalplaceholder.Name = "txtprincipalplaceholder"
        Me.txtprincipalplaceholder.Size = New System.Drawing.Size(175, 17)
        Me.txtprincipalplaceholder.TabIndex = 335
        Me.txtprincipalplaceholder.Text = " Enter principal"
        '
        'txtinterestplaceholder
        '
        Me.txtinterestplaceholder.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtinterestplaceholder.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtinterestplaceholder.ForeColor = System.Drawing.Color.Gray
        Me.txtinterestplaceholder.Location = New System.Drawing.Point(210, 241)
        Me.txtinterestplaceholder.Margin = New System.Windows.Forms.Padding(4)
        Me.txtinterestplaceholder.Name = "txtinterestplaceholder"
        Me.txtinterestplaceholder.Size = New System.Drawing.Size(175, 17)
        Me.txtinterestplaceholder.TabIndex = 337
        Me.txtinterestplaceholder.Text = "Enter interest rate"
        '
        'txtgraceperiod
        '
        Me.txtgraceperiod.Enabled = False
        Me.txtgraceperiod.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtgraceperiod.Location = New System.Drawing.Point(206, 112)
        Me.txtgraceperiod.Margin = New System.Windows.Forms.Padding(4)
        Me.txtgraceperiod.Name = "txtgraceperiod"
        Me.txtgraceperiod.ReadOnly = True
        Me.txtgraceperiod.Size = New System.Drawing.Size(237, 27)
        Me.txtgraceperiod.TabIndex = 333
        Me.txtgraceperiod.Text = "30 days"
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.White
        Me.Label9.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Gray
        Me.Label9.Location = New System.Drawing.Point(202, 87)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(195, 22)
        Me.Label9.TabIndex = 349
        Me.Label9.Text = "Grace period"
        '
        'txtfirstpaymentdate
        '
        Me.txtfirstpaymentdate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtfirstpaymentdate.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtfirstpaymentdate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txtfirstpaymentdate.Location = New System.Drawing.Point(744, 234)
        Me.txtfirstpaymentdate.Margin = New System.Windows.Forms.Padding(4)
        Me.txtfirstpaymentdate.MinDate = New Date(2001, 1, 1, 0, 0, 0, 0)
        Me.txtfirstpaymentdate.Name = "txtfirstpaymentdate"
        Me.txtfirstpaymentdate.Size = New System.Drawing.Size(195, 27)
        Me.txtfirstpaymentdate.TabIndex = 341
        '
        'txtrepayments
        '
        Me.txtrepayments.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtrepayments.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtrepayments.Location = New System.Drawing.Point(744, 200)
        Me.txtrepayments.Margin = New System.Windows.Forms.Padding(4)
        Me.txtrepayments.Name = "txtrepayments"
        Me.txtrepayments.Size = New System.Drawing.Size(195, 27)
        Me.txtrepayments.TabIndex = 340
        Me.txtrepayments.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label8
        '
        Me.Label8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label8.BackColor = System.Drawing.Color.White
        Me.Label8.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Gray
        Me.Label8.Location = New System.Drawing.Point(548, 200)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(199, 22)
        Me.Label8.TabIndex = 358
        Me.Label8.Text = "No. of Repayments"
        '
        'txtcurrency
        '
        Me.txtcurrency.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtcurrency.Enabled = False
        Me.txtcurrency.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtcurrency.Location = New System.Drawing.Point(552, 107)
        Me.txtcurrency.Margin = New System.Windows.Forms.Padding(4)
        Me.txtcurrency.Name = "txtcurrency"
        Me.txtcurrency.ReadOnly = True
        Me.txtcurrency.Size = New System.Drawing.Size(108, 27)
        Me.txtcurrency.TabIndex = 332
        Me.txtcurrency.Text = "KES"
        '
        'txtinterestype
        '
        Me.txtinterestype.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtinterestype.Enabled = False
        Me.txtinterestype.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtinterestype.Location = New System.Drawing.Point(552, 47)
        Me.txtinterestype.Margin = New System.Windows.Forms.Padding(4)
        Me.txtinterestype.Name = "txtinterestype"
        Me.txtinterestype.ReadOnly = True
        Me.txtinterestype.Size = New System.Drawing.Size(387, 27)
        Me.txtinterestype.TabIndex = 330
        Me.txtinterestype.Text = "FLAT RATE"
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel1.LinkColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.LinkLabel1.Location = New System.Drawing.Point(4, 438)
        Me.LinkLabel1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(130, 20)
        Me.LinkLabel1.TabIndex = 357
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Schedule Preview"
        '
        'lstschedule
        '
        Me.lstschedule.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lstschedule.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.installment_no, Me.installment_date, Me.principal_amount, Me.interest_amount, Me.total_payments})
        Me.lstschedule.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstschedule.ForeColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.lstschedule.FullRowSelect = True
        Me.lstschedule.GridLines = True
        Me.lstschedule.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lstschedule.HideSelection = False
        Me.lstschedule.Location = New System.Drawing.Point(8, 464)
        Me.lstschedule.Margin = New System.Windows.Forms.Padding(5)
        Me.lstschedule.MultiSelect = False
        Me.lstschedule.Name = "lstschedule"
        Me.lstschedule.Size = New System.Drawing.Size(931, 105)
        Me.lstschedule.TabIndex = 343
        Me.lstschedule.UseCompatibleStateImageBehavior = False
        Me.lstschedule.View = System.Windows.Forms.View.Details
        '
        'installment_no
        '
        Me.installment_no.Text = "Inst #"
        Me.installment_no.Width = 90
        '
        'installment_date
        '
        Me.installment_date.Text = "Date"
        Me.installment_date.Width = 133
        '
        'principal_amount
        '
        Me.principal_amount.Text = "Principal"
        Me.principal_amount.Width = 103
        '
        'interest_amount
        '
        Me.interest_amount.Text = "Interest"
        Me.interest_amount.Width = 73
        '
        'total_payments
        '
        Me.total_payments.Text = "Payment due"
        Me.total_payments.Width = 111
        '
        'lblproductdescription
        '
        Me.lblproductdescription.BackColor = System.Drawing.Color.White
        Me.lblproductdescription.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblproductdescription.ForeColor = System.Drawing.Color.DimGray
        Me.lblproductdescription.Location = New System.Drawing.Point(8, 160)
        Me.lblproductdescription.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblproductdescription.Name = "lblproductdescription"
        Me.lblproductdescription.Size = New System.Drawing.Size(469, 22)
        Me.lblproductdescription.TabIndex = 334
        Me.lblproductdescription.Text = "A loan product for businesses wishing to expand their capital"
        '
        'txtrepaymentfrequency
        '
        Me.txtrepaymentfrequency.Enabled = False
        Me.txtrepaymentfrequency.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtrepaymentfrequency.Location = New System.Drawing.Point(8, 111)
        Me.txtrepaymentfrequency.Margin = New System.Windows.Forms.Padding(4)
        Me.txtrepaymentfrequency.Name = "txtrepaymentfrequency"
        Me.txtrepaymentfrequency.ReadOnly = True
        Me.txtrepaymentfrequency.Size = New System.Drawing.Size(183, 27)
        Me.txtrepaymentfrequency.TabIndex = 331
        Me.txtrepaymentfrequency.Text = "MONTHLY"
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
        Me.cboproducts.Location = New System.Drawing.Point(200, 47)
        Me.cboproducts.Margin = New System.Windows.Forms.Padding(4)
        Me.cboproducts.MaxDropDownItems = 15
        Me.cboproducts.Name = "cboproducts"
        Me.cboproducts.Size = New System.Drawing.Size(243, 29)
        Me.cboproducts.TabIndex = 329
        '
        'LinkLabel4
        '
        Me.LinkLabel4.AutoSize = True
        Me.LinkLabel4.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel4.LinkColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.LinkLabel4.Location = New System.Drawing.Point(4, 271)
        Me.LinkLabel4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LinkLabel4.Name = "LinkLabel4"
        Me.LinkLabel4.Size = New System.Drawing.Size(65, 20)
        Me.LinkLabel4.TabIndex = 356
        Me.LinkLabel4.TabStop = True
        Me.LinkLabel4.Text = "Charges"
        '
        'Label14
        '
        Me.Label14.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label14.BackColor = System.Drawing.Color.White
        Me.Label14.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Gray
        Me.Label14.Location = New System.Drawing.Point(548, 236)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(208, 22)
        Me.Label14.TabIndex = 354
        Me.Label14.Text = "First repayment Date"
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.White
        Me.Label13.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Gray
        Me.Label13.Location = New System.Drawing.Point(4, 240)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(188, 22)
        Me.Label13.TabIndex = 355
        Me.Label13.Text = "Annual Interest rate"
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.White
        Me.Label12.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Gray
        Me.Label12.Location = New System.Drawing.Point(4, 202)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(112, 22)
        Me.Label12.TabIndex = 351
        Me.Label12.Text = "Principal"
        '
        'txtannualinterestrate
        '
        Me.txtannualinterestrate.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtannualinterestrate.Location = New System.Drawing.Point(200, 236)
        Me.txtannualinterestrate.Margin = New System.Windows.Forms.Padding(4)
        Me.txtannualinterestrate.Name = "txtannualinterestrate"
        Me.txtannualinterestrate.Size = New System.Drawing.Size(195, 27)
        Me.txtannualinterestrate.TabIndex = 338
        Me.txtannualinterestrate.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtprincipal
        '
        Me.txtprincipal.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtprincipal.Location = New System.Drawing.Point(200, 200)
        Me.txtprincipal.Margin = New System.Windows.Forms.Padding(4)
        Me.txtprincipal.Name = "txtprincipal"
        Me.txtprincipal.Size = New System.Drawing.Size(195, 27)
        Me.txtprincipal.TabIndex = 336
        Me.txtprincipal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lstcharges
        '
        Me.lstcharges.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lstcharges.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.Charge_Type, Me.Charge_Name, Me.Amount_or_Rate, Me.Time_Of_Charge})
        Me.lstcharges.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstcharges.ForeColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.lstcharges.FullRowSelect = True
        Me.lstcharges.GridLines = True
        Me.lstcharges.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lstcharges.HideSelection = False
        Me.lstcharges.Location = New System.Drawing.Point(8, 299)
        Me.lstcharges.Margin = New System.Windows.Forms.Padding(5)
        Me.lstcharges.MultiSelect = False
        Me.lstcharges.Name = "lstcharges"
        Me.lstcharges.Size = New System.Drawing.Size(931, 134)
        Me.lstcharges.TabIndex = 342
        Me.lstcharges.UseCompatibleStateImageBehavior = False
        Me.lstcharges.View = System.Windows.Forms.View.Details
        '
        'Charge_Type
        '
        Me.Charge_Type.Text = "Charge Type"
        Me.Charge_Type.Width = 195
        '
        'Charge_Name
        '
        Me.Charge_Name.Text = "Charge Name"
        Me.Charge_Name.Width = 230
        '
        'Amount_or_Rate
        '
        Me.Amount_or_Rate.Text = "Amount/Rate"
        Me.Amount_or_Rate.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Amount_or_Rate.Width = 108
        '
        'Time_Of_Charge
        '
        Me.Time_Of_Charge.Text = "Time Of Charge"
        Me.Time_Of_Charge.Width = 174
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.BackColor = System.Drawing.Color.White
        Me.Label7.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Gray
        Me.Label7.Location = New System.Drawing.Point(552, 81)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(109, 22)
        Me.Label7.TabIndex = 348
        Me.Label7.Text = "Currency"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.BackColor = System.Drawing.Color.White
        Me.Label6.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Gray
        Me.Label6.Location = New System.Drawing.Point(552, 13)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(386, 22)
        Me.Label6.TabIndex = 346
        Me.Label6.Text = "Interest type"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.White
        Me.Label4.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Gray
        Me.Label4.Location = New System.Drawing.Point(4, 87)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(204, 22)
        Me.Label4.TabIndex = 347
        Me.Label4.Text = "Repayment frequency"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.White
        Me.Label3.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Gray
        Me.Label3.Location = New System.Drawing.Point(4, 10)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(143, 36)
        Me.Label3.TabIndex = 345
        Me.Label3.Text = "Date"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.btnsave.Location = New System.Drawing.Point(701, 578)
        Me.btnsave.Margin = New System.Windows.Forms.Padding(13, 4, 4, 4)
        Me.btnsave.Name = "btnsave"
        Me.btnsave.Size = New System.Drawing.Size(117, 41)
        Me.btnsave.TabIndex = 344
        Me.btnsave.Text = "&SAVE"
        Me.btnsave.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnsave.UseVisualStyleBackColor = False
        '
        'CreateLoanAccountControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.tblmain)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "CreateLoanAccountControl"
        Me.Size = New System.Drawing.Size(959, 700)
        Me.ctxmnu.ResumeLayout(False)
        Me.tblmain.ResumeLayout(False)
        Me.pnlloandetails.ResumeLayout(False)
        Me.pnlloandetails.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents imglstcrud As System.Windows.Forms.ImageList
    Friend WithEvents ctxmnu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnueditrecord As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnudeleterecord As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents imglstpaging As System.Windows.Forms.ImageList
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents imglstlv As System.Windows.Forms.ImageList
    Friend WithEvents tblmain As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents pnlloandetails As System.Windows.Forms.Panel
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents chkcanwaiveinterestonearlyrepayment As System.Windows.Forms.CheckBox
    Friend WithEvents cboloanofficers As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lbltotalprincipal As System.Windows.Forms.Label
    Friend WithEvents txtdate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtrepaymentsplaceholder As System.Windows.Forms.TextBox
    Friend WithEvents txtprincipalplaceholder As System.Windows.Forms.TextBox
    Friend WithEvents txtinterestplaceholder As System.Windows.Forms.TextBox
    Friend WithEvents txtgraceperiod As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtfirstpaymentdate As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtrepayments As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtcurrency As System.Windows.Forms.TextBox
    Friend WithEvents txtinterestype As System.Windows.Forms.TextBox
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents lstschedule As System.Windows.Forms.ListView
    Friend WithEvents installment_no As System.Windows.Forms.ColumnHeader
    Friend WithEvents installment_date As System.Windows.Forms.ColumnHeader
    Friend WithEvents principal_amount As System.Windows.Forms.ColumnHeader
    Friend WithEvents interest_amount As System.Windows.Forms.ColumnHeader
    Friend WithEvents total_payments As System.Windows.Forms.ColumnHeader
    Friend WithEvents lblproductdescription As System.Windows.Forms.Label
    Friend WithEvents txtrepaymentfrequency As System.Windows.Forms.TextBox
    Friend WithEvents cboproducts As System.Windows.Forms.ComboBox
    Friend WithEvents LinkLabel4 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtannualinterestrate As System.Windows.Forms.TextBox
    Friend WithEvents txtprincipal As System.Windows.Forms.TextBox
    Friend WithEvents lstcharges As System.Windows.Forms.ListView
    Friend WithEvents Charge_Type As System.Windows.Forms.ColumnHeader
    Friend WithEvents Charge_Name As System.Windows.Forms.ColumnHeader
    Friend WithEvents Amount_or_Rate As System.Windows.Forms.ColumnHeader
    Friend WithEvents Time_Of_Charge As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btnsave As System.Windows.Forms.Button

End Class
