<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CreateSavingsProductControl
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CreateSavingsProductControl))
        Me.RecordContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnueditrecord = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnudeleterecord = New System.Windows.Forms.ToolStripMenuItem()
        Me.imglstpaging = New System.Windows.Forms.ImageList(Me.components)
        Me.ListViewImages = New System.Windows.Forms.ImageList(Me.components)
        Me.lbluititle = New System.Windows.Forms.Label()
        Me.CrudImages = New System.Windows.Forms.ImageList(Me.components)
        Me.txtproductname = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.txtdescription = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtmaxamountperwithdrawal = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.btncancel = New System.Windows.Forms.Button()
        Me.btnsave = New System.Windows.Forms.Button()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.LinkLabel4 = New System.Windows.Forms.LinkLabel()
        Me.cbointerestexpense = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtdormancyperiod = New System.Windows.Forms.TextBox()
        Me.lstrecords = New System.Windows.Forms.ListView()
        Me.Charge_Name = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Charge_Type = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.frequency = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Time_Of_Charge = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Amount_or_Rate = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.cbocurrencies = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.cbosavingscontrol = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.cbointerestcalculationmethod = New System.Windows.Forms.ComboBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtmininterestearningbalance = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.cbointerestpostingperiod = New System.Windows.Forms.ComboBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.cbointerestcompoundingperiod = New System.Windows.Forms.ComboBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtannualinterestrate = New System.Windows.Forms.TextBox()
        Me.txtminoperatingbalance = New System.Windows.Forms.TextBox()
        Me.ShapeContainer3 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.RectangleShape3 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.tblmain = New System.Windows.Forms.TableLayoutPanel()
        Me.RecordContextMenu.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.tblmain.SuspendLayout()
        Me.SuspendLayout()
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
        'imglstpaging
        '
        Me.imglstpaging.ImageStream = CType(resources.GetObject("imglstpaging.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imglstpaging.TransparentColor = System.Drawing.Color.Transparent
        Me.imglstpaging.Images.SetKeyName(0, "130884.png")
        Me.imglstpaging.Images.SetKeyName(1, "130903.png")
        Me.imglstpaging.Images.SetKeyName(2, "130882.png")
        Me.imglstpaging.Images.SetKeyName(3, "fast backward.png")
        '
        'ListViewImages
        '
        Me.ListViewImages.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.ListViewImages.ImageSize = New System.Drawing.Size(24, 24)
        Me.ListViewImages.TransparentColor = System.Drawing.Color.Transparent
        '
        'lbluititle
        '
        Me.lbluititle.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbluititle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.lbluititle.Location = New System.Drawing.Point(19, 38)
        Me.lbluititle.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbluititle.Name = "lbluititle"
        Me.lbluititle.Size = New System.Drawing.Size(639, 28)
        Me.lbluititle.TabIndex = 0
        Me.lbluititle.Text = "Create Savings Product"
        '
        'CrudImages
        '
        Me.CrudImages.ImageStream = CType(resources.GetObject("imglstcrud.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.CrudImages.TransparentColor = System.Drawing.Color.Transparent
        Me.CrudImages.Images.SetKeyName(0, "edit.png")
        Me.CrudImages.Images.SetKeyName(1, "plus.png")
        Me.CrudImages.Images.SetKeyName(2, "delete.png")
        Me.CrudImages.Images.SetKeyName(3, "search-magnifier-symbol-of-interface.png")
        '
        'txtproductname
        '
        Me.txtproductname.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtproductname.Location = New System.Drawing.Point(41, 181)
        Me.txtproductname.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtproductname.Name = "txtproductname"
        Me.txtproductname.Size = New System.Drawing.Size(315, 27)
        Me.txtproductname.TabIndex = 0
        '
        'Label9
        '
        Me.Label9.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label9.BackColor = System.Drawing.Color.White
        Me.Label9.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Gray
        Me.Label9.Location = New System.Drawing.Point(389, 225)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(305, 22)
        Me.Label9.TabIndex = 137
        Me.Label9.Text = "Minimum operating balance"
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
        'txtdescription
        '
        Me.txtdescription.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtdescription.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtdescription.Location = New System.Drawing.Point(395, 178)
        Me.txtdescription.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtdescription.Name = "txtdescription"
        Me.txtdescription.Size = New System.Drawing.Size(291, 27)
        Me.txtdescription.TabIndex = 1
        '
        'Label8
        '
        Me.Label8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label8.BackColor = System.Drawing.Color.White
        Me.Label8.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Gray
        Me.Label8.Location = New System.Drawing.Point(388, 151)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(256, 22)
        Me.Label8.TabIndex = 135
        Me.Label8.Text = "Description"
        '
        'txtmaxamountperwithdrawal
        '
        Me.txtmaxamountperwithdrawal.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtmaxamountperwithdrawal.Location = New System.Drawing.Point(41, 256)
        Me.txtmaxamountperwithdrawal.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtmaxamountperwithdrawal.Name = "txtmaxamountperwithdrawal"
        Me.txtmaxamountperwithdrawal.Size = New System.Drawing.Size(315, 27)
        Me.txtmaxamountperwithdrawal.TabIndex = 3
        Me.txtmaxamountperwithdrawal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.White
        Me.Label7.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Gray
        Me.Label7.Location = New System.Drawing.Point(37, 229)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(319, 22)
        Me.Label7.TabIndex = 136
        Me.Label7.Text = "Maximum amount per withdrawal"
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.BackColor = System.Drawing.Color.White
        Me.Label6.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Gray
        Me.Label6.Location = New System.Drawing.Point(720, 150)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(256, 22)
        Me.Label6.TabIndex = 135
        Me.Label6.Text = "Dormany Period(Days)"
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.BackColor = System.Drawing.Color.White
        Me.Label4.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Gray
        Me.Label4.Location = New System.Drawing.Point(720, 229)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(87, 22)
        Me.Label4.TabIndex = 135
        Me.Label4.Text = "APR(%)"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.White
        Me.Label3.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Gray
        Me.Label3.Location = New System.Drawing.Point(37, 146)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(288, 41)
        Me.Label3.TabIndex = 134
        Me.Label3.Text = "Product name"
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
        Me.btncancel.ImageList = Me.CrudImages
        Me.btncancel.Location = New System.Drawing.Point(919, 666)
        Me.btncancel.Margin = New System.Windows.Forms.Padding(13, 4, 4, 4)
        Me.btncancel.Name = "btncancel"
        Me.btncancel.Size = New System.Drawing.Size(117, 41)
        Me.btncancel.TabIndex = 15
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
        Me.btnsave.ImageList = Me.CrudImages
        Me.btnsave.Location = New System.Drawing.Point(792, 666)
        Me.btnsave.Margin = New System.Windows.Forms.Padding(13, 4, 4, 4)
        Me.btnsave.Name = "btnsave"
        Me.btnsave.Size = New System.Drawing.Size(117, 41)
        Me.btnsave.TabIndex = 14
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
        Me.Panel5.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(1059, 108)
        Me.Panel5.TabIndex = 1
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.Panel4.Controls.Add(Me.LinkLabel4)
        Me.Panel4.Controls.Add(Me.cbointerestexpense)
        Me.Panel4.Controls.Add(Me.Label2)
        Me.Panel4.Controls.Add(Me.txtdormancyperiod)
        Me.Panel4.Controls.Add(Me.lstrecords)
        Me.Panel4.Controls.Add(Me.cbocurrencies)
        Me.Panel4.Controls.Add(Me.Label11)
        Me.Panel4.Controls.Add(Me.cbosavingscontrol)
        Me.Panel4.Controls.Add(Me.Label10)
        Me.Panel4.Controls.Add(Me.cbointerestcalculationmethod)
        Me.Panel4.Controls.Add(Me.Label17)
        Me.Panel4.Controls.Add(Me.txtmininterestearningbalance)
        Me.Panel4.Controls.Add(Me.Label16)
        Me.Panel4.Controls.Add(Me.cbointerestpostingperiod)
        Me.Panel4.Controls.Add(Me.Label15)
        Me.Panel4.Controls.Add(Me.cbointerestcompoundingperiod)
        Me.Panel4.Controls.Add(Me.Label14)
        Me.Panel4.Controls.Add(Me.txtannualinterestrate)
        Me.Panel4.Controls.Add(Me.txtminoperatingbalance)
        Me.Panel4.Controls.Add(Me.txtproductname)
        Me.Panel4.Controls.Add(Me.Label9)
        Me.Panel4.Controls.Add(Me.txtdescription)
        Me.Panel4.Controls.Add(Me.Label8)
        Me.Panel4.Controls.Add(Me.txtmaxamountperwithdrawal)
        Me.Panel4.Controls.Add(Me.Label7)
        Me.Panel4.Controls.Add(Me.Label6)
        Me.Panel4.Controls.Add(Me.Label4)
        Me.Panel4.Controls.Add(Me.Label3)
        Me.Panel4.Controls.Add(Me.btncancel)
        Me.Panel4.Controls.Add(Me.btnsave)
        Me.Panel4.Controls.Add(Me.Panel5)
        Me.Panel4.Controls.Add(Me.ShapeContainer3)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(4, 4)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(1059, 720)
        Me.Panel4.TabIndex = 131
        '
        'LinkLabel4
        '
        Me.LinkLabel4.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel4.LinkColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.LinkLabel4.Location = New System.Drawing.Point(37, 442)
        Me.LinkLabel4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LinkLabel4.Name = "LinkLabel4"
        Me.LinkLabel4.Size = New System.Drawing.Size(68, 18)
        Me.LinkLabel4.TabIndex = 321
        Me.LinkLabel4.TabStop = True
        Me.LinkLabel4.Text = "Charges"
        '
        'cbointerestexpense
        '
        Me.cbointerestexpense.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbointerestexpense.DropDownHeight = 150
        Me.cbointerestexpense.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbointerestexpense.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbointerestexpense.FormattingEnabled = True
        Me.cbointerestexpense.IntegralHeight = False
        Me.cbointerestexpense.Location = New System.Drawing.Point(724, 400)
        Me.cbointerestexpense.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cbointerestexpense.MaxDropDownItems = 15
        Me.cbointerestexpense.Name = "cbointerestexpense"
        Me.cbointerestexpense.Size = New System.Drawing.Size(309, 29)
        Me.cbointerestexpense.TabIndex = 12
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Gray
        Me.Label2.Location = New System.Drawing.Point(724, 370)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(303, 22)
        Me.Label2.TabIndex = 144
        Me.Label2.Text = "Interest expense"
        '
        'txtdormancyperiod
        '
        Me.txtdormancyperiod.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtdormancyperiod.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtdormancyperiod.Location = New System.Drawing.Point(725, 178)
        Me.txtdormancyperiod.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtdormancyperiod.Name = "txtdormancyperiod"
        Me.txtdormancyperiod.Size = New System.Drawing.Size(308, 27)
        Me.txtdormancyperiod.TabIndex = 2
        Me.txtdormancyperiod.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lstrecords
        '
        Me.lstrecords.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lstrecords.CheckBoxes = True
        Me.lstrecords.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.Charge_Name, Me.Charge_Type, Me.frequency, Me.Time_Of_Charge, Me.Amount_or_Rate})
        Me.lstrecords.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstrecords.ForeColor = System.Drawing.Color.Black
        Me.lstrecords.FullRowSelect = True
        Me.lstrecords.GridLines = True
        Me.lstrecords.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lstrecords.HideSelection = False
        Me.lstrecords.Location = New System.Drawing.Point(41, 471)
        Me.lstrecords.Margin = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.lstrecords.MultiSelect = False
        Me.lstrecords.Name = "lstrecords"
        Me.lstrecords.Size = New System.Drawing.Size(992, 186)
        Me.lstrecords.TabIndex = 13
        Me.lstrecords.UseCompatibleStateImageBehavior = False
        Me.lstrecords.View = System.Windows.Forms.View.Details
        '
        'Charge_Name
        '
        Me.Charge_Name.Text = "CHARGE NAME"
        Me.Charge_Name.Width = 230
        '
        'Charge_Type
        '
        Me.Charge_Type.Text = "CHARGE TYPE"
        Me.Charge_Type.Width = 195
        '
        'frequency
        '
        Me.frequency.Text = "FREQUENCY"
        '
        'Time_Of_Charge
        '
        Me.Time_Of_Charge.Text = "TIME OF CHARGE"
        Me.Time_Of_Charge.Width = 174
        '
        'Amount_or_Rate
        '
        Me.Amount_or_Rate.Text = "AMOUNT OR RATE"
        Me.Amount_or_Rate.Width = 108
        '
        'cbocurrencies
        '
        Me.cbocurrencies.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbocurrencies.DropDownHeight = 150
        Me.cbocurrencies.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbocurrencies.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbocurrencies.FormattingEnabled = True
        Me.cbocurrencies.IntegralHeight = False
        Me.cbocurrencies.Location = New System.Drawing.Point(792, 252)
        Me.cbocurrencies.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cbocurrencies.MaxDropDownItems = 15
        Me.cbocurrencies.Name = "cbocurrencies"
        Me.cbocurrencies.Size = New System.Drawing.Size(241, 29)
        Me.cbocurrencies.TabIndex = 6
        '
        'Label11
        '
        Me.Label11.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label11.BackColor = System.Drawing.Color.White
        Me.Label11.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Gray
        Me.Label11.Location = New System.Drawing.Point(788, 225)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(101, 22)
        Me.Label11.TabIndex = 143
        Me.Label11.Text = "Currency"
        '
        'cbosavingscontrol
        '
        Me.cbosavingscontrol.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbosavingscontrol.DropDownHeight = 150
        Me.cbosavingscontrol.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbosavingscontrol.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbosavingscontrol.FormattingEnabled = True
        Me.cbosavingscontrol.IntegralHeight = False
        Me.cbosavingscontrol.Location = New System.Drawing.Point(395, 398)
        Me.cbosavingscontrol.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cbosavingscontrol.MaxDropDownItems = 15
        Me.cbosavingscontrol.Name = "cbosavingscontrol"
        Me.cbosavingscontrol.Size = New System.Drawing.Size(291, 29)
        Me.cbosavingscontrol.TabIndex = 11
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.White
        Me.Label10.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Gray
        Me.Label10.Location = New System.Drawing.Point(391, 368)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(161, 22)
        Me.Label10.TabIndex = 142
        Me.Label10.Text = "Savings Control"
        '
        'cbointerestcalculationmethod
        '
        Me.cbointerestcalculationmethod.DropDownHeight = 150
        Me.cbointerestcalculationmethod.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbointerestcalculationmethod.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbointerestcalculationmethod.FormattingEnabled = True
        Me.cbointerestcalculationmethod.IntegralHeight = False
        Me.cbointerestcalculationmethod.Items.AddRange(New Object() {"SELECT METHOD", "AVERAGE BALANCE", "MINIMUM BALANCE", "NONE"})
        Me.cbointerestcalculationmethod.Location = New System.Drawing.Point(41, 398)
        Me.cbointerestcalculationmethod.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cbointerestcalculationmethod.MaxDropDownItems = 15
        Me.cbointerestcalculationmethod.Name = "cbointerestcalculationmethod"
        Me.cbointerestcalculationmethod.Size = New System.Drawing.Size(313, 29)
        Me.cbointerestcalculationmethod.TabIndex = 10
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.White
        Me.Label17.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Gray
        Me.Label17.Location = New System.Drawing.Point(37, 368)
        Me.Label17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(293, 22)
        Me.Label17.TabIndex = 141
        Me.Label17.Text = "Interest calculation method"
        '
        'txtmininterestearningbalance
        '
        Me.txtmininterestearningbalance.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtmininterestearningbalance.Location = New System.Drawing.Point(41, 329)
        Me.txtmininterestearningbalance.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtmininterestearningbalance.Name = "txtmininterestearningbalance"
        Me.txtmininterestearningbalance.Size = New System.Drawing.Size(315, 27)
        Me.txtmininterestearningbalance.TabIndex = 7
        Me.txtmininterestearningbalance.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.White
        Me.Label16.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Gray
        Me.Label16.Location = New System.Drawing.Point(37, 299)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(335, 22)
        Me.Label16.TabIndex = 139
        Me.Label16.Text = "Minimum interest earning balance"
        '
        'cbointerestpostingperiod
        '
        Me.cbointerestpostingperiod.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbointerestpostingperiod.DropDownHeight = 150
        Me.cbointerestpostingperiod.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbointerestpostingperiod.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbointerestpostingperiod.FormattingEnabled = True
        Me.cbointerestpostingperiod.IntegralHeight = False
        Me.cbointerestpostingperiod.Items.AddRange(New Object() {"SELECT PERIOD", "MONTHLY", "QUARTERLY", "SEMI-ANNUALLY", "ANNUALLY", "NONE"})
        Me.cbointerestpostingperiod.Location = New System.Drawing.Point(725, 324)
        Me.cbointerestpostingperiod.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cbointerestpostingperiod.MaxDropDownItems = 15
        Me.cbointerestpostingperiod.Name = "cbointerestpostingperiod"
        Me.cbointerestpostingperiod.Size = New System.Drawing.Size(308, 29)
        Me.cbointerestpostingperiod.TabIndex = 9
        '
        'Label15
        '
        Me.Label15.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label15.BackColor = System.Drawing.Color.White
        Me.Label15.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Gray
        Me.Label15.Location = New System.Drawing.Point(721, 299)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(305, 22)
        Me.Label15.TabIndex = 139
        Me.Label15.Text = "Interest posting period"
        '
        'cbointerestcompoundingperiod
        '
        Me.cbointerestcompoundingperiod.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbointerestcompoundingperiod.DropDownHeight = 150
        Me.cbointerestcompoundingperiod.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbointerestcompoundingperiod.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbointerestcompoundingperiod.FormattingEnabled = True
        Me.cbointerestcompoundingperiod.IntegralHeight = False
        Me.cbointerestcompoundingperiod.Items.AddRange(New Object() {"SELECT PERIOD", "DAILY", "MONTHLY", "NONE"})
        Me.cbointerestcompoundingperiod.Location = New System.Drawing.Point(392, 324)
        Me.cbointerestcompoundingperiod.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cbointerestcompoundingperiod.MaxDropDownItems = 15
        Me.cbointerestcompoundingperiod.Name = "cbointerestcompoundingperiod"
        Me.cbointerestcompoundingperiod.Size = New System.Drawing.Size(293, 29)
        Me.cbointerestcompoundingperiod.TabIndex = 8
        '
        'Label14
        '
        Me.Label14.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label14.BackColor = System.Drawing.Color.White
        Me.Label14.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Gray
        Me.Label14.Location = New System.Drawing.Point(388, 299)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(293, 22)
        Me.Label14.TabIndex = 139
        Me.Label14.Text = "Interest compounding period"
        '
        'txtannualinterestrate
        '
        Me.txtannualinterestrate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtannualinterestrate.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtannualinterestrate.Location = New System.Drawing.Point(725, 255)
        Me.txtannualinterestrate.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtannualinterestrate.Name = "txtannualinterestrate"
        Me.txtannualinterestrate.Size = New System.Drawing.Size(57, 27)
        Me.txtannualinterestrate.TabIndex = 5
        Me.txtannualinterestrate.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtminoperatingbalance
        '
        Me.txtminoperatingbalance.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtminoperatingbalance.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtminoperatingbalance.Location = New System.Drawing.Point(395, 256)
        Me.txtminoperatingbalance.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtminoperatingbalance.Name = "txtminoperatingbalance"
        Me.txtminoperatingbalance.Size = New System.Drawing.Size(291, 27)
        Me.txtminoperatingbalance.TabIndex = 4
        Me.txtminoperatingbalance.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ShapeContainer3
        '
        Me.ShapeContainer3.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer3.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer3.Name = "ShapeContainer3"
        Me.ShapeContainer3.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.RectangleShape3})
        Me.ShapeContainer3.Size = New System.Drawing.Size(1059, 720)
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
        Me.RectangleShape3.Size = New System.Drawing.Size(1050, 624)
        '
        'tblmain
        '
        Me.tblmain.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.tblmain.ColumnCount = 1
        Me.tblmain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblmain.Controls.Add(Me.Panel4, 0, 0)
        Me.tblmain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblmain.Location = New System.Drawing.Point(0, 0)
        Me.tblmain.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.tblmain.Name = "tblmain"
        Me.tblmain.RowCount = 2
        Me.tblmain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblmain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 10.0!))
        Me.tblmain.Size = New System.Drawing.Size(1067, 738)
        Me.tblmain.TabIndex = 137
        '
        'CreateSavingsProductControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.tblmain)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = "CreateSavingsProductControl"
        Me.Size = New System.Drawing.Size(1067, 738)
        Me.RecordContextMenu.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.tblmain.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents RecordContextMenu As ContextMenuStrip
    Friend WithEvents mnueditrecord As ToolStripMenuItem
    Friend WithEvents mnudeleterecord As ToolStripMenuItem
    Friend WithEvents imglstpaging As ImageList
    Friend WithEvents ListViewImages As ImageList
    Friend WithEvents lbluititle As Label
    Friend WithEvents CrudImages As ImageList
    Friend WithEvents txtproductname As TextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents ImageList1 As ImageList
    Friend WithEvents txtdescription As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents txtmaxamountperwithdrawal As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents btncancel As Button
    Friend WithEvents btnsave As Button
    Friend WithEvents Panel5 As Panel
    Friend WithEvents Panel4 As Panel
    Friend WithEvents ShapeContainer3 As PowerPacks.ShapeContainer
    Friend WithEvents RectangleShape3 As PowerPacks.RectangleShape
    Friend WithEvents tblmain As TableLayoutPanel
    Friend WithEvents Label14 As Label
    Friend WithEvents txtannualinterestrate As TextBox
    Friend WithEvents txtminoperatingbalance As TextBox
    Friend WithEvents cbointerestcompoundingperiod As ComboBox
    Friend WithEvents cbointerestpostingperiod As ComboBox
    Friend WithEvents Label15 As Label
    Friend WithEvents txtmininterestearningbalance As TextBox
    Friend WithEvents Label16 As Label
    Friend WithEvents cbocurrencies As ComboBox
    Friend WithEvents Label11 As Label
    Friend WithEvents cbosavingscontrol As ComboBox
    Friend WithEvents Label10 As Label
    Friend WithEvents cbointerestcalculationmethod As ComboBox
    Friend WithEvents Label17 As Label
    Friend WithEvents lstrecords As ListView
    Friend WithEvents Charge_Type As ColumnHeader
    Friend WithEvents Charge_Name As ColumnHeader
    Friend WithEvents Amount_or_Rate As ColumnHeader
    Friend WithEvents Time_Of_Charge As ColumnHeader
    Friend WithEvents txtdormancyperiod As TextBox
    Friend WithEvents frequency As ColumnHeader
    Friend WithEvents cbointerestexpense As ComboBox
    Friend WithEvents Label2 As Label
    Friend WithEvents LinkLabel4 As LinkLabel
End Class
