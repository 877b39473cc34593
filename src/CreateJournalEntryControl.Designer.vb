<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CreateJournalEntryControl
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CreateJournalEntryControl))
        Me.ItemsContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnudeleterow = New System.Windows.Forms.ToolStripMenuItem()
        Me.imglstpaging = New System.Windows.Forms.ImageList(Me.components)
        Me.ListViewImageList = New System.Windows.Forms.ImageList(Me.components)
        Me.lbluititle = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.tblfieldsdivision = New System.Windows.Forms.TableLayoutPanel()
        Me.pnldate = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtdate = New System.Windows.Forms.DateTimePicker()
        Me.pnloffice = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cbooffices = New System.Windows.Forms.ComboBox()
        Me.pnlcurrency = New System.Windows.Forms.Panel()
        Me.cbocurrencies = New System.Windows.Forms.ComboBox()
        Me.txtcredits = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtdebits = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.dtgrdexpenseitems = New System.Windows.Forms.DataGridView()
        Me.btncancel = New System.Windows.Forms.Button()
        Me.CrudImageList = New System.Windows.Forms.ImageList(Me.components)
        Me.btnsave = New System.Windows.Forms.Button()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.ShapeContainer3 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.RectangleShape3 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.tblmain = New System.Windows.Forms.TableLayoutPanel()
        Me.ItemsContextMenu.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.tblfieldsdivision.SuspendLayout()
        Me.pnldate.SuspendLayout()
        Me.pnloffice.SuspendLayout()
        Me.pnlcurrency.SuspendLayout()
        CType(Me.dtgrdexpenseitems, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        Me.tblmain.SuspendLayout()
        Me.SuspendLayout()
        '
        'ItemsContextMenu
        '
        Me.ItemsContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnudeleterow})
        Me.ItemsContextMenu.Name = "ContextMenuStrip1"
        Me.ItemsContextMenu.Size = New System.Drawing.Size(131, 26)
        '
        'mnudeleterow
        '
        Me.mnudeleterow.Name = "mnudeleterow"
        Me.mnudeleterow.Size = New System.Drawing.Size(130, 22)
        Me.mnudeleterow.Text = "Delete row"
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
        'ListViewImageList
        '
        Me.ListViewImageList.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.ListViewImageList.ImageSize = New System.Drawing.Size(24, 24)
        Me.ListViewImageList.TransparentColor = System.Drawing.Color.Transparent
        '
        'lbluititle
        '
        Me.lbluititle.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbluititle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.lbluititle.Location = New System.Drawing.Point(14, 31)
        Me.lbluititle.Name = "lbluititle"
        Me.lbluititle.Size = New System.Drawing.Size(479, 23)
        Me.lbluititle.TabIndex = 0
        Me.lbluititle.Text = "Create Journal Entry"
        '
        'Label14
        '
        Me.Label14.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label14.BackColor = System.Drawing.Color.White
        Me.Label14.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(27, Byte), Integer))
        Me.Label14.Location = New System.Drawing.Point(11, 4)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(85, 18)
        Me.Label14.TabIndex = 137
        Me.Label14.Text = "Currency"
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.White
        Me.Panel4.Controls.Add(Me.tblfieldsdivision)
        Me.Panel4.Controls.Add(Me.txtcredits)
        Me.Panel4.Controls.Add(Me.Label11)
        Me.Panel4.Controls.Add(Me.txtdebits)
        Me.Panel4.Controls.Add(Me.Label10)
        Me.Panel4.Controls.Add(Me.Label4)
        Me.Panel4.Controls.Add(Me.dtgrdexpenseitems)
        Me.Panel4.Controls.Add(Me.btncancel)
        Me.Panel4.Controls.Add(Me.btnsave)
        Me.Panel4.Controls.Add(Me.Panel5)
        Me.Panel4.Controls.Add(Me.ShapeContainer3)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(3, 3)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(794, 586)
        Me.Panel4.TabIndex = 131
        '
        'tblfieldsdivision
        '
        Me.tblfieldsdivision.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tblfieldsdivision.ColumnCount = 3
        Me.tblfieldsdivision.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
        Me.tblfieldsdivision.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 34.0!))
        Me.tblfieldsdivision.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
        Me.tblfieldsdivision.Controls.Add(Me.pnldate, 1, 0)
        Me.tblfieldsdivision.Controls.Add(Me.pnloffice, 0, 0)
        Me.tblfieldsdivision.Controls.Add(Me.pnlcurrency, 2, 0)
        Me.tblfieldsdivision.Location = New System.Drawing.Point(18, 130)
        Me.tblfieldsdivision.Margin = New System.Windows.Forms.Padding(0)
        Me.tblfieldsdivision.Name = "tblfieldsdivision"
        Me.tblfieldsdivision.RowCount = 1
        Me.tblfieldsdivision.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblfieldsdivision.Size = New System.Drawing.Size(747, 75)
        Me.tblfieldsdivision.TabIndex = 303
        '
        'pnldate
        '
        Me.pnldate.BackColor = System.Drawing.Color.White
        Me.pnldate.Controls.Add(Me.Label2)
        Me.pnldate.Controls.Add(Me.txtdate)
        Me.pnldate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnldate.Location = New System.Drawing.Point(246, 0)
        Me.pnldate.Margin = New System.Windows.Forms.Padding(0)
        Me.pnldate.Name = "pnldate"
        Me.pnldate.Size = New System.Drawing.Size(253, 75)
        Me.pnldate.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(27, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(42, 3)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(192, 18)
        Me.Label2.TabIndex = 134
        Me.Label2.Text = "Transaction Date"
        '
        'txtdate
        '
        Me.txtdate.CustomFormat = ""
        Me.txtdate.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtdate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txtdate.Location = New System.Drawing.Point(45, 35)
        Me.txtdate.MinDate = New Date(2001, 1, 1, 0, 0, 0, 0)
        Me.txtdate.Name = "txtdate"
        Me.txtdate.Size = New System.Drawing.Size(143, 23)
        Me.txtdate.TabIndex = 0
        '
        'pnloffice
        '
        Me.pnloffice.BackColor = System.Drawing.Color.White
        Me.pnloffice.Controls.Add(Me.Label3)
        Me.pnloffice.Controls.Add(Me.cbooffices)
        Me.pnloffice.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnloffice.Location = New System.Drawing.Point(0, 0)
        Me.pnloffice.Margin = New System.Windows.Forms.Padding(0)
        Me.pnloffice.Name = "pnloffice"
        Me.pnloffice.Size = New System.Drawing.Size(246, 75)
        Me.pnloffice.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.White
        Me.Label3.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(27, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(7, 6)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(91, 22)
        Me.Label3.TabIndex = 134
        Me.Label3.Text = "Office"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbooffices
        '
        Me.cbooffices.DropDownHeight = 150
        Me.cbooffices.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbooffices.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbooffices.FormattingEnabled = True
        Me.cbooffices.IntegralHeight = False
        Me.cbooffices.Items.AddRange(New Object() {"--NOT SELECTED--", "CASH", "CHEQUE", "MPESA", "PAYPAL", "CREDIT CARD"})
        Me.cbooffices.Location = New System.Drawing.Point(10, 36)
        Me.cbooffices.MaxDropDownItems = 15
        Me.cbooffices.Name = "cbooffices"
        Me.cbooffices.Size = New System.Drawing.Size(208, 25)
        Me.cbooffices.TabIndex = 139
        '
        'pnlcurrency
        '
        Me.pnlcurrency.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlcurrency.BackColor = System.Drawing.Color.White
        Me.pnlcurrency.Controls.Add(Me.Label14)
        Me.pnlcurrency.Controls.Add(Me.cbocurrencies)
        Me.pnlcurrency.Location = New System.Drawing.Point(499, 0)
        Me.pnlcurrency.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlcurrency.Name = "pnlcurrency"
        Me.pnlcurrency.Size = New System.Drawing.Size(248, 69)
        Me.pnlcurrency.TabIndex = 0
        '
        'cbocurrencies
        '
        Me.cbocurrencies.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbocurrencies.DropDownHeight = 150
        Me.cbocurrencies.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbocurrencies.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbocurrencies.FormattingEnabled = True
        Me.cbocurrencies.IntegralHeight = False
        Me.cbocurrencies.Items.AddRange(New Object() {"--NOT SELECTED--", "CASH", "CHEQUE", "MPESA", "PAYPAL", "CREDIT CARD"})
        Me.cbocurrencies.Location = New System.Drawing.Point(15, 34)
        Me.cbocurrencies.MaxDropDownItems = 15
        Me.cbocurrencies.Name = "cbocurrencies"
        Me.cbocurrencies.Size = New System.Drawing.Size(230, 25)
        Me.cbocurrencies.TabIndex = 140
        '
        'txtcredits
        '
        Me.txtcredits.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtcredits.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtcredits.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtcredits.Location = New System.Drawing.Point(648, 484)
        Me.txtcredits.Name = "txtcredits"
        Me.txtcredits.ReadOnly = True
        Me.txtcredits.Size = New System.Drawing.Size(114, 23)
        Me.txtcredits.TabIndex = 138
        Me.txtcredits.Text = "0.00"
        Me.txtcredits.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label11
        '
        Me.Label11.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label11.BackColor = System.Drawing.Color.White
        Me.Label11.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(27, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(519, 488)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(94, 18)
        Me.Label11.TabIndex = 139
        Me.Label11.Text = "Total Credits"
        '
        'txtdebits
        '
        Me.txtdebits.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtdebits.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtdebits.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtdebits.Location = New System.Drawing.Point(648, 458)
        Me.txtdebits.Name = "txtdebits"
        Me.txtdebits.ReadOnly = True
        Me.txtdebits.Size = New System.Drawing.Size(114, 23)
        Me.txtdebits.TabIndex = 137
        Me.txtdebits.Text = "0.00"
        Me.txtdebits.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label10
        '
        Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label10.BackColor = System.Drawing.Color.White
        Me.Label10.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(27, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(519, 462)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(98, 18)
        Me.Label10.TabIndex = 137
        Me.Label10.Text = "Total Debits"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.White
        Me.Label4.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(27, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(28, 222)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(192, 18)
        Me.Label4.TabIndex = 135
        Me.Label4.Text = "Journal Entry Items"
        '
        'dtgrdexpenseitems
        '
        Me.dtgrdexpenseitems.AllowUserToResizeColumns = False
        Me.dtgrdexpenseitems.AllowUserToResizeRows = False
        Me.dtgrdexpenseitems.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtgrdexpenseitems.BackgroundColor = System.Drawing.Color.White
        Me.dtgrdexpenseitems.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dtgrdexpenseitems.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dtgrdexpenseitems.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.dtgrdexpenseitems.Location = New System.Drawing.Point(31, 255)
        Me.dtgrdexpenseitems.Name = "dtgrdexpenseitems"
        Me.dtgrdexpenseitems.Size = New System.Drawing.Size(731, 197)
        Me.dtgrdexpenseitems.TabIndex = 302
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
        Me.btncancel.ImageList = Me.CrudImageList
        Me.btncancel.Location = New System.Drawing.Point(677, 540)
        Me.btncancel.Margin = New System.Windows.Forms.Padding(10, 3, 3, 3)
        Me.btncancel.Name = "btncancel"
        Me.btncancel.Size = New System.Drawing.Size(88, 33)
        Me.btncancel.TabIndex = 10
        Me.btncancel.Text = "&CANCEL"
        Me.btncancel.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btncancel.UseVisualStyleBackColor = False
        '
        'CrudImageList
        '
        Me.CrudImageList.ImageStream = CType(resources.GetObject("imglstcrud.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.CrudImageList.TransparentColor = System.Drawing.Color.Transparent
        Me.CrudImageList.Images.SetKeyName(0, "edit.png")
        Me.CrudImageList.Images.SetKeyName(1, "plus.png")
        Me.CrudImageList.Images.SetKeyName(2, "delete.png")
        Me.CrudImageList.Images.SetKeyName(3, "search-magnifier-symbol-of-interface.png")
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
        Me.btnsave.ImageList = Me.CrudImageList
        Me.btnsave.Location = New System.Drawing.Point(582, 540)
        Me.btnsave.Margin = New System.Windows.Forms.Padding(10, 3, 3, 3)
        Me.btnsave.Name = "btnsave"
        Me.btnsave.Size = New System.Drawing.Size(88, 33)
        Me.btnsave.TabIndex = 9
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
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(794, 88)
        Me.Panel5.TabIndex = 1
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
        Me.RectangleShape3.BackColor = System.Drawing.Color.Transparent
        Me.RectangleShape3.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.RectangleShape3.BorderColor = System.Drawing.SystemColors.ControlLight
        Me.RectangleShape3.CornerRadius = 10
        Me.RectangleShape3.Enabled = False
        Me.RectangleShape3.Location = New System.Drawing.Point(7, 96)
        Me.RectangleShape3.Name = "RectangleShape3"
        Me.RectangleShape3.Size = New System.Drawing.Size(775, 485)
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
        'CreateJournalEntryControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.tblmain)
        Me.Name = "usrctrlcreatejournalentry"
        Me.Size = New System.Drawing.Size(800, 600)
        Me.ItemsContextMenu.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.tblfieldsdivision.ResumeLayout(False)
        Me.pnldate.ResumeLayout(False)
        Me.pnloffice.ResumeLayout(False)
        Me.pnlcurrency.ResumeLayout(False)
        CType(Me.dtgrdexpenseitems, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        Me.tblmain.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ItemsContextMenu As ContextMenuStrip
    Friend WithEvents mnudeleterow As ToolStripMenuItem
    Friend WithEvents imglstpaging As ImageList
    Friend WithEvents ListViewImageList As ImageList
    Friend WithEvents lbluititle As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents Panel4 As Panel
    Friend WithEvents CrudImageList As ImageList
    Friend WithEvents txtcredits As TextBox
    Friend WithEvents Label11 As Label
    Friend WithEvents txtdebits As TextBox
    Friend WithEvents Label10 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents dtgrdexpenseitems As DataGridView
    Friend WithEvents Label3 As Label
    Friend WithEvents btncancel As Button
    Friend WithEvents btnsave As Button
    Friend WithEvents txtdate As DateTimePicker
    Friend WithEvents Label2 As Label
    Friend WithEvents Panel5 As Panel
    Friend WithEvents ShapeContainer3 As PowerPacks.ShapeContainer
    Friend WithEvents RectangleShape3 As PowerPacks.RectangleShape
    Friend WithEvents ImageList1 As ImageList
    Friend WithEvents tblmain As TableLayoutPanel
    Friend WithEvents cbooffices As ComboBox
    Friend WithEvents cbocurrencies As ComboBox
    Friend WithEvents tblfieldsdivision As TableLayoutPanel
    Friend WithEvents pnldate As Panel
    Friend WithEvents pnloffice As Panel
    Friend WithEvents pnlcurrency As Panel
End Class
