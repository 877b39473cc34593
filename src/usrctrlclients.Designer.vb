<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class usrctrlclients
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(usrctrlclients))
        Me.tblmain = New System.Windows.Forms.TableLayoutPanel()
        Me.pnlfooter = New System.Windows.Forms.Panel()
        Me.tblfooter = New System.Windows.Forms.TableLayoutPanel()
        Me.btnadd = New System.Windows.Forms.Button()
        Me.imglstcrud = New System.Windows.Forms.ImageList(Me.components)
        Me.PaginationControl = New SelmeLix.PaginationControl()
        Me.pnltop = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblclients = New System.Windows.Forms.Label()
        Me.lbluititle = New System.Windows.Forms.Label()
        Me.pnllistview = New System.Windows.Forms.Panel()
        Me.lstrecords = New System.Windows.Forms.ListView()
        Me.client_id = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.office = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.client_name = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.client_telephone = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.status = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.pnlfilter = New System.Windows.Forms.Panel()
        Me.tblfilter = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.cbooffices = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.cboaccountstatus = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.txtsearchplaceholder = New System.Windows.Forms.TextBox()
        Me.txtsearch = New System.Windows.Forms.TextBox()
        Me.imglstpaging = New System.Windows.Forms.ImageList(Me.components)
        Me.ctxmnu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnueditrecord = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnudeleterecord = New System.Windows.Forms.ToolStripMenuItem()
        Me.imglstlv = New System.Windows.Forms.ImageList(Me.components)
        Me.tblmain.SuspendLayout()
        Me.pnlfooter.SuspendLayout()
        Me.tblfooter.SuspendLayout()
        Me.pnltop.SuspendLayout()
        Me.pnllistview.SuspendLayout()
        Me.pnlfilter.SuspendLayout()
        Me.tblfilter.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.ctxmnu.SuspendLayout()
        Me.SuspendLayout()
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
        Me.tblmain.Size = New System.Drawing.Size(800, 600)
        Me.tblmain.TabIndex = 0
        '
        'pnlfooter
        '
        Me.pnlfooter.Controls.Add(Me.tblfooter)
        Me.pnlfooter.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlfooter.Location = New System.Drawing.Point(3, 541)
        Me.pnlfooter.Name = "pnlfooter"
        Me.pnlfooter.Size = New System.Drawing.Size(794, 56)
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
        Me.tblfooter.Size = New System.Drawing.Size(794, 56)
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
        'imglstcrud
        '
        Me.imglstcrud.ImageStream = CType(resources.GetObject("imglstcrud.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imglstcrud.TransparentColor = System.Drawing.Color.Transparent
        Me.imglstcrud.Images.SetKeyName(0, "edit.png")
        Me.imglstcrud.Images.SetKeyName(1, "plus.png")
        Me.imglstcrud.Images.SetKeyName(2, "delete.png")
        Me.imglstcrud.Images.SetKeyName(3, "search.png")
        '
        'PaginationControl
        '
        Me.PaginationControl.BackColor = System.Drawing.Color.White
        Me.PaginationControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PaginationControl.Location = New System.Drawing.Point(314, 5)
        Me.PaginationControl.Margin = New System.Windows.Forms.Padding(5)
        Me.PaginationControl.Name = "usrctrlpagination"
        Me.PaginationControl.Size = New System.Drawing.Size(475, 46)
        Me.PaginationControl.TabIndex = 144
        '
        'pnltop
        '
        Me.pnltop.Controls.Add(Me.Label4)
        Me.pnltop.Controls.Add(Me.lblclients)
        Me.pnltop.Controls.Add(Me.lbluititle)
        Me.pnltop.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnltop.Location = New System.Drawing.Point(3, 3)
        Me.pnltop.Name = "pnltop"
        Me.pnltop.Size = New System.Drawing.Size(794, 80)
        Me.pnltop.TabIndex = 0
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(39, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(11, 73)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(53, 5)
        Me.Label4.TabIndex = 7
        '
        'lblclients
        '
        Me.lblclients.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblclients.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblclients.Location = New System.Drawing.Point(9, 50)
        Me.lblclients.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblclients.Name = "lblclients"
        Me.lblclients.Size = New System.Drawing.Size(71, 22)
        Me.lblclients.TabIndex = 6
        Me.lblclients.Text = "Clients"
        '
        'lbluititle
        '
        Me.lbluititle.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbluititle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.lbluititle.Location = New System.Drawing.Point(5, 2)
        Me.lbluititle.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbluititle.Name = "lbluititle"
        Me.lbluititle.Size = New System.Drawing.Size(639, 28)
        Me.lbluititle.TabIndex = 5
        Me.lbluititle.Text = "Client Management"
        '
        'pnllistview
        '
        Me.pnllistview.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.pnllistview.Controls.Add(Me.lstrecords)
        Me.pnllistview.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnllistview.Location = New System.Drawing.Point(0, 141)
        Me.pnllistview.Margin = New System.Windows.Forms.Padding(0)
        Me.pnllistview.Name = "pnllistview"
        Me.pnllistview.Size = New System.Drawing.Size(800, 397)
        Me.pnllistview.TabIndex = 2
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
        Me.lstrecords.Size = New System.Drawing.Size(786, 367)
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
        'status
        '
        Me.status.Text = "STATUS"
        '
        'pnlfilter
        '
        Me.pnlfilter.Controls.Add(Me.tblfilter)
        Me.pnlfilter.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlfilter.Location = New System.Drawing.Point(0, 86)
        Me.pnlfilter.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlfilter.Name = "pnlfilter"
        Me.pnlfilter.Size = New System.Drawing.Size(800, 55)
        Me.pnlfilter.TabIndex = 3
        '
        'tblfilter
        '
        Me.tblfilter.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.tblfilter.ColumnCount = 4
        Me.tblfilter.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
        Me.tblfilter.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
        Me.tblfilter.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 1.0!))
        Me.tblfilter.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
        Me.tblfilter.Controls.Add(Me.Panel3, 0, 0)
        Me.tblfilter.Controls.Add(Me.Panel6, 1, 0)
        Me.tblfilter.Controls.Add(Me.Panel7, 3, 0)
        Me.tblfilter.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblfilter.Location = New System.Drawing.Point(0, 0)
        Me.tblfilter.Margin = New System.Windows.Forms.Padding(0)
        Me.tblfilter.Name = "tblfilter"
        Me.tblfilter.RowCount = 1
        Me.tblfilter.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblfilter.Size = New System.Drawing.Size(800, 55)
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
        Me.Panel3.Size = New System.Drawing.Size(256, 47)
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
        Me.cbooffices.Location = New System.Drawing.Point(89, 10)
        Me.cbooffices.Margin = New System.Windows.Forms.Padding(4)
        Me.cbooffices.MaxDropDownItems = 15
        Me.cbooffices.Name = "cbooffices"
        Me.cbooffices.Size = New System.Drawing.Size(162, 29)
        Me.cbooffices.TabIndex = 3
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label5.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(27, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(10, 10)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(71, 22)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "Office"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.cboaccountstatus)
        Me.Panel6.Controls.Add(Me.Label6)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel6.Location = New System.Drawing.Point(268, 4)
        Me.Panel6.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(256, 47)
        Me.Panel6.TabIndex = 2
        '
        'cboaccountstatus
        '
        Me.cboaccountstatus.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboaccountstatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboaccountstatus.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboaccountstatus.FormattingEnabled = True
        Me.cboaccountstatus.Location = New System.Drawing.Point(84, 10)
        Me.cboaccountstatus.Margin = New System.Windows.Forms.Padding(4)
        Me.cboaccountstatus.Name = "cboaccountstatus"
        Me.cboaccountstatus.Size = New System.Drawing.Size(167, 29)
        Me.cboaccountstatus.TabIndex = 4
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label6.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(27, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(4, 10)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(72, 22)
        Me.Label6.TabIndex = 3
        Me.Label6.Text = "Status"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.Button4)
        Me.Panel7.Controls.Add(Me.txtsearchplaceholder)
        Me.Panel7.Controls.Add(Me.txtsearch)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel7.Location = New System.Drawing.Point(540, 4)
        Me.Panel7.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(256, 47)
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
        Me.Button4.Location = New System.Drawing.Point(224, 8)
        Me.Button4.Margin = New System.Windows.Forms.Padding(4)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(29, 32)
        Me.Button4.TabIndex = 142
        Me.Button4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button4.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.Button4.UseVisualStyleBackColor = False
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
        Me.txtsearch.Size = New System.Drawing.Size(220, 29)
        Me.txtsearch.TabIndex = 1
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
        'usrctrlclients
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.tblmain)
        Me.Name = "usrctrlclients"
        Me.Size = New System.Drawing.Size(800, 600)
        Me.tblmain.ResumeLayout(False)
        Me.pnlfooter.ResumeLayout(False)
        Me.tblfooter.ResumeLayout(False)
        Me.pnltop.ResumeLayout(False)
        Me.pnllistview.ResumeLayout(False)
        Me.pnlfilter.ResumeLayout(False)
        Me.tblfilter.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.ctxmnu.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents tblmain As TableLayoutPanel
    Friend WithEvents pnlfooter As Panel
    Friend WithEvents pnltop As Panel
    Friend WithEvents pnllistview As Panel
    Friend WithEvents lstrecords As ListView
    Friend WithEvents Label4 As Label
    Friend WithEvents lblclients As Label
    Friend WithEvents lbluititle As Label
    Friend WithEvents pnlfilter As Panel
    Friend WithEvents tblfilter As TableLayoutPanel
    Friend WithEvents Panel3 As Panel
    Friend WithEvents cbooffices As ComboBox
    Friend WithEvents Label5 As Label
    Friend WithEvents Panel6 As Panel
    Friend WithEvents cboaccountstatus As ComboBox
    Friend WithEvents Label6 As Label
    Friend WithEvents Panel7 As Panel
    Friend WithEvents Button4 As Button
    Friend WithEvents txtsearchplaceholder As TextBox
    Friend WithEvents txtsearch As TextBox
    Friend WithEvents imglstpaging As ImageList
    Friend WithEvents ctxmnu As ContextMenuStrip
    Friend WithEvents mnueditrecord As ToolStripMenuItem
    Friend WithEvents mnudeleterecord As ToolStripMenuItem
    Friend WithEvents imglstlv As ImageList
    Friend WithEvents imglstcrud As ImageList
    Friend WithEvents tblfooter As TableLayoutPanel
    Friend WithEvents btnadd As Button
    Friend WithEvents PaginationControl As SelmeLix.PaginationControl
    Friend WithEvents client_id As ColumnHeader
    Friend WithEvents office As ColumnHeader
    Friend WithEvents client_name As ColumnHeader
    Friend WithEvents client_telephone As ColumnHeader
    Friend WithEvents status As ColumnHeader
End Class
