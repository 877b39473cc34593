<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class usrctrlaccounting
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(usrctrlaccounting))
        Me.ListViewImages = New System.Windows.Forms.ImageList(Me.components)
        Me.mnueditrecord = New System.Windows.Forms.ToolStripMenuItem()
        Me.ctxmnu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnudeleterecord = New System.Windows.Forms.ToolStripMenuItem()
        Me.imglstpaging = New System.Windows.Forms.ImageList(Me.components)
        Me.CrudImages = New System.Windows.Forms.ImageList(Me.components)
        Me.pnlfilter = New System.Windows.Forms.Panel()
        Me.tblfilter = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.cbooffices = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.txtsearchplaceholder = New System.Windows.Forms.TextBox()
        Me.txtsearch = New System.Windows.Forms.TextBox()
        Me.pnltop = New System.Windows.Forms.Panel()
        Me.lblglaccounts = New System.Windows.Forms.Label()
        Me.lblhighlight = New System.Windows.Forms.Label()
        Me.lbljournalentries = New System.Windows.Forms.Label()
        Me.lbluititle = New System.Windows.Forms.Label()
        Me.tblmain = New System.Windows.Forms.TableLayoutPanel()
        Me.pnlfooter = New System.Windows.Forms.Panel()
        Me.tblfooter = New System.Windows.Forms.TableLayoutPanel()
        Me.btnadd = New System.Windows.Forms.Button()
        Me.usrctrlpagination = New SelmeLix.PaginationControl()
        Me.pnllistview = New System.Windows.Forms.Panel()
        Me.lstrecords = New System.Windows.Forms.ListView()
        Me.exp_date = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.exp_id = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.TypeColumn = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ref_no = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.vendor_name = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.exp_amount = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.paid_amount = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.balance_amount = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ctxmnu.SuspendLayout()
        Me.pnlfilter.SuspendLayout()
        Me.tblfilter.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.pnltop.SuspendLayout()
        Me.tblmain.SuspendLayout()
        Me.pnlfooter.SuspendLayout()
        Me.tblfooter.SuspendLayout()
        Me.pnllistview.SuspendLayout()
        Me.SuspendLayout()
        '
        'ListViewImages
        '
        Me.ListViewImages.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.ListViewImages.ImageSize = New System.Drawing.Size(24, 24)
        Me.ListViewImages.TransparentColor = System.Drawing.Color.Transparent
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
        'CrudImages
        '
        Me.CrudImages.ImageStream = CType(resources.GetObject("imglstcrud.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.CrudImages.TransparentColor = System.Drawing.Color.Transparent
        Me.CrudImages.Images.SetKeyName(0, "edit.png")
        Me.CrudImages.Images.SetKeyName(1, "plus.png")
        Me.CrudImages.Images.SetKeyName(2, "delete.png")
        Me.CrudImages.Images.SetKeyName(3, "search.png")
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
        Me.tblfilter.ColumnCount = 3
        Me.tblfilter.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 49.49495!))
        Me.tblfilter.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 1.010101!))
        Me.tblfilter.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 49.49495!))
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
        Me.Panel3.Controls.Add(Me.cbooffices)
        Me.Panel3.Controls.Add(Me.Label5)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(4, 4)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(520, 47)
        Me.Panel3.TabIndex = 1
        '
        'cbooffices
        '
        Me.cbooffices.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbooffices.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbooffices.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbooffices.FormattingEnabled = True
        Me.cbooffices.IntegralHeight = False
        Me.cbooffices.Location = New System.Drawing.Point(143, 11)
        Me.cbooffices.Margin = New System.Windows.Forms.Padding(4)
        Me.cbooffices.MaxDropDownItems = 15
        Me.cbooffices.Name = "cbooffices"
        Me.cbooffices.Size = New System.Drawing.Size(368, 29)
        Me.cbooffices.TabIndex = 3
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
        Me.Label5.Text = "Offices"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel6
        '
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel6.Location = New System.Drawing.Point(532, 4)
        Me.Panel6.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(2, 47)
        Me.Panel6.TabIndex = 2
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.Button4)
        Me.Panel7.Controls.Add(Me.txtsearchplaceholder)
        Me.Panel7.Controls.Add(Me.txtsearch)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel7.Location = New System.Drawing.Point(542, 4)
        Me.Panel7.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(521, 47)
        Me.Panel7.TabIndex = 3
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
        Me.Button4.Location = New System.Drawing.Point(489, 9)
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
        Me.txtsearchplaceholder.Location = New System.Drawing.Point(30, 15)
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
        Me.txtsearch.Size = New System.Drawing.Size(475, 29)
        Me.txtsearch.TabIndex = 143
        '
        'pnltop
        '
        Me.pnltop.Controls.Add(Me.lblglaccounts)
        Me.pnltop.Controls.Add(Me.lblhighlight)
        Me.pnltop.Controls.Add(Me.lbljournalentries)
        Me.pnltop.Controls.Add(Me.lbluititle)
        Me.pnltop.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnltop.Location = New System.Drawing.Point(3, 3)
        Me.pnltop.Name = "pnltop"
        Me.pnltop.Size = New System.Drawing.Size(1061, 80)
        Me.pnltop.TabIndex = 0
        '
        'lblglaccounts
        '
        Me.lblglaccounts.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblglaccounts.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblglaccounts.ForeColor = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(27, Byte), Integer))
        Me.lblglaccounts.Location = New System.Drawing.Point(147, 50)
        Me.lblglaccounts.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblglaccounts.Name = "lblglaccounts"
        Me.lblglaccounts.Size = New System.Drawing.Size(161, 22)
        Me.lblglaccounts.TabIndex = 7
        Me.lblglaccounts.Text = "GL Accounts"
        Me.lblglaccounts.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblhighlight
        '
        Me.lblhighlight.BackColor = System.Drawing.Color.FromArgb(CType(CType(39, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.lblhighlight.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblhighlight.Location = New System.Drawing.Point(13, 73)
        Me.lblhighlight.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblhighlight.Name = "lblhighlight"
        Me.lblhighlight.Size = New System.Drawing.Size(131, 5)
        Me.lblhighlight.TabIndex = 8
        '
        'lbljournalentries
        '
        Me.lbljournalentries.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbljournalentries.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbljournalentries.ForeColor = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(27, Byte), Integer))
        Me.lbljournalentries.Location = New System.Drawing.Point(7, 50)
        Me.lbljournalentries.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbljournalentries.Name = "lbljournalentries"
        Me.lbljournalentries.Size = New System.Drawing.Size(136, 22)
        Me.lbljournalentries.TabIndex = 6
        Me.lbljournalentries.Text = "Journal Entries"
        Me.lbljournalentries.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbluititle
        '
        Me.lbluititle.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbluititle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.lbluititle.Location = New System.Drawing.Point(3, 2)
        Me.lbluititle.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbluititle.Name = "lbluititle"
        Me.lbluititle.Size = New System.Drawing.Size(639, 28)
        Me.lbluititle.TabIndex = 5
        Me.lbluititle.Text = "Accounting"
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
        Me.btnadd.ImageList = Me.CrudImages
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
        'lstrecords
        '
        Me.lstrecords.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lstrecords.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lstrecords.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.exp_date, Me.exp_id, Me.TypeColumn, Me.ref_no, Me.vendor_name, Me.exp_amount, Me.paid_amount, Me.balance_amount})
        Me.lstrecords.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstrecords.FullRowSelect = True
        Me.lstrecords.GridLines = True
        Me.lstrecords.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lstrecords.HideSelection = False
        Me.lstrecords.Location = New System.Drawing.Point(10, 18)
        Me.lstrecords.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lstrecords.MultiSelect = False
        Me.lstrecords.Name = "lstrecords"
        Me.lstrecords.Size = New System.Drawing.Size(1047, 499)
        Me.lstrecords.TabIndex = 133
        Me.lstrecords.UseCompatibleStateImageBehavior = False
        Me.lstrecords.View = System.Windows.Forms.View.Details
        '
        'exp_date
        '
        Me.exp_date.Text = "DATE"
        '
        'exp_id
        '
        Me.exp_id.Text = "EXPENSE ID"
        '
        'TypeColumn
        '
        Me.TypeColumn.Text = "TYPE"
        '
        'ref_no
        '
        Me.ref_no.Text = "REF. #"
        '
        'vendor_name
        '
        Me.vendor_name.Text = "VENDOR NAME"
        '
        'exp_amount
        '
        Me.exp_amount.Text = "AMOUNT"
        '
        'paid_amount
        '
        Me.paid_amount.Text = "PAID"
        '
        'balance_amount
        '
        Me.balance_amount.Text = "BALANCE"
        '
        'usrctrlaccounting
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.tblmain)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "usrctrlaccounting"
        Me.Size = New System.Drawing.Size(1067, 738)
        Me.ctxmnu.ResumeLayout(False)
        Me.pnlfilter.ResumeLayout(False)
        Me.tblfilter.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.pnltop.ResumeLayout(False)
        Me.tblmain.ResumeLayout(False)
        Me.pnlfooter.ResumeLayout(False)
        Me.tblfooter.ResumeLayout(False)
        Me.pnllistview.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents ListViewImages As ImageList
    Friend WithEvents mnueditrecord As ToolStripMenuItem
    Friend WithEvents ctxmnu As ContextMenuStrip
    Friend WithEvents mnudeleterecord As ToolStripMenuItem
    Friend WithEvents imglstpaging As ImageList
    Friend WithEvents CrudImages As ImageList
    Friend WithEvents pnlfilter As Panel
    Friend WithEvents pnltop As Panel
    Friend WithEvents tblmain As TableLayoutPanel
    Friend WithEvents pnlfooter As Panel
    Friend WithEvents tblfooter As TableLayoutPanel
    Friend WithEvents btnadd As Button
    Friend WithEvents usrctrlpagination As PaginationControl
    Friend WithEvents pnllistview As Panel
    Friend WithEvents lblglaccounts As Label
    Friend WithEvents lblhighlight As Label
    Friend WithEvents lbljournalentries As Label
    Friend WithEvents lbluititle As Label
    Friend WithEvents lstrecords As ListView
    Friend WithEvents tblfilter As TableLayoutPanel
    Friend WithEvents Panel3 As Panel
    Friend WithEvents cbooffices As ComboBox
    Friend WithEvents Label5 As Label
    Friend WithEvents Panel6 As Panel
    Friend WithEvents Panel7 As Panel
    Friend WithEvents exp_date As ColumnHeader
    Friend WithEvents exp_id As ColumnHeader
    Friend WithEvents TypeColumn As ColumnHeader
    Friend WithEvents ref_no As ColumnHeader
    Friend WithEvents vendor_name As ColumnHeader
    Friend WithEvents exp_amount As ColumnHeader
    Friend WithEvents paid_amount As ColumnHeader
    Friend WithEvents balance_amount As ColumnHeader
    Friend WithEvents Button4 As Button
    Friend WithEvents txtsearchplaceholder As TextBox
    Friend WithEvents txtsearch As TextBox
End Class
