<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PayBillsControl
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PayBillsControl))
        Me.lbluititle = New System.Windows.Forms.Label()
        Me.imglstlv = New System.Windows.Forms.ImageList(Me.components)
        Me.txtsearchplaceholder = New System.Windows.Forms.TextBox()
        Me.txtvendorname = New System.Windows.Forms.TextBox()
        Me.cbobanks = New System.Windows.Forms.ComboBox()
        Me.imglstcrud = New System.Windows.Forms.ImageList(Me.components)
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtpaymentrefno = New System.Windows.Forms.TextBox()
        Me.lblpaymentrefno = New System.Windows.Forms.Label()
        Me.cbopaymentmethods = New System.Windows.Forms.ComboBox()
        Me.imglstpaging = New System.Windows.Forms.ImageList(Me.components)
        Me.mnudeleterecord = New System.Windows.Forms.ToolStripMenuItem()
        Me.ctxmnu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnueditrecord = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lblbills = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.lstpayments = New System.Windows.Forms.ListView()
        Me.payment_id = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.transaction_date = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.payment_method = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.payment_ref_no = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.bank_name = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.amount = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.credit_amount = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblpayments = New System.Windows.Forms.Label()
        Me.dtgrdbills = New System.Windows.Forms.DataGridView()
        Me.chkcolumn = CType(New System.Windows.Forms.DataGridViewCheckBoxColumn(), System.Windows.Forms.DataGridViewCheckBoxColumn)
        Me.invoice_date = CType(New System.Windows.Forms.DataGridViewTextBoxColumn(), System.Windows.Forms.DataGridViewTextBoxColumn)
        Me.invoice_no = CType(New System.Windows.Forms.DataGridViewTextBoxColumn(), System.Windows.Forms.DataGridViewTextBoxColumn)
        Me.original_amount = CType(New System.Windows.Forms.DataGridViewTextBoxColumn(), System.Windows.Forms.DataGridViewTextBoxColumn)
        Me.open_balance = CType(New System.Windows.Forms.DataGridViewTextBoxColumn(), System.Windows.Forms.DataGridViewTextBoxColumn)
        Me.payment_amount = CType(New System.Windows.Forms.DataGridViewTextBoxColumn(), System.Windows.Forms.DataGridViewTextBoxColumn)
        Me.btnsearch = New System.Windows.Forms.Button()
        Me.btncancel = New System.Windows.Forms.Button()
        Me.btnsave = New System.Windows.Forms.Button()
        Me.txtdate = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ShapeContainer3 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.RectangleShape3 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.tblmain = New System.Windows.Forms.TableLayoutPanel()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.dtgrdcredits = New System.Windows.Forms.DataGridView()
        Me.ctxmnu.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.dtgrdbills, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tblmain.SuspendLayout()
        CType(Me.dtgrdcredits, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lbluititle
        '
        Me.lbluititle.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbluititle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.lbluititle.Location = New System.Drawing.Point(14, 31)
        Me.lbluititle.Name = "lbluititle"
        Me.lbluititle.Size = New System.Drawing.Size(479, 23)
        Me.lbluititle.TabIndex = 0
        Me.lbluititle.Text = "Pay Bills"
        '
        'imglstlv
        '
        Me.imglstlv.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.imglstlv.ImageSize = New System.Drawing.Size(24, 24)
        Me.imglstlv.TransparentColor = System.Drawing.Color.Transparent
        '
        'txtsearchplaceholder
        '
        Me.txtsearchplaceholder.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtsearchplaceholder.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtsearchplaceholder.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtsearchplaceholder.ForeColor = System.Drawing.Color.Gray
        Me.txtsearchplaceholder.Location = New System.Drawing.Point(49, 154)
        Me.txtsearchplaceholder.Name = "txtsearchplaceholder"
        Me.txtsearchplaceholder.Size = New System.Drawing.Size(184, 15)
        Me.txtsearchplaceholder.TabIndex = 304
        Me.txtsearchplaceholder.Text = "Search Vendor"
        '
        'txtvendorname
        '
        Me.txtvendorname.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtvendorname.Location = New System.Drawing.Point(31, 150)
        Me.txtvendorname.Name = "txtvendorname"
        Me.txtvendorname.ReadOnly = True
        Me.txtvendorname.Size = New System.Drawing.Size(237, 23)
        Me.txtvendorname.TabIndex = 137
        '
        'cbobanks
        '
        Me.cbobanks.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbobanks.DropDownHeight = 150
        Me.cbobanks.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbobanks.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbobanks.FormattingEnabled = True
        Me.cbobanks.IntegralHeight = False
        Me.cbobanks.Location = New System.Drawing.Point(543, 210)
        Me.cbobanks.MaxDropDownItems = 15
        Me.cbobanks.Name = "cbobanks"
        Me.cbobanks.Size = New System.Drawing.Size(223, 25)
        Me.cbobanks.TabIndex = 138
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
        'Label9
        '
        Me.Label9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label9.BackColor = System.Drawing.Color.White
        Me.Label9.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(27, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(536, 186)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(192, 18)
        Me.Label9.TabIndex = 137
        Me.Label9.Text = "Bank"
        '
        'txtpaymentrefno
        '
        Me.txtpaymentrefno.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtpaymentrefno.Location = New System.Drawing.Point(327, 208)
        Me.txtpaymentrefno.Name = "txtpaymentrefno"
        Me.txtpaymentrefno.Size = New System.Drawing.Size(147, 23)
        Me.txtpaymentrefno.TabIndex = 134
        '
        'lblpaymentrefno
        '
        Me.lblpaymentrefno.BackColor = System.Drawing.Color.White
        Me.lblpaymentrefno.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblpaymentrefno.ForeColor = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(27, Byte), Integer))
        Me.lblpaymentrefno.Location = New System.Drawing.Point(325, 186)
        Me.lblpaymentrefno.Name = "lblpaymentrefno"
        Me.lblpaymentrefno.Size = New System.Drawing.Size(147, 18)
        Me.lblpaymentrefno.TabIndex = 136
        Me.lblpaymentrefno.Text = "Payment Ref. No."
        '
        'cbopaymentmethods
        '
        Me.cbopaymentmethods.DropDownHeight = 150
        Me.cbopaymentmethods.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbopaymentmethods.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbopaymentmethods.FormattingEnabled = True
        Me.cbopaymentmethods.IntegralHeight = False
        Me.cbopaymentmethods.Location = New System.Drawing.Point(31, 208)
        Me.cbopaymentmethods.MaxDropDownItems = 15
        Me.cbopaymentmethods.Name = "cbopaymentmethods"
        Me.cbopaymentmethods.Size = New System.Drawing.Size(237, 25)
        Me.cbopaymentmethods.TabIndex = 135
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
        'mnudeleterecord
        '
        Me.mnudeleterecord.Name = "mnudeleterecord"
        Me.mnudeleterecord.Size = New System.Drawing.Size(147, 22)
        Me.mnudeleterecord.Text = "Delete Record"
        '
        'ctxmnu
        '
        Me.ctxmnu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnueditrecord, Me.mnudeleterecord})
        Me.ctxmnu.Name = "ContextMenuStrip1"
        Me.ctxmnu.Size = New System.Drawing.Size(148, 48)
        '
        'mnueditrecord
        '
        Me.mnueditrecord.Name = "mnueditrecord"
        Me.mnueditrecord.Size = New System.Drawing.Size(147, 22)
        Me.mnueditrecord.Text = "Edit Record"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.White
        Me.Label6.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(27, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(28, 186)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(192, 18)
        Me.Label6.TabIndex = 135
        Me.Label6.Text = "Payment Method"
        '
        'lblbills
        '
        Me.lblbills.BackColor = System.Drawing.Color.White
        Me.lblbills.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblbills.Font = New System.Drawing.Font("Segoe UI", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblbills.ForeColor = System.Drawing.Color.Navy
        Me.lblbills.Location = New System.Drawing.Point(28, 248)
        Me.lblbills.Name = "lblbills"
        Me.lblbills.Size = New System.Drawing.Size(101, 18)
        Me.lblbills.TabIndex = 135
        Me.lblbills.Text = "Outstanding Bills"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.White
        Me.Label3.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(27, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(28, 110)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(91, 33)
        Me.Label3.TabIndex = 134
        Me.Label3.Text = "Vendor"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.White
        Me.Panel5.Controls.Add(Me.lbluititle)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel5.Location = New System.Drawing.Point(0, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(794, 88)
        Me.Panel5.TabIndex = 1
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.Panel4.Controls.Add(Me.lstpayments)
        Me.Panel4.Controls.Add(Me.Button1)
        Me.Panel4.Controls.Add(Me.Label1)
        Me.Panel4.Controls.Add(Me.lblpayments)
        Me.Panel4.Controls.Add(Me.dtgrdbills)
        Me.Panel4.Controls.Add(Me.txtsearchplaceholder)
        Me.Panel4.Controls.Add(Me.btnsearch)
        Me.Panel4.Controls.Add(Me.txtvendorname)
        Me.Panel4.Controls.Add(Me.Label9)
        Me.Panel4.Controls.Add(Me.txtpaymentrefno)
        Me.Panel4.Controls.Add(Me.lblpaymentrefno)
        Me.Panel4.Controls.Add(Me.cbopaymentmethods)
        Me.Panel4.Controls.Add(Me.Label6)
        Me.Panel4.Controls.Add(Me.lblbills)
        Me.Panel4.Controls.Add(Me.Label3)
        Me.Panel4.Controls.Add(Me.btncancel)
        Me.Panel4.Controls.Add(Me.btnsave)
        Me.Panel4.Controls.Add(Me.txtdate)
        Me.Panel4.Controls.Add(Me.Label2)
        Me.Panel4.Controls.Add(Me.Panel5)
        Me.Panel4.Controls.Add(Me.ShapeContainer3)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(3, 3)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(794, 586)
        Me.Panel4.TabIndex = 131
        '
        'lstpayments
        '
        Me.lstpayments.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lstpayments.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lstpayments.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.payment_id, Me.transaction_date, Me.payment_method, Me.payment_ref_no, Me.bank_name, Me.amount, Me.credit_amount})
        Me.lstpayments.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstpayments.FullRowSelect = True
        Me.lstpayments.GridLines = True
        Me.lstpayments.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lstpayments.HideSelection = False
        Me.lstpayments.Location = New System.Drawing.Point(31, 273)
        Me.lstpayments.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.lstpayments.MultiSelect = False
        Me.lstpayments.Name = "lstpayments"
        Me.lstpayments.Size = New System.Drawing.Size(732, 142)
        Me.lstpayments.SmallImageList = Me.imglstlv
        Me.lstpayments.TabIndex = 307
        Me.lstpayments.UseCompatibleStateImageBehavior = False
        Me.lstpayments.View = System.Windows.Forms.View.Details
        '
        'payment_id
        '
        Me.payment_id.Text = "PAYMENT #"
        '
        'transaction_date
        '
        Me.transaction_date.Text = "DATE"
        '
        'payment_method
        '
        Me.payment_method.Text = "PAYMENT METHOD"
        '
        'payment_ref_no
        '
        Me.payment_ref_no.Text = "PAYMENT REF #"
        '
        'bank_name
        '
        Me.bank_name.Text = "BANK NAME"
        '
        'amount
        '
        Me.amount.Text = "AMOUNT"
        '
        'credit_amount
        '
        Me.credit_amount.Text = "CREDIT AMT."
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(357, 146)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 309
        Me.Button1.Text = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Navy
        Me.Label1.Location = New System.Drawing.Point(28, 421)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(68, 18)
        Me.Label1.TabIndex = 308
        Me.Label1.Text = "Credits"
        '
        'lblpayments
        '
        Me.lblpayments.BackColor = System.Drawing.Color.White
        Me.lblpayments.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblpayments.Font = New System.Drawing.Font("Segoe UI", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblpayments.ForeColor = System.Drawing.Color.Navy
        Me.lblpayments.Location = New System.Drawing.Point(125, 248)
        Me.lblpayments.Name = "lblpayments"
        Me.lblpayments.Size = New System.Drawing.Size(68, 18)
        Me.lblpayments.TabIndex = 307
        Me.lblpayments.Text = "Payments"
        '
        'dtgrdbills
        '
        Me.dtgrdbills.AllowUserToAddRows = False
        Me.dtgrdbills.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtgrdbills.BackgroundColor = System.Drawing.Color.White
        Me.dtgrdbills.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dtgrdbills.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.chkcolumn, Me.invoice_date, Me.invoice_no, Me.original_amount, Me.open_balance, Me.payment_amount})
        Me.dtgrdbills.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.dtgrdbills.Location = New System.Drawing.Point(31, 273)
        Me.dtgrdbills.Name = "dtgrdbills"
        Me.dtgrdbills.Size = New System.Drawing.Size(732, 142)
        Me.dtgrdbills.TabIndex = 305
        '
        'chkcolumn
        '
        Me.chkcolumn.HeaderText = "SELECT"
        Me.chkcolumn.Name = "chkcolumn"
        Me.chkcolumn.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.chkcolumn.Width = 50
        '
        'invoice_date
        '
        Me.invoice_date.HeaderText = "INVOICE DATE"
        Me.invoice_date.Name = "invoice_date"
        Me.invoice_date.ReadOnly = True
        Me.invoice_date.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'invoice_no
        '
        Me.invoice_no.HeaderText = "REFERENCE NO."
        Me.invoice_no.Name = "invoice_no"
        Me.invoice_no.ReadOnly = True
        Me.invoice_no.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'original_amount
        '
        Me.original_amount.HeaderText = "ORIGINAL AMOUNT"
        Me.original_amount.Name = "original_amount"
        Me.original_amount.ReadOnly = True
        Me.original_amount.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'open_balance
        '
        Me.open_balance.HeaderText = "OPEN BALANCE"
        Me.open_balance.Name = "open_balance"
        Me.open_balance.ReadOnly = True
        Me.open_balance.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'payment_amount
        '
        Me.payment_amount.HeaderText = "PAYMENT"
        Me.payment_amount.Name = "payment_amount"
        Me.payment_amount.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'btnsearch
        '
        Me.btnsearch.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnsearch.FlatAppearance.BorderSize = 0
        Me.btnsearch.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnsearch.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnsearch.ForeColor = System.Drawing.Color.White
        Me.btnsearch.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnsearch.ImageKey = "search-magnifier-symbol-of-interface.png"
        Me.btnsearch.ImageList = Me.imglstcrud
        Me.btnsearch.Location = New System.Drawing.Point(242, 151)
        Me.btnsearch.Name = "btnsearch"
        Me.btnsearch.Size = New System.Drawing.Size(20, 20)
        Me.btnsearch.TabIndex = 303
        Me.btnsearch.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnsearch.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnsearch.UseVisualStyleBackColor = False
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
        Me.btncancel.Location = New System.Drawing.Point(677, 538)
        Me.btncancel.Margin = New System.Windows.Forms.Padding(10, 3, 3, 3)
        Me.btncancel.Name = "btncancel"
        Me.btncancel.Size = New System.Drawing.Size(88, 33)
        Me.btncancel.TabIndex = 10
        Me.btncancel.Text = "&CANCEL"
        Me.btncancel.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btncancel.UseVisualStyleBackColor = False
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
        Me.btnsave.Location = New System.Drawing.Point(582, 538)
        Me.btnsave.Margin = New System.Windows.Forms.Padding(10, 3, 3, 3)
        Me.btnsave.Name = "btnsave"
        Me.btnsave.Size = New System.Drawing.Size(88, 33)
        Me.btnsave.TabIndex = 9
        Me.btnsave.Text = "&SAVE"
        Me.btnsave.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnsave.UseVisualStyleBackColor = False
        '
        'txtdate
        '
        Me.txtdate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtdate.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtdate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txtdate.Location = New System.Drawing.Point(541, 148)
        Me.txtdate.MinDate = New Date(2001, 1, 1, 0, 0, 0, 0)
        Me.txtdate.Name = "txtdate"
        Me.txtdate.Size = New System.Drawing.Size(222, 23)
        Me.txtdate.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(27, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(538, 118)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(225, 18)
        Me.Label2.TabIndex = 134
        Me.Label2.Text = "Transaction Date"
        '
        'ShapeContainer3
        '
        Me.ShapeContainer3.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer3.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer3.Name = "ShapeContainer3"
        Me.ShapeContainer3.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.RectangleShape3})
        Me.ShapeContainer3.Size = New System.Drawing.Size(794, 586)
        Me.ShapeContainer3.TabIndex = 0
        Me.ShapeContainer3.TabStop = False
        '
        'RectangleShape3
        '
        Me.RectangleShape3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RectangleShape3.BackColor = System.Drawing.Color.White
        Me.RectangleShape3.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.RectangleShape3.BorderColor = System.Drawing.SystemColors.ControlLight
        Me.RectangleShape3.CornerRadius = 10
        Me.RectangleShape3.Enabled = False
        Me.RectangleShape3.Location = New System.Drawing.Point(7, 102)
        Me.RectangleShape3.Name = "RectangleShape3"
        Me.RectangleShape3.Size = New System.Drawing.Size(775, 479)
        '
        'tblmain
        '
        Me.tblmain.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.tblmain.ColumnCount = 1
        Me.tblmain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblmain.Controls.Add(Me.Panel4, 0, 0)
        Me.tblmain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblmain.Location = New System.Drawing.Point(0, 0)
        Me.tblmain.Name = "tblmain"
        Me.tblmain.RowCount = 2
        Me.tblmain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblmain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 8.0!))
        Me.tblmain.Size = New System.Drawing.Size(800, 600)
        Me.tblmain.TabIndex = 137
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
        'dtgrdcredits
        '
        Me.dtgrdcredits.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtgrdcredits.BackgroundColor = System.Drawing.Color.White
        Me.dtgrdcredits.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dtgrdcredits.Location = New System.Drawing.Point(34, 446)
        Me.dtgrdcredits.Name = "dtgrdcredits"
        Me.dtgrdcredits.Size = New System.Drawing.Size(732, 80)
        Me.dtgrdcredits.TabIndex = 306
        '
        'PayBillsControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.dtgrdcredits)
        Me.Controls.Add(Me.cbobanks)
        Me.Controls.Add(Me.tblmain)
        Me.Name = "PayBillsControl"
        Me.Size = New System.Drawing.Size(800, 600)
        Me.ctxmnu.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        CType(Me.dtgrdbills, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tblmain.ResumeLayout(False)
        CType(Me.dtgrdcredits, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lbluititle As Label
    Friend WithEvents imglstlv As ImageList
    Friend WithEvents txtsearchplaceholder As TextBox
    Friend WithEvents txtvendorname As TextBox
    Friend WithEvents cbobanks As ComboBox
    Friend WithEvents btnsearch As Button
    Friend WithEvents imglstcrud As ImageList
    Friend WithEvents Label9 As Label
    Friend WithEvents txtpaymentrefno As TextBox
    Friend WithEvents lblpaymentrefno As Label
    Friend WithEvents cbopaymentmethods As ComboBox
    Friend WithEvents imglstpaging As ImageList
    Friend WithEvents mnudeleterecord As ToolStripMenuItem
    Friend WithEvents ctxmnu As ContextMenuStrip
    Friend WithEvents mnueditrecord As ToolStripMenuItem
    Friend WithEvents Label6 As Label
    Friend WithEvents lblbills As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Panel5 As Panel
    Friend WithEvents Panel4 As Panel
    Friend WithEvents btncancel As Button
    Friend WithEvents btnsave As Button
    Friend WithEvents txtdate As DateTimePicker
    Friend WithEvents Label2 As Label
    Friend WithEvents ShapeContainer3 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents RectangleShape3 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents tblmain As TableLayoutPanel
    Friend WithEvents ImageList1 As ImageList
    Friend WithEvents dtgrdbills As DataGridView
    Friend WithEvents dtgrdcredits As DataGridView
    Friend WithEvents chkcolumn As DataGridViewCheckBoxColumn
    Friend WithEvents invoice_date As DataGridViewTextBoxColumn
    Friend WithEvents invoice_no As DataGridViewTextBoxColumn
    Friend WithEvents original_amount As DataGridViewTextBoxColumn
    Friend WithEvents open_balance As DataGridViewTextBoxColumn
    Friend WithEvents payment_amount As DataGridViewTextBoxColumn
    Friend WithEvents lblpayments As Label
    Friend WithEvents lstpayments As ListView
    Friend WithEvents payment_id As ColumnHeader
    Friend WithEvents transaction_date As ColumnHeader
    Friend WithEvents payment_method As ColumnHeader
    Friend WithEvents payment_ref_no As ColumnHeader
    Friend WithEvents bank_name As ColumnHeader
    Friend WithEvents amount As ColumnHeader
    Friend WithEvents credit_amount As ColumnHeader
    Friend WithEvents Label1 As Label
    Friend WithEvents Button1 As Button
End Class
