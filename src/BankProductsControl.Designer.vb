<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BankProductsControl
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BankProductsControl))
        Me.mnueditrecord = New System.Windows.Forms.ToolStripMenuItem()
        Me.ctxmnu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnudeleterecord = New System.Windows.Forms.ToolStripMenuItem()
        Me.imglstpaging = New System.Windows.Forms.ImageList(Me.components)
        Me.imglstcrud = New System.Windows.Forms.ImageList(Me.components)
        Me.pnlfilter = New System.Windows.Forms.Panel()
        Me.status = New System.Windows.Forms.ColumnHeader()
        Me.lstrecords = New System.Windows.Forms.ListView()
        Me.client_id = New System.Windows.Forms.ColumnHeader()
        Me.office = New System.Windows.Forms.ColumnHeader()
        Me.client_name = New System.Windows.Forms.ColumnHeader()
        Me.client_telephone = New System.Windows.Forms.ColumnHeader()
        Me.tblmain = New System.Windows.Forms.TableLayoutPanel()
        Me.pnlfooter = New System.Windows.Forms.Panel()
        Me.tblfooter = New System.Windows.Forms.TableLayoutPanel()
        Me.btnadd = New System.Windows.Forms.Button()
        Me.usrctrlpagination = New SelmeLix.PaginationControl()
        Me.pnltop = New System.Windows.Forms.Panel()
        Me.pnllistview = New System.Windows.Forms.Panel()
        Me.tblfilter = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.pnlcurrency = New System.Windows.Forms.Panel()
        Me.cbocurrencies = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.imglstlv = New System.Windows.Forms.ImageList(Me.components)
        Me.Button4 = New System.Windows.Forms.Button()
        Me.txtsearchplaceholder = New System.Windows.Forms.TextBox()
        Me.txtsearch = New System.Windows.Forms.TextBox()
        Me.lblsharesproducts = New System.Windows.Forms.Label()
        Me.lblhighlight = New System.Windows.Forms.Label()
        Me.lblloansproducts = New System.Windows.Forms.Label()
        Me.lblsavingsproducts = New System.Windows.Forms.Label()
        Me.lbluititle = New System.Windows.Forms.Label()
        Me.ctxmnu.SuspendLayout()
        Me.pnlfilter.SuspendLayout()
        Me.tblmain.SuspendLayout()
        Me.pnlfooter.SuspendLayout()
        Me.tblfooter.SuspendLayout()
        Me.pnltop.SuspendLayout()
        Me.pnllistview.SuspendLayout()
        Me.tblfilter.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.pnlcurrency.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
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
        'imglstcrud
        '
        Me.imglstcrud.ImageStream = CType(resources.GetObject("imglstcrud.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imglstcrud.TransparentColor = System.Drawing.Color.Transparent
        Me.imglstcrud.Images.SetKeyName(0, "edit.png")
        Me.imglstcrud.Images.SetKeyName(1, "plus.png")
        Me.imglstcrud.Images.SetKeyName(2, "delete.png")
        Me.imglstcrud.Images.SetKeyName(3, "search.png")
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
        'status
        '
        Me.status.Text = "STATUS"
        '
        'lstrecords
        '
        Me.lstrecords.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lstrecords.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lstrecords.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.client_id, Me.office, Me.client_name, Me.client_telephone, Me.status})
        Me.lstrecords.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstrecords.FullRowSelect = True
        Me.lstrecords.GridLines = True
        Me.lstrecords.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lstrecords.HideSelection = False
        Me.lstrecords.Location = New System.Drawing.Point(7, 19)
        Me.lstrecords.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lstrecords.MultiSelect = False
        Me.lstrecords.Name = "lstrecords"
        Me.lstrecords.Size = New System.Drawing.Size(1053, 505)
        Me.lstrecords.TabIndex = 132
        Me.lstrecords.UseCompatibleStateImageBehavior = False
        Me.lstrecords.View = System.Windows.Forms.View.Details
        '
        'client_id
        '
        Me.client_id.Text = "CLIENT ID"
        '
        'office
        '
        Me.office.Text = "OFFICE"
        '
        'client_name
        '
        Me.client_name.Text = "CLIENT NAME"
        '
        'client_telephone
        '
        Me.client_telephone.Text = "TELEPHONE"
        '
        'tblmain
        '
        Me.tblmain.ColumnCount = 1
        Me.tblmain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblmain.Controls.Add(Me.pnlfooter, 0, 3)
        Me.tblmain.Controls.Add(Me.pnltop, 0, 0)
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
        Me.tblmain.Size = New System.Drawing.Size(1067, 738)
        Me.tblmain.TabIndex = 1
        '
        'pnlfooter
        '
        Me.pnlfooter.Controls.Add(Me.tblfooter)
        Me.pnlfooter.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlfooter.Location = New System.Drawing.Point(3, 679)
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
        Me.tblfooter.Controls.Add(Me.usrctrlpagination, 2, 0)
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
        Me.btnadd.ImageList = Me.imglstcrud
        Me.btnadd.Location = New System.Drawing.Point(13, 4)
        Me.btnadd.Margin = New System.Windows.Forms.Padding(13, 4, 4, 4)
        Me.btnadd.Name = "btnadd"
        Me.btnadd.Size = New System.Drawing.Size(80, 48)
        Me.btnadd.TabIndex = 143
        Me.btnadd.Text = "ADD"
        Me.btnadd.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnadd.UseVisualStyleBackColor = False
        '
        'usrctrlpagination
        '
        Me.usrctrlpagination.BackColor = System.Drawing.Color.White
        Me.usrctrlpagination.Dock = System.Windows.Forms.DockStyle.Fill
        Me.usrctrlpagination.Location = New System.Drawing.Point(581, 5)
        Me.usrctrlpagination.Margin = New System.Windows.Forms.Padding(5)
        Me.usrctrlpagination.Name = "usrctrlpagination"
        Me.usrctrlpagination.Size = New System.Drawing.Size(475, 46)
        Me.usrctrlpagination.TabIndex = 144
        '
        'pnltop
        '
        Me.pnltop.Controls.Add(Me.lblsharesproducts)
        Me.pnltop.Controls.Add(Me.lblhighlight)
        Me.pnltop.Controls.Add(Me.lblloansproducts)
        Me.pnltop.Controls.Add(Me.lblsavingsproducts)
        Me.pnltop.Controls.Add(Me.lbluititle)
        Me.pnltop.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnltop.Location = New System.Drawing.Point(3, 3)
        Me.pnltop.Name = "pnltop"
        Me.pnltop.Size = New System.Drawing.Size(1061, 80)
        Me.pnltop.TabIndex = 0
        '
        'pnllistview
        '
        Me.pnllistview.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.pnllistview.Controls.Add(Me.lstrecords)
        Me.pnllistview.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnllistview.Location = New System.Drawing.Point(0, 141)
        Me.pnllistview.Margin = New System.Windows.Forms.Padding(0)
        Me.pnllistview.Name = "pnllistview"
        Me.pnllistview.Size = New System.Drawing.Size(1067, 535)
        Me.pnllistview.TabIndex = 2
        '
        'tblfilter
        '
        Me.tblfilter.ColumnCount = 2
        Me.tblfilter.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.tblfilter.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 60.0!))
        Me.tblfilter.Controls.Add(Me.Panel7, 1, 0)
        Me.tblfilter.Controls.Add(Me.pnlcurrency, 0, 0)
        Me.tblfilter.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblfilter.Location = New System.Drawing.Point(0, 0)
        Me.tblfilter.Margin = New System.Windows.Forms.Padding(4)
        Me.tblfilter.Name = "tblfilter"
        Me.tblfilter.RowCount = 1
        Me.tblfilter.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblfilter.Size = New System.Drawing.Size(1067, 55)
        Me.tblfilter.TabIndex = 1
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.Button4)
        Me.Panel7.Controls.Add(Me.txtsearchplaceholder)
        Me.Panel7.Controls.Add(Me.txtsearch)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel7.Location = New System.Drawing.Point(430, 4)
        Me.Panel7.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(633, 47)
        Me.Panel7.TabIndex = 3
        '
        'pnlcurrency
        '
        Me.pnlcurrency.Controls.Add(Me.cbocurrencies)
        Me.pnlcurrency.Controls.Add(Me.Label5)
        Me.pnlcurrency.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlcurrency.Location = New System.Drawing.Point(4, 4)
        Me.pnlcurrency.Margin = New System.Windows.Forms.Padding(4)
        Me.pnlcurrency.Name = "pnlcurrency"
        Me.pnlcurrency.Size = New System.Drawing.Size(418, 47)
        Me.pnlcurrency.TabIndex = 4
        '
        'cbocurrencies
        '
        Me.cbocurrencies.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbocurrencies.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbocurrencies.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbocurrencies.FormattingEnabled = True
        Me.cbocurrencies.Items.AddRange(New Object() {"ALL", "CLIENTS", "SAVINGS", "LOANS", "SHARES"})
        Me.cbocurrencies.Location = New System.Drawing.Point(136, 13)
        Me.cbocurrencies.Margin = New System.Windows.Forms.Padding(4)
        Me.cbocurrencies.Name = "cbocurrencies"
        Me.cbocurrencies.Size = New System.Drawing.Size(276, 29)
        Me.cbocurrencies.TabIndex = 5
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label5.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(27, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(21, 18)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(108, 22)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Currency"
        '
        'BackgroundWorker1
        '
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "130884.png")
        Me.ImageList1.Images.SetKeyName(1, "130903.png")
        Me.ImageList1.Images.SetKeyName(2, "130882.png")
        Me.ImageList1.Images.SetKeyName(3, "fast backward.png")
        '
        'ImageList2
        '
        Me.ImageList2.ImageStream = CType(resources.GetObject("ImageList2.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList2.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList2.Images.SetKeyName(0, "edit.png")
        Me.ImageList2.Images.SetKeyName(1, "plus.png")
        Me.ImageList2.Images.SetKeyName(2, "delete.png")
        Me.ImageList2.Images.SetKeyName(3, "search-magnifier-symbol-of-interface.png")
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.ToolStripMenuItem2})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(174, 52)
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(173, 24)
        Me.ToolStripMenuItem1.Text = "Edit Record"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(173, 24)
        Me.ToolStripMenuItem2.Text = "Delete Record"
        '
        'imglstlv
        '
        Me.imglstlv.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.imglstlv.ImageSize = New System.Drawing.Size(24, 24)
        Me.imglstlv.TransparentColor = System.Drawing.Color.Transparent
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
        Me.Button4.ImageList = Me.imglstcrud
        Me.Button4.Location = New System.Drawing.Point(600, 7)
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
        Me.txtsearchplaceholder.Location = New System.Drawing.Point(22, 13)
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
        Me.txtsearch.Location = New System.Drawing.Point(10, 9)
        Me.txtsearch.Margin = New System.Windows.Forms.Padding(20, 4, 13, 4)
        Me.txtsearch.Name = "txtsearch"
        Me.txtsearch.Size = New System.Drawing.Size(590, 29)
        Me.txtsearch.TabIndex = 143
        '
        'lblsharesproducts
        '
        Me.lblsharesproducts.AutoSize = True
        Me.lblsharesproducts.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblsharesproducts.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblsharesproducts.Location = New System.Drawing.Point(310, 53)
        Me.lblsharesproducts.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblsharesproducts.Name = "lblsharesproducts"
        Me.lblsharesproducts.Size = New System.Drawing.Size(122, 18)
        Me.lblsharesproducts.TabIndex = 14
        Me.lblsharesproducts.Text = "Shares Products"
        '
        'lblhighlight
        '
        Me.lblhighlight.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblhighlight.BackColor = System.Drawing.Color.FromArgb(CType(CType(39, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.lblhighlight.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblhighlight.Location = New System.Drawing.Point(12, 76)
        Me.lblhighlight.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblhighlight.Name = "lblhighlight"
        Me.lblhighlight.Size = New System.Drawing.Size(147, 5)
        Me.lblhighlight.TabIndex = 13
        '
        'lblloansproducts
        '
        Me.lblloansproducts.AutoSize = True
        Me.lblloansproducts.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblloansproducts.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblloansproducts.Location = New System.Drawing.Point(169, 53)
        Me.lblloansproducts.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblloansproducts.Name = "lblloansproducts"
        Me.lblloansproducts.Size = New System.Drawing.Size(116, 18)
        Me.lblloansproducts.TabIndex = 12
        Me.lblloansproducts.Text = "Loans Products"
        '
        'lblsavingsproducts
        '
        Me.lblsavingsproducts.AutoSize = True
        Me.lblsavingsproducts.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblsavingsproducts.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblsavingsproducts.Location = New System.Drawing.Point(10, 53)
        Me.lblsavingsproducts.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblsavingsproducts.Name = "lblsavingsproducts"
        Me.lblsavingsproducts.Size = New System.Drawing.Size(129, 18)
        Me.lblsavingsproducts.TabIndex = 11
        Me.lblsavingsproducts.Text = "Savings Products"
        '
        'lbluititle
        '
        Me.lbluititle.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbluititle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.lbluititle.Location = New System.Drawing.Point(4, 0)
        Me.lbluititle.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbluititle.Name = "lbluititle"
        Me.lbluititle.Size = New System.Drawing.Size(639, 28)
        Me.lbluititle.TabIndex = 10
        Me.lbluititle.Text = "Product Management"
        '
        'BankProductsControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.tblmain)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = "usrctrlbankproducts"
        Me.Size = New System.Drawing.Size(1067, 738)
        Me.ctxmnu.ResumeLayout(False)
        Me.pnlfilter.ResumeLayout(False)
        Me.tblmain.ResumeLayout(False)
        Me.pnlfooter.ResumeLayout(False)
        Me.tblfooter.ResumeLayout(False)
        Me.pnltop.ResumeLayout(False)
        Me.pnltop.PerformLayout()
        Me.pnllistview.ResumeLayout(False)
        Me.tblfilter.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.pnlcurrency.ResumeLayout(False)
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents mnueditrecord As ToolStripMenuItem
    Friend WithEvents ctxmnu As ContextMenuStrip
    Friend WithEvents mnudeleterecord As ToolStripMenuItem
    Friend WithEvents imglstpaging As ImageList
    Friend WithEvents imglstcrud As ImageList
    Friend WithEvents pnlfilter As Panel
    Friend WithEvents status As ColumnHeader
    Friend WithEvents lstrecords As ListView
    Friend WithEvents client_id As ColumnHeader
    Friend WithEvents office As ColumnHeader
    Friend WithEvents client_name As ColumnHeader
    Friend WithEvents client_telephone As ColumnHeader
    Friend WithEvents tblmain As TableLayoutPanel
    Friend WithEvents pnlfooter As Panel
    Friend WithEvents tblfooter As TableLayoutPanel
    Friend WithEvents btnadd As Button
    Friend WithEvents usrctrlpagination As PaginationControl
    Friend WithEvents pnltop As Panel
    Friend WithEvents pnllistview As Panel
    Friend WithEvents tblfilter As TableLayoutPanel
    Friend WithEvents Panel7 As Panel
    Friend WithEvents pnlcurrency As Panel
    Friend WithEvents cbocurrencies As ComboBox
    Friend WithEvents Label5 As Label
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents ImageList1 As ImageList
    Friend WithEvents ImageList2 As ImageList
    Friend WithEvents ContextMenuStrip1 As ContextMenuStrip
    Friend WithEvents ToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As ToolStripMenuItem
    Friend WithEvents imglstlv As ImageList
    Friend WithEvents Button4 As Button
    Friend WithEvents txtsearchplaceholder As TextBox
    Friend WithEvents txtsearch As TextBox
    Friend WithEvents lblsharesproducts As Label
    Friend WithEvents lblhighlight As Label
    Friend WithEvents lblloansproducts As Label
    Friend WithEvents lblsavingsproducts As Label
    Friend WithEvents lbluititle As Label
End Class
