<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class usrctrlextensions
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(usrctrlextensions))
        Me.pnlfilter = New System.Windows.Forms.Panel()
        Me.tblfilter = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.imglstcrud = New System.Windows.Forms.ImageList(Me.components)
        Me.txtsearchplaceholder = New System.Windows.Forms.TextBox()
        Me.txtsearch = New System.Windows.Forms.TextBox()
        Me.tblmain = New System.Windows.Forms.TableLayoutPanel()
        Me.pnlfooter = New System.Windows.Forms.Panel()
        Me.tblfooter = New System.Windows.Forms.TableLayoutPanel()
        Me.btnadd = New System.Windows.Forms.Button()
        Me.usrctrlpagination = New SelmeLix.PaginationControl()
        Me.pnltop = New System.Windows.Forms.Panel()
        Me.lblhighlight = New System.Windows.Forms.Label()
        Me.lblmpesa = New System.Windows.Forms.Label()
        Me.lblmessages = New System.Windows.Forms.Label()
        Me.lbluititle = New System.Windows.Forms.Label()
        Me.pnllistview = New System.Windows.Forms.Panel()
        Me.imglstpaging = New System.Windows.Forms.ImageList(Me.components)
        Me.ctxmnuexpensetype = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnucreatepaymentvoucher = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnucreatebill = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnupaybills = New System.Windows.Forms.ToolStripMenuItem()
        Me.ctxmnu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnueditrecord = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnudeleterecord = New System.Windows.Forms.ToolStripMenuItem()
        Me.imglstlv = New System.Windows.Forms.ImageList(Me.components)
        Me.lstrecords = New System.Windows.Forms.ListView()
        Me.ColumnZero = New System.Windows.Forms.ColumnHeader()
        Me.ColumnOne = New System.Windows.Forms.ColumnHeader()
        Me.ColumnTwo = New System.Windows.Forms.ColumnHeader()
        Me.ColumnThree = New System.Windows.Forms.ColumnHeader()
        Me.ColumnFour = New System.Windows.Forms.ColumnHeader()
        Me.ColumnFive = New System.Windows.Forms.ColumnHeader()
        Me.ColumnSix = New System.Windows.Forms.ColumnHeader()
        Me.lblsmsbalance = New System.Windows.Forms.Label()
        Me.pnlfilter.SuspendLayout()
        Me.tblfilter.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.tblmain.SuspendLayout()
        Me.pnlfooter.SuspendLayout()
        Me.tblfooter.SuspendLayout()
        Me.pnltop.SuspendLayout()
        Me.pnllistview.SuspendLayout()
        Me.ctxmnuexpensetype.SuspendLayout()
        Me.ctxmnu.SuspendLayout()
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
        'tblfilter
        '
        Me.tblfilter.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.tblfilter.ColumnCount = 1
        Me.tblfilter.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblfilter.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tblfilter.Controls.Add(Me.Panel7, 0, 0)
        Me.tblfilter.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblfilter.Location = New System.Drawing.Point(0, 0)
        Me.tblfilter.Margin = New System.Windows.Forms.Padding(0)
        Me.tblfilter.Name = "tblfilter"
        Me.tblfilter.RowCount = 1
        Me.tblfilter.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblfilter.Size = New System.Drawing.Size(1067, 55)
        Me.tblfilter.TabIndex = 2
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.Button4)
        Me.Panel7.Controls.Add(Me.txtsearchplaceholder)
        Me.Panel7.Controls.Add(Me.txtsearch)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel7.Location = New System.Drawing.Point(4, 4)
        Me.Panel7.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(1059, 47)
        Me.Panel7.TabIndex = 5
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
        Me.Button4.Location = New System.Drawing.Point(1027, 8)
        Me.Button4.Margin = New System.Windows.Forms.Padding(4)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(29, 32)
        Me.Button4.TabIndex = 142
        Me.Button4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button4.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.Button4.UseVisualStyleBackColor = False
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
        'txtsearchplaceholder
        '
        Me.txtsearchplaceholder.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtsearchplaceholder.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtsearchplaceholder.ForeColor = System.Drawing.Color.Gray
        Me.txtsearchplaceholder.Location = New System.Drawing.Point(17, 14)
        Me.txtsearchplaceholder.Margin = New System.Windows.Forms.Padding(4)
        Me.txtsearchplaceholder.Name = "txtsearchplaceholder"
        Me.txtsearchplaceholder.Size = New System.Drawing.Size(131, 19)
        Me.txtsearchplaceholder.TabIndex = 2
        Me.txtsearchplaceholder.Text = "Enter text to search"
        '
        'txtsearch
        '
        Me.txtsearch.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtsearch.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtsearch.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtsearch.Location = New System.Drawing.Point(9, 10)
        Me.txtsearch.Margin = New System.Windows.Forms.Padding(20, 4, 13, 4)
        Me.txtsearch.Name = "txtsearch"
        Me.txtsearch.Size = New System.Drawing.Size(1023, 29)
        Me.txtsearch.TabIndex = 1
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
        Me.tblfooter.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 485.0!))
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
        Me.usrctrlpagination.Location = New System.Drawing.Point(580, 5)
        Me.usrctrlpagination.Margin = New System.Windows.Forms.Padding(5)
        Me.usrctrlpagination.Name = "usrctrlpagination"
        Me.usrctrlpagination.Size = New System.Drawing.Size(476, 46)
        Me.usrctrlpagination.TabIndex = 144
        '
        'pnltop
        '
        Me.pnltop.Controls.Add(Me.lblsmsbalance)
        Me.pnltop.Controls.Add(Me.lblhighlight)
        Me.pnltop.Controls.Add(Me.lblmpesa)
        Me.pnltop.Controls.Add(Me.lblmessages)
        Me.pnltop.Controls.Add(Me.lbluititle)
        Me.pnltop.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnltop.Location = New System.Drawing.Point(3, 3)
        Me.pnltop.Name = "pnltop"
        Me.pnltop.Size = New System.Drawing.Size(1061, 80)
        Me.pnltop.TabIndex = 0
        '
        'lblhighlight
        '
        Me.lblhighlight.BackColor = System.Drawing.Color.FromArgb(CType(CType(39, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.lblhighlight.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblhighlight.Location = New System.Drawing.Point(14, 70)
        Me.lblhighlight.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblhighlight.Name = "lblhighlight"
        Me.lblhighlight.Size = New System.Drawing.Size(80, 5)
        Me.lblhighlight.TabIndex = 8
        '
        'lblmpesa
        '
        Me.lblmpesa.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblmpesa.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblmpesa.ForeColor = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(27, Byte), Integer))
        Me.lblmpesa.Location = New System.Drawing.Point(12, 48)
        Me.lblmpesa.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblmpesa.Name = "lblmpesa"
        Me.lblmpesa.Size = New System.Drawing.Size(87, 22)
        Me.lblmpesa.TabIndex = 7
        Me.lblmpesa.Text = "Mpesa"
        Me.lblmpesa.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblmessages
        '
        Me.lblmessages.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblmessages.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblmessages.ForeColor = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(27, Byte), Integer))
        Me.lblmessages.Location = New System.Drawing.Point(104, 48)
        Me.lblmessages.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblmessages.Name = "lblmessages"
        Me.lblmessages.Size = New System.Drawing.Size(97, 22)
        Me.lblmessages.TabIndex = 6
        Me.lblmessages.Text = "Messages"
        Me.lblmessages.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbluititle
        '
        Me.lbluititle.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbluititle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.lbluititle.Location = New System.Drawing.Point(4, 0)
        Me.lbluititle.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbluititle.Name = "lbluititle"
        Me.lbluititle.Size = New System.Drawing.Size(639, 28)
        Me.lbluititle.TabIndex = 5
        Me.lbluititle.Text = "Extensions Management"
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
        'imglstpaging
        '
        Me.imglstpaging.ImageStream = CType(resources.GetObject("imglstpaging.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imglstpaging.TransparentColor = System.Drawing.Color.Transparent
        Me.imglstpaging.Images.SetKeyName(0, "130884.png")
        Me.imglstpaging.Images.SetKeyName(1, "130903.png")
        Me.imglstpaging.Images.SetKeyName(2, "130882.png")
        Me.imglstpaging.Images.SetKeyName(3, "fast backward.png")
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
        'imglstlv
        '
        Me.imglstlv.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.imglstlv.ImageSize = New System.Drawing.Size(24, 24)
        Me.imglstlv.TransparentColor = System.Drawing.Color.Transparent
        '
        'lstrecords
        '
        Me.lstrecords.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lstrecords.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lstrecords.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnZero, Me.ColumnOne, Me.ColumnTwo, Me.ColumnThree, Me.ColumnFour, Me.ColumnFive, Me.ColumnSix})
        Me.lstrecords.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstrecords.FullRowSelect = True
        Me.lstrecords.GridLines = True
        Me.lstrecords.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lstrecords.HideSelection = False
        Me.lstrecords.Location = New System.Drawing.Point(7, 15)
        Me.lstrecords.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lstrecords.MultiSelect = False
        Me.lstrecords.Name = "lstrecords"
        Me.lstrecords.Size = New System.Drawing.Size(1053, 505)
        Me.lstrecords.TabIndex = 133
        Me.lstrecords.UseCompatibleStateImageBehavior = False
        Me.lstrecords.View = System.Windows.Forms.View.Details
        '
        'ColumnZero
        '
        Me.ColumnZero.Text = "COL 0"
        Me.ColumnZero.Width = 92
        '
        'ColumnOne
        '
        Me.ColumnOne.Text = "COL 1"
        '
        'ColumnTwo
        '
        Me.ColumnTwo.Text = "COL 2"
        '
        'ColumnThree
        '
        Me.ColumnThree.Text = "COL 3"
        '
        'ColumnFour
        '
        Me.ColumnFour.Text = "COL 4"
        '
        'ColumnFive
        '
        Me.ColumnFive.Text = "COL 5"
        '
        'ColumnSix
        '
        Me.ColumnSix.Text = "COL 6"
        '
        'lblsmsbalance
        '
        Me.lblsmsbalance.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblsmsbalance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblsmsbalance.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.lblsmsbalance.Location = New System.Drawing.Point(652, 48)
        Me.lblsmsbalance.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblsmsbalance.Name = "lblsmsbalance"
        Me.lblsmsbalance.Size = New System.Drawing.Size(404, 28)
        Me.lblsmsbalance.TabIndex = 9
        Me.lblsmsbalance.Text = "."
        Me.lblsmsbalance.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'usrctrlextensions
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.tblmain)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "usrctrlextensions"
        Me.Size = New System.Drawing.Size(1067, 738)
        Me.pnlfilter.ResumeLayout(False)
        Me.tblfilter.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.tblmain.ResumeLayout(False)
        Me.pnlfooter.ResumeLayout(False)
        Me.tblfooter.ResumeLayout(False)
        Me.pnltop.ResumeLayout(False)
        Me.pnllistview.ResumeLayout(False)
        Me.ctxmnuexpensetype.ResumeLayout(False)
        Me.ctxmnu.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents pnlfilter As Windows.Forms.Panel
    Friend WithEvents tblmain As Windows.Forms.TableLayoutPanel
    Friend WithEvents pnlfooter As Windows.Forms.Panel
    Friend WithEvents tblfooter As Windows.Forms.TableLayoutPanel
    Friend WithEvents btnadd As Windows.Forms.Button
    Friend WithEvents usrctrlpagination As PaginationControl
    Friend WithEvents pnltop As Windows.Forms.Panel
    Friend WithEvents pnllistview As Windows.Forms.Panel
    Friend WithEvents lblhighlight As Windows.Forms.Label
    Friend WithEvents lblmpesa As Windows.Forms.Label
    Friend WithEvents lblmessages As Windows.Forms.Label
    Friend WithEvents lbluititle As Windows.Forms.Label
    Friend WithEvents tblfilter As Windows.Forms.TableLayoutPanel
    Friend WithEvents Panel7 As Windows.Forms.Panel
    Friend WithEvents Button4 As Windows.Forms.Button
    Friend WithEvents txtsearchplaceholder As Windows.Forms.TextBox
    Friend WithEvents txtsearch As Windows.Forms.TextBox
    Friend WithEvents imglstcrud As Windows.Forms.ImageList
    Friend WithEvents imglstpaging As Windows.Forms.ImageList
    Friend WithEvents ctxmnuexpensetype As Windows.Forms.ContextMenuStrip
    Friend WithEvents mnucreatepaymentvoucher As Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnucreatebill As Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnupaybills As Windows.Forms.ToolStripMenuItem
    Friend WithEvents ctxmnu As Windows.Forms.ContextMenuStrip
    Friend WithEvents mnueditrecord As Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnudeleterecord As Windows.Forms.ToolStripMenuItem
    Friend WithEvents imglstlv As Windows.Forms.ImageList
    Friend WithEvents lstrecords As Windows.Forms.ListView
    Friend WithEvents ColumnZero As Windows.Forms.ColumnHeader
    Friend WithEvents ColumnOne As Windows.Forms.ColumnHeader
    Friend WithEvents ColumnTwo As Windows.Forms.ColumnHeader
    Friend WithEvents ColumnThree As Windows.Forms.ColumnHeader
    Friend WithEvents ColumnFour As Windows.Forms.ColumnHeader
    Friend WithEvents ColumnFive As Windows.Forms.ColumnHeader
    Friend WithEvents ColumnSix As Windows.Forms.ColumnHeader
    Friend WithEvents lblsmsbalance As Windows.Forms.Label
End Class
