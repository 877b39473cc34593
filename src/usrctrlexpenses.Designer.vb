<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class usrctrlexpenses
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(usrctrlexpenses))
        Me.pnlfilter = New System.Windows.Forms.Panel()
        Me.TopPanel = New System.Windows.Forms.Panel()
        Me.tblmain = New System.Windows.Forms.TableLayoutPanel()
        Me.pnlfooter = New System.Windows.Forms.Panel()
        Me.tblfooter = New System.Windows.Forms.TableLayoutPanel()
        Me.btnadd = New System.Windows.Forms.Button()
        Me.PaginationControl = New SelmeLix.PaginationControl()
        Me.pnllistview = New System.Windows.Forms.Panel()
        Me.lstrecords = New System.Windows.Forms.ListView()
        Me.exp_date = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.exp_id = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.exp_type = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ref_no = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.vendor_name = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.exp_amount = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.PaidColumn = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.balance = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.RecordContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnueditrecord = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnudeleterecord = New System.Windows.Forms.ToolStripMenuItem()
        Me.ctxmnuexpensetype = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnucreatepaymentvoucher = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnucreatebill = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnupaybills = New System.Windows.Forms.ToolStripMenuItem()
        Me.ListViewImages = New System.Windows.Forms.ImageList(Me.components)
        Me.imglstpaging = New System.Windows.Forms.ImageList(Me.components)
        Me.CrudImages = New System.Windows.Forms.ImageList(Me.components)
        Me.lblhighlight = New System.Windows.Forms.Label()
        Me.lblexpenses = New System.Windows.Forms.Label()
        Me.lblvendors = New System.Windows.Forms.Label()
        Me.lbluititle = New System.Windows.Forms.Label()
        Me.tblfilter = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.cbovendortypes = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.ShapeContainer2 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.RectangleShape2 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.txtsearchplaceholder = New System.Windows.Forms.TextBox()
        Me.txtsearch = New System.Windows.Forms.TextBox()
        Me.pnlfilter.SuspendLayout()
        Me.TopPanel.SuspendLayout()
        Me.tblmain.SuspendLayout()
        Me.pnlfooter.SuspendLayout()
        Me.tblfooter.SuspendLayout()
        Me.pnllistview.SuspendLayout()
        Me.RecordContextMenu.SuspendLayout()
        Me.ctxmnuexpensetype.SuspendLayout()
        Me.tblfilter.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlfilter
        '
        Me.pnlfilter.Controls.Add(Me.tblfilter)
        Me.pnlfilter.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlfilter.Location = New System.Drawing.Point(0, 86)
        Me.pnlfilter.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlfilter.Name = "pnlfilter"
        Me.pnlfilter.Size = New System.Drawing.Size(1067, 55)
        Me.pnlfilter.TabIndex = 3
        '
        'TopPanel
        '
        Me.TopPanel.Controls.Add(Me.lblhighlight)
        Me.TopPanel.Controls.Add(Me.lblexpenses)
        Me.TopPanel.Controls.Add(Me.lblvendors)
        Me.TopPanel.Controls.Add(Me.lbluititle)
        Me.TopPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TopPanel.Location = New System.Drawing.Point(3, 3)
        Me.TopPanel.Name = "pnltop"
        Me.TopPanel.Size = New System.Drawing.Size(1061, 80)
        Me.TopPanel.TabIndex = 0
        '
        'tblmain
        '
        Me.tblmain.ColumnCount = 1
        Me.tblmain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblmain.Controls.Add(Me.pnlfooter, 0, 3)
        Me.tblmain.Controls.Add(Me.TopPanel, 0, 0)
        Me.tblmain.Controls.Add(Me.pnllistview, 0, 2)
        Me.tblmain.Controls.Add(Me.pnlfilter, 0, 1)
        Me.tblmain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblmain.Location = New System.Drawing.Point(0, 0)
        Me.tblmain.Margin = New System.Windows.Forms.Padding(0)
        Me.tblmain.Name = "tblmain"
        Me.tblmain.RowCount = 4
        Me.tblmain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 86.0!))
        Me.tblmain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 55.0!))
        Me.tblmain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblmain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 62.0!))
        Me.tblmain.Size = New System.Drawing.Size(1067, 788)
        Me.tblmain.TabIndex = 1
        '
        'pnlfooter
        '
        Me.pnlfooter.Controls.Add(Me.tblfooter)
        Me.pnlfooter.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlfooter.Location = New System.Drawing.Point(3, 729)
        Me.pnlfooter.Name = "pnlfooter"
        Me.pnlfooter.Size = New System.Drawing.Size(1061, 56)
        Me.pnlfooter.TabIndex = 2
        '
        'tblfooter
        '
        Me.tblfooter.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.tblfooter.ColumnCount = 3
        Me.tblfooter.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 41.55125!))
        Me.tblfooter.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 58.44875!))
        Me.tblfooter.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 484.0!))
        Me.tblfooter.Controls.Add(Me.btnadd, 0, 0)
        Me.tblfooter.Controls.Add(Me.PaginationControl, 2, 0)
        Me.tblfooter.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblfooter.Location = New System.Drawing.Point(0, 0)
        Me.tblfooter.Margin = New System.Windows.Forms.Padding(4)
        Me.tblfooter.Name = "tblfooter"
        Me.tblfooter.RowCount = 1
        Me.tblfooter.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblfooter.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 56.0!))
        Me.tblfooter.Size = New System.Drawing.Size(1061, 56)
        Me.tblfooter.TabIndex = 133
        '
        'btnadd
        '
        Me.btnadd.BackColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.btnadd.FlatAppearance.BorderSize = 0
        Me.btnadd.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnadd.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnadd.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.btnadd.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnadd.ImageKey = "(none)"
        Me.btnadd.Location = New System.Drawing.Point(13, 4)
        Me.btnadd.Margin = New System.Windows.Forms.Padding(13, 4, 4, 4)
        Me.btnadd.Name = "btnadd"
        Me.btnadd.Size = New System.Drawing.Size(80, 48)
        Me.btnadd.TabIndex = 143
        Me.btnadd.Text = "ADD"
        Me.btnadd.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnadd.UseVisualStyleBackColor = False
        '
        'PaginationControl
        '
        Me.PaginationControl.BackColor = System.Drawing.Color.White
        Me.PaginationControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PaginationControl.Location = New System.Drawing.Point(581, 5)
        Me.PaginationControl.Margin = New System.Windows.Forms.Padding(5)
        Me.PaginationControl.Name = "usrctrlpagination"
        Me.PaginationControl.Size = New System.Drawing.Size(475, 46)
        Me.PaginationControl.TabIndex = 144
        '
        'pnllistview
        '
        Me.pnllistview.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.pnllistview.Controls.Add(Me.lstrecords)
        Me.pnllistview.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnllistview.Location = New System.Drawing.Point(0, 141)
        Me.pnllistview.Margin = New System.Windows.Forms.Padding(0)
        Me.pnllistview.Name = "pnllistview"
        Me.pnllistview.Size = New System.Drawing.Size(1067, 585)
        Me.pnllistview.TabIndex = 2
        '
        'lstrecords
        '
        Me.lstrecords.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lstrecords.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lstrecords.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.exp_date, Me.exp_id, Me.exp_type, Me.ref_no, Me.vendor_name, Me.exp_amount, Me.PaidColumn, Me.balance})
        Me.lstrecords.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstrecords.FullRowSelect = True
        Me.lstrecords.GridLines = True
        Me.lstrecords.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lstrecords.HideSelection = False
        Me.lstrecords.Location = New System.Drawing.Point(11, 19)
        Me.lstrecords.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lstrecords.MultiSelect = False
        Me.lstrecords.Name = "lstrecords"
        Me.lstrecords.Size = New System.Drawing.Size(1053, 555)
        Me.lstrecords.TabIndex = 132
        Me.lstrecords.UseCompatibleStateImageBehavior = False
        Me.lstrecords.View = System.Windows.Forms.View.Details
        '
        'exp_date
        '
        Me.exp_date.Text = "DATE"
        Me.exp_date.Width = 110
        '
        'exp_id
        '
        Me.exp_id.Text = "EXPENSE ID"
        Me.exp_id.Width = 117
        '
        'exp_type
        '
        Me.exp_type.Text = "TYPE"
        Me.exp_type.Width = 131
        '
        'ref_no
        '
        Me.ref_no.Text = "REF. #"
        Me.ref_no.Width = 91
        '
        'vendor_name
        '
        Me.vendor_name.Text = "VENDOR NAME"
        Me.vendor_name.Width = 204
        '
        'exp_amount
        '
        Me.exp_amount.Text = "AMOUNT"
        Me.exp_amount.Width = 116
        '
        'PaidColumn
        '
        Me.PaidColumn.Text = "PAID"
        Me.PaidColumn.Width = 77
        '
        'balance
        '
        Me.balance.Text = "BALANCE"
        Me.balance.Width = 133
        '
        'RecordContextMenu
        '
        Me.RecordContextMenu.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.RecordContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnueditrecord, Me.mnudeleterecord})
        Me.RecordContextMenu.Name = "ContextMenuStrip1"
        Me.RecordContextMenu.Size = New System.Drawing.Size(174, 52)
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
        'ctxmnuexpensetype
        '
        Me.ctxmnuexpensetype.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ctxmnuexpensetype.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnucreatepaymentvoucher, Me.mnucreatebill, Me.mnupaybills})
        Me.ctxmnuexpensetype.Name = "ContextMenuStrip1"
        Me.ctxmnuexpensetype.Size = New System.Drawing.Size(239, 76)
        '
        'mnucreatepaymentvoucher
        '
        Me.mnucreatepaymentvoucher.Name = "mnucreatepaymentvoucher"
        Me.mnucreatepaymentvoucher.Size = New System.Drawing.Size(238, 24)
        Me.mnucreatepaymentvoucher.Text = "Create Payment Voucher"
        '
        'mnucreatebill
        '
        Me.mnucreatebill.Name = "mnucreatebill"
        Me.mnucreatebill.Size = New System.Drawing.Size(238, 24)
        Me.mnucreatebill.Text = "Create Bill"
        '
        'mnupaybills
        '
        Me.mnupaybills.Name = "mnupaybills"
        Me.mnupaybills.Size = New System.Drawing.Size(238, 24)
        Me.mnupaybills.Text = "Paybills"
        '
        'ListViewImages
        '
        Me.ListViewImages.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.ListViewImages.ImageSize = New System.Drawing.Size(24, 24)
        Me.ListViewImages.TransparentColor = System.Drawing.Color.Transparent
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
        'CrudImages
        '
        Me.CrudImages.ImageStream = CType(resources.GetObject("imglstcrud.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.CrudImages.TransparentColor = System.Drawing.Color.Transparent
        Me.CrudImages.Images.SetKeyName(0, "edit.png")
        Me.CrudImages.Images.SetKeyName(1, "plus.png")
        Me.CrudImages.Images.SetKeyName(2, "delete.png")
        Me.CrudImages.Images.SetKeyName(3, "search.png")
        '
        'lblhighlight
        '
        Me.lblhighlight.BackColor = System.Drawing.Color.FromArgb(CType(CType(39, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.lblhighlight.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblhighlight.Location = New System.Drawing.Point(13, 73)
        Me.lblhighlight.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblhighlight.Name = "lblhighlight"
        Me.lblhighlight.Size = New System.Drawing.Size(80, 5)
        Me.lblhighlight.TabIndex = 8
        '
        'lblexpenses
        '
        Me.lblexpenses.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblexpenses.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblexpenses.ForeColor = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(27, Byte), Integer))
        Me.lblexpenses.Location = New System.Drawing.Point(11, 51)
        Me.lblexpenses.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblexpenses.Name = "lblexpenses"
        Me.lblexpenses.Size = New System.Drawing.Size(87, 22)
        Me.lblexpenses.TabIndex = 7
        Me.lblexpenses.Text = "Expenses"
        Me.lblexpenses.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblvendors
        '
        Me.lblvendors.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblvendors.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblvendors.ForeColor = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(27, Byte), Integer))
        Me.lblvendors.Location = New System.Drawing.Point(103, 51)
        Me.lblvendors.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblvendors.Name = "lblvendors"
        Me.lblvendors.Size = New System.Drawing.Size(87, 22)
        Me.lblvendors.TabIndex = 6
        Me.lblvendors.Text = "Vendors"
        Me.lblvendors.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbluititle
        '
        Me.lbluititle.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbluititle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.lbluititle.Location = New System.Drawing.Point(3, 3)
        Me.lbluititle.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbluititle.Name = "lbluititle"
        Me.lbluititle.Size = New System.Drawing.Size(639, 28)
        Me.lbluititle.TabIndex = 5
        Me.lbluititle.Text = "Expenses Management"
        '
        'tblfilter
        '
        Me.tblfilter.ColumnCount = 3
        Me.tblfilter.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 49.0!))
        Me.tblfilter.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 2.0!))
        Me.tblfilter.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 49.0!))
        Me.tblfilter.Controls.Add(Me.Panel3, 0, 0)
        Me.tblfilter.Controls.Add(Me.Panel6, 1, 0)
        Me.tblfilter.Controls.Add(Me.Panel7, 2, 0)
        Me.tblfilter.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblfilter.Location = New System.Drawing.Point(0, 0)
        Me.tblfilter.Margin = New System.Windows.Forms.Padding(4)
        Me.tblfilter.Name = "tblfilter"
        Me.tblfilter.RowCount = 1
        Me.tblfilter.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblfilter.Size = New System.Drawing.Size(1067, 55)
        Me.tblfilter.TabIndex = 1
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.cbovendortypes)
        Me.Panel3.Controls.Add(Me.Label5)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(4, 4)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(514, 47)
        Me.Panel3.TabIndex = 1
        '
        'cbovendortypes
        '
        Me.cbovendortypes.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbovendortypes.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbovendortypes.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbovendortypes.FormattingEnabled = True
        Me.cbovendortypes.IntegralHeight = False
        Me.cbovendortypes.Location = New System.Drawing.Point(143, 11)
        Me.cbovendortypes.Margin = New System.Windows.Forms.Padding(4)
        Me.cbovendortypes.MaxDropDownItems = 15
        Me.cbovendortypes.Name = "cbovendortypes"
        Me.cbovendortypes.Size = New System.Drawing.Size(362, 29)
        Me.cbovendortypes.TabIndex = 3
        '
        'Label5
        '
        Me.Label5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label5.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(27, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(23, 7)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(112, 31)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "Vendor Type"
        '
        'Panel6
        '
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel6.Location = New System.Drawing.Point(526, 4)
        Me.Panel6.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(13, 47)
        Me.Panel6.TabIndex = 2
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.Button4)
        Me.Panel7.Controls.Add(Me.txtsearch)
        Me.Panel7.Controls.Add(Me.txtsearchplaceholder)
        Me.Panel7.Controls.Add(Me.ShapeContainer2)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel7.Location = New System.Drawing.Point(547, 4)
        Me.Panel7.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(516, 47)
        Me.Panel7.TabIndex = 3
        '
        'ShapeContainer2
        '
        Me.ShapeContainer2.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer2.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer2.Name = "ShapeContainer2"
        Me.ShapeContainer2.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.RectangleShape2})
        Me.ShapeContainer2.Size = New System.Drawing.Size(516, 47)
        Me.ShapeContainer2.TabIndex = 0
        Me.ShapeContainer2.TabStop = False
        '
        'RectangleShape2
        '
        Me.RectangleShape2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RectangleShape2.BorderColor = System.Drawing.SystemColors.AppWorkspace
        Me.RectangleShape2.CornerRadius = 3
        Me.RectangleShape2.Location = New System.Drawing.Point(3, 2)
        Me.RectangleShape2.Name = "RectangleShape2"
        Me.RectangleShape2.Size = New System.Drawing.Size(508, 41)
        '
        'Button4
        '
        Me.Button4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button4.BackColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.Button4.FlatAppearance.BorderSize = 0
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.ForeColor = System.Drawing.Color.White
        Me.Button4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button4.ImageKey = "search.png"
        Me.Button4.ImageList = Me.CrudImages
        Me.Button4.Location = New System.Drawing.Point(478, 9)
        Me.Button4.Margin = New System.Windows.Forms.Padding(4)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(29, 32)
        Me.Button4.TabIndex = 145
        Me.Button4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button4.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.Button4.UseVisualStyleBackColor = False
        '
        'txtsearchplaceholder
        '
        Me.txtsearchplaceholder.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtsearchplaceholder.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtsearchplaceholder.ForeColor = System.Drawing.Color.Gray
        Me.txtsearchplaceholder.Location = New System.Drawing.Point(24, 11)
        Me.txtsearchplaceholder.Margin = New System.Windows.Forms.Padding(4)
        Me.txtsearchplaceholder.Name = "txtsearchplaceholder"
        Me.txtsearchplaceholder.Size = New System.Drawing.Size(131, 19)
        Me.txtsearchplaceholder.TabIndex = 144
        Me.txtsearchplaceholder.Text = "Enter text to search"
        '
        'txtsearch
        '
        Me.txtsearch.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtsearch.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtsearch.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtsearch.Location = New System.Drawing.Point(16, 11)
        Me.txtsearch.Margin = New System.Windows.Forms.Padding(20, 4, 13, 4)
        Me.txtsearch.Name = "txtsearch"
        Me.txtsearch.Size = New System.Drawing.Size(462, 29)
        Me.txtsearch.TabIndex = 143
        '
        'usrctrlexpenses
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.tblmain)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = "usrctrlexpenses"
        Me.Size = New System.Drawing.Size(1067, 788)
        Me.pnlfilter.ResumeLayout(False)
        Me.TopPanel.ResumeLayout(False)
        Me.tblmain.ResumeLayout(False)
        Me.pnlfooter.ResumeLayout(False)
        Me.tblfooter.ResumeLayout(False)
        Me.pnllistview.ResumeLayout(False)
        Me.RecordContextMenu.ResumeLayout(False)
        Me.ctxmnuexpensetype.ResumeLayout(False)
        Me.tblfilter.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents pnlfilter As Panel
    Friend WithEvents TopPanel As Panel
    Friend WithEvents tblmain As TableLayoutPanel
    Friend WithEvents pnlfooter As Panel
    Friend WithEvents tblfooter As TableLayoutPanel
    Friend WithEvents btnadd As Button
    Friend WithEvents PaginationControl As SelmeLix.PaginationControl
    Friend WithEvents pnllistview As Panel
    Friend WithEvents lstrecords As ListView
    Friend WithEvents exp_date As ColumnHeader
    Friend WithEvents exp_id As ColumnHeader
    Friend WithEvents exp_type As ColumnHeader
    Friend WithEvents ref_no As ColumnHeader
    Friend WithEvents vendor_name As ColumnHeader
    Friend WithEvents exp_amount As ColumnHeader
    Friend WithEvents PaidColumn As ColumnHeader
    Friend WithEvents balance As ColumnHeader
    Friend WithEvents CrudImages As ImageList
    Friend WithEvents RecordContextMenu As ContextMenuStrip
    Friend WithEvents mnueditrecord As ToolStripMenuItem
    Friend WithEvents mnudeleterecord As ToolStripMenuItem
    Friend WithEvents ctxmnuexpensetype As ContextMenuStrip
    Friend WithEvents mnucreatepaymentvoucher As ToolStripMenuItem
    Friend WithEvents mnucreatebill As ToolStripMenuItem
    Friend WithEvents mnupaybills As ToolStripMenuItem
    Friend WithEvents ListViewImages As ImageList
    Friend WithEvents imglstpaging As ImageList
    Friend WithEvents lblhighlight As Label
    Friend WithEvents lblexpenses As Label
    Friend WithEvents lblvendors As Label
    Friend WithEvents lbluititle As Label
    Friend WithEvents tblfilter As TableLayoutPanel
    Friend WithEvents Panel3 As Panel
    Friend WithEvents cbovendortypes As ComboBox
    Friend WithEvents Label5 As Label
    Friend WithEvents Panel6 As Panel
    Friend WithEvents Panel7 As Panel
    Friend WithEvents ShapeContainer2 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents RectangleShape2 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents Button4 As Button
    Friend WithEvents txtsearch As TextBox
    Friend WithEvents txtsearchplaceholder As TextBox
End Class
