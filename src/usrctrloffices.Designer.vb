<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class usrctrloffices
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(usrctrloffices))
        Me.imglstcrud = New System.Windows.Forms.ImageList(Me.components)
        Me.imglstpaging = New System.Windows.Forms.ImageList(Me.components)
        Me.mnueditrecord = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnudeleterecord = New System.Windows.Forms.ToolStripMenuItem()
        Me.imglstlv = New System.Windows.Forms.ImageList(Me.components)
        Me.office_name = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.office_type = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.address = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ctxmnu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.pnlfilter = New System.Windows.Forms.Panel()
        Me.tblfilter = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.cboofficetype = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.txtsearchplaceholder = New System.Windows.Forms.TextBox()
        Me.txtsearch = New System.Windows.Forms.TextBox()
        Me.lstrecords = New System.Windows.Forms.ListView()
        Me.telephone = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.pnllistview = New System.Windows.Forms.Panel()
        Me.lbluititle = New System.Windows.Forms.Label()
        Me.pnltop = New System.Windows.Forms.Panel()
        Me.btnadd = New System.Windows.Forms.Button()
        Me.pnlfooter = New System.Windows.Forms.Panel()
        Me.tblfooter = New System.Windows.Forms.TableLayoutPanel()
        Me.usrctrlpagination = New SelmeLix.PaginationControl()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.ctxmnu.SuspendLayout()
        Me.pnlfilter.SuspendLayout()
        Me.tblfilter.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.pnllistview.SuspendLayout()
        Me.pnltop.SuspendLayout()
        Me.pnlfooter.SuspendLayout()
        Me.tblfooter.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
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
        Me.imglstcrud.Images.SetKeyName(4, "search.png")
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
        'office_name
        '
        Me.office_name.Text = "OFFICE NAME"
        Me.office_name.Width = 104
        '
        'office_type
        '
        Me.office_type.Text = "TYPE"
        Me.office_type.Width = 102
        '
        'address
        '
        Me.address.Text = "ADDRESS"
        Me.address.Width = 200
        '
        'ctxmnu
        '
        Me.ctxmnu.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ctxmnu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnueditrecord, Me.mnudeleterecord})
        Me.ctxmnu.Name = "ContextMenuStrip1"
        Me.ctxmnu.Size = New System.Drawing.Size(174, 52)
        '
        'pnlfilter
        '
        Me.pnlfilter.Controls.Add(Me.tblfilter)
        Me.pnlfilter.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlfilter.Location = New System.Drawing.Point(3, 89)
        Me.pnlfilter.Name = "pnlfilter"
        Me.pnlfilter.Size = New System.Drawing.Size(1061, 49)
        Me.pnlfilter.TabIndex = 3
        '
        'tblfilter
        '
        Me.tblfilter.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.tblfilter.ColumnCount = 3
        Me.tblfilter.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 49.5!))
        Me.tblfilter.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 1.0!))
        Me.tblfilter.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 49.5!))
        Me.tblfilter.Controls.Add(Me.Panel3, 0, 0)
        Me.tblfilter.Controls.Add(Me.Panel7, 2, 0)
        Me.tblfilter.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblfilter.Location = New System.Drawing.Point(0, 0)
        Me.tblfilter.Margin = New System.Windows.Forms.Padding(4)
        Me.tblfilter.Name = "tblfilter"
        Me.tblfilter.RowCount = 1
        Me.tblfilter.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblfilter.Size = New System.Drawing.Size(1061, 49)
        Me.tblfilter.TabIndex = 1
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.cboofficetype)
        Me.Panel3.Controls.Add(Me.Label5)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(4, 4)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(517, 41)
        Me.Panel3.TabIndex = 1
        '
        'cboofficetype
        '
        Me.cboofficetype.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboofficetype.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboofficetype.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboofficetype.FormattingEnabled = True
        Me.cboofficetype.Items.AddRange(New Object() {"ALL TYPES", "HEAD OFFICE", "BRANCH OFFICE"})
        Me.cboofficetype.Location = New System.Drawing.Point(136, 8)
        Me.cboofficetype.Margin = New System.Windows.Forms.Padding(4)
        Me.cboofficetype.Name = "cboofficetype"
        Me.cboofficetype.Size = New System.Drawing.Size(372, 29)
        Me.cboofficetype.TabIndex = 3
        '
        'Label5
        '
        Me.Label5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.Label5.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(27, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(17, 10)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(111, 25)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "Office Type"
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.Button4)
        Me.Panel7.Controls.Add(Me.txtsearchplaceholder)
        Me.Panel7.Controls.Add(Me.txtsearch)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel7.Location = New System.Drawing.Point(539, 4)
        Me.Panel7.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(518, 41)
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
        Me.Button4.ImageList = Me.imglstcrud
        Me.Button4.Location = New System.Drawing.Point(485, 5)
        Me.Button4.Margin = New System.Windows.Forms.Padding(4)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(29, 30)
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
        Me.txtsearchplaceholder.Location = New System.Drawing.Point(16, 12)
        Me.txtsearchplaceholder.Margin = New System.Windows.Forms.Padding(4)
        Me.txtsearchplaceholder.Name = "txtsearchplaceholder"
        Me.txtsearchplaceholder.Size = New System.Drawing.Size(273, 19)
        Me.txtsearchplaceholder.TabIndex = 2
        Me.txtsearchplaceholder.Text = "Enter text to search"
        '
        'txtsearch
        '
        Me.txtsearch.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtsearch.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtsearch.Font = New System.Drawing.Font("Segoe UI", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtsearch.Location = New System.Drawing.Point(6, 6)
        Me.txtsearch.Margin = New System.Windows.Forms.Padding(20, 4, 4, 4)
        Me.txtsearch.Name = "txtsearch"
        Me.txtsearch.Size = New System.Drawing.Size(478, 30)
        Me.txtsearch.TabIndex = 1
        '
        'lstrecords
        '
        Me.lstrecords.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lstrecords.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lstrecords.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.office_name, Me.office_type, Me.address, Me.telephone})
        Me.lstrecords.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstrecords.FullRowSelect = True
        Me.lstrecords.GridLines = True
        Me.lstrecords.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lstrecords.HideSelection = False
        Me.lstrecords.Location = New System.Drawing.Point(7, 19)
        Me.lstrecords.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lstrecords.MultiSelect = False
        Me.lstrecords.Name = "lstrecords"
        Me.lstrecords.Size = New System.Drawing.Size(1047, 499)
        Me.lstrecords.TabIndex = 132
        Me.lstrecords.UseCompatibleStateImageBehavior = False
        Me.lstrecords.View = System.Windows.Forms.View.Details
        '
        'telephone
        '
        Me.telephone.Text = "TELEPHONE"
        Me.telephone.Width = 182
        '
        'pnllistview
        '
        Me.pnllistview.Controls.Add(Me.lstrecords)
        Me.pnllistview.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnllistview.Location = New System.Drawing.Point(3, 144)
        Me.pnllistview.Name = "pnllistview"
        Me.pnllistview.Size = New System.Drawing.Size(1061, 529)
        Me.pnllistview.TabIndex = 2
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
        Me.lbluititle.Text = "Office Management"
        '
        'pnltop
        '
        Me.pnltop.Controls.Add(Me.lbluititle)
        Me.pnltop.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnltop.Location = New System.Drawing.Point(3, 3)
        Me.pnltop.Name = "pnltop"
        Me.pnltop.Size = New System.Drawing.Size(1061, 80)
        Me.pnltop.TabIndex = 0
        '
        'btnadd
        '
        Me.btnadd.BackColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.btnadd.FlatAppearance.BorderSize = 0
        Me.btnadd.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnadd.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnadd.ForeColor = System.Drawing.Color.White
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
        Me.tblfooter.ColumnCount = 3
        Me.tblfooter.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 41.55125!))
        Me.tblfooter.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 58.44875!))
        Me.tblfooter.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 489.0!))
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
        'usrctrlpagination
        '
        Me.usrctrlpagination.BackColor = System.Drawing.Color.White
        Me.usrctrlpagination.Dock = System.Windows.Forms.DockStyle.Fill
        Me.usrctrlpagination.Location = New System.Drawing.Point(576, 5)
        Me.usrctrlpagination.Margin = New System.Windows.Forms.Padding(5)
        Me.usrctrlpagination.Name = "usrctrlpagination"
        Me.usrctrlpagination.Size = New System.Drawing.Size(480, 46)
        Me.usrctrlpagination.TabIndex = 144
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.pnlfooter, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.pnltop, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.pnllistview, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.pnlfilter, 0, 1)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 4
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 86.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 55.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 62.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1067, 738)
        Me.TableLayoutPanel1.TabIndex = 1
        '
        'usrctrloffices
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "usrctrloffices"
        Me.Size = New System.Drawing.Size(1067, 738)
        Me.ctxmnu.ResumeLayout(False)
        Me.pnlfilter.ResumeLayout(False)
        Me.tblfilter.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.pnllistview.ResumeLayout(False)
        Me.pnltop.ResumeLayout(False)
        Me.pnlfooter.ResumeLayout(False)
        Me.tblfooter.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents imglstcrud As ImageList
    Friend WithEvents imglstpaging As ImageList
    Friend WithEvents mnueditrecord As ToolStripMenuItem
    Friend WithEvents mnudeleterecord As ToolStripMenuItem
    Friend WithEvents imglstlv As ImageList
    Friend WithEvents office_name As ColumnHeader
    Friend WithEvents office_type As ColumnHeader
    Friend WithEvents address As ColumnHeader
    Friend WithEvents ctxmnu As ContextMenuStrip
    Friend WithEvents pnlfilter As Panel
    Friend WithEvents lstrecords As ListView
    Friend WithEvents telephone As ColumnHeader
    Friend WithEvents pnllistview As Panel
    Friend WithEvents lbluititle As Label
    Friend WithEvents pnltop As Panel
    Friend WithEvents usrctrlpagination As PaginationControl
    Friend WithEvents btnadd As Button
    Friend WithEvents pnlfooter As Panel
    Friend WithEvents tblfooter As TableLayoutPanel
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents tblfilter As TableLayoutPanel
    Friend WithEvents Panel3 As Panel
    Friend WithEvents cboofficetype As ComboBox
    Friend WithEvents Label5 As Label
    Friend WithEvents Panel7 As Panel
    Friend WithEvents Button4 As Button
    Friend WithEvents txtsearchplaceholder As TextBox
    Friend WithEvents txtsearch As TextBox
End Class
