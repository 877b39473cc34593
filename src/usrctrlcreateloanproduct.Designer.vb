<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class usrctrlcreateloanproduct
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(usrctrlcreateloanproduct))
        Me.tblmain = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.lstrecords = New System.Windows.Forms.ListView()
        Me.Charge_Name = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Charge_Type = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.frequency = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Time_Of_Charge = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Amount_or_Rate = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chkwaiveinterestonearlyrepayment = New System.Windows.Forms.CheckBox()
        Me.LinkLabel4 = New System.Windows.Forms.LinkLabel()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.LinkLabel3 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.cbointerestincomeglaccount = New System.Windows.Forms.ComboBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.cboloanportfolioglaccount = New System.Windows.Forms.ComboBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtmaxrepayments = New System.Windows.Forms.TextBox()
        Me.txtdefaultrepayments = New System.Windows.Forms.TextBox()
        Me.txtminrepayments = New System.Windows.Forms.TextBox()
        Me.txtmaxinterestrate = New System.Windows.Forms.TextBox()
        Me.txtmininterestrate = New System.Windows.Forms.TextBox()
        Me.txtdefaultinterestrate = New System.Windows.Forms.TextBox()
        Me.txtmaxprincipal = New System.Windows.Forms.TextBox()
        Me.txtminprincipal = New System.Windows.Forms.TextBox()
        Me.txtdefaultprincipal = New System.Windows.Forms.TextBox()
        Me.cborepaymentfrequency = New System.Windows.Forms.ComboBox()
        Me.cbocurrencies = New System.Windows.Forms.ComboBox()
        Me.txtgraceperiod = New System.Windows.Forms.TextBox()
        Me.txtproductname = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtdescription = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cbointeresttype = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.btncancel = New System.Windows.Forms.Button()
        Me.imglstcrud = New System.Windows.Forms.ImageList(Me.components)
        Me.btnsave = New System.Windows.Forms.Button()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.lbluititle = New System.Windows.Forms.Label()
        Me.ShapeContainer3 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.RectangleShape3 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.ctxmnu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnueditrecord = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnudeleterecord = New System.Windows.Forms.ToolStripMenuItem()
        Me.imglstpaging = New System.Windows.Forms.ImageList(Me.components)
        Me.imglstlv = New System.Windows.Forms.ImageList(Me.components)
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.tblmain.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.ctxmnu.SuspendLayout()
        Me.SuspendLayout()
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
        Me.tblmain.TabIndex = 138
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.Panel4.Controls.Add(Me.lstrecords)
        Me.Panel4.Controls.Add(Me.chkwaiveinterestonearlyrepayment)
        Me.Panel4.Controls.Add(Me.LinkLabel4)
        Me.Panel4.Controls.Add(Me.CheckBox1)
        Me.Panel4.Controls.Add(Me.LinkLabel3)
        Me.Panel4.Controls.Add(Me.LinkLabel2)
        Me.Panel4.Controls.Add(Me.LinkLabel1)
        Me.Panel4.Controls.Add(Me.cbointerestincomeglaccount)
        Me.Panel4.Controls.Add(Me.Label22)
        Me.Panel4.Controls.Add(Me.cboloanportfolioglaccount)
        Me.Panel4.Controls.Add(Me.Label21)
        Me.Panel4.Controls.Add(Me.Label18)
        Me.Panel4.Controls.Add(Me.Label19)
        Me.Panel4.Controls.Add(Me.Label20)
        Me.Panel4.Controls.Add(Me.Label15)
        Me.Panel4.Controls.Add(Me.Label17)
        Me.Panel4.Controls.Add(Me.Label16)
        Me.Panel4.Controls.Add(Me.Label14)
        Me.Panel4.Controls.Add(Me.Label13)
        Me.Panel4.Controls.Add(Me.Label12)
        Me.Panel4.Controls.Add(Me.txtmaxrepayments)
        Me.Panel4.Controls.Add(Me.txtdefaultrepayments)
        Me.Panel4.Controls.Add(Me.txtminrepayments)
        Me.Panel4.Controls.Add(Me.txtmaxinterestrate)
        Me.Panel4.Controls.Add(Me.txtmininterestrate)
        Me.Panel4.Controls.Add(Me.txtdefaultinterestrate)
        Me.Panel4.Controls.Add(Me.txtmaxprincipal)
        Me.Panel4.Controls.Add(Me.txtminprincipal)
        Me.Panel4.Controls.Add(Me.txtdefaultprincipal)
        Me.Panel4.Controls.Add(Me.cborepaymentfrequency)
        Me.Panel4.Controls.Add(Me.cbocurrencies)
        Me.Panel4.Controls.Add(Me.txtgraceperiod)
        Me.Panel4.Controls.Add(Me.txtproductname)
        Me.Panel4.Controls.Add(Me.Label9)
        Me.Panel4.Controls.Add(Me.txtdescription)
        Me.Panel4.Controls.Add(Me.Label8)
        Me.Panel4.Controls.Add(Me.Label7)
        Me.Panel4.Controls.Add(Me.cbointeresttype)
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
        Me.lstrecords.Location = New System.Drawing.Point(41, 492)
        Me.lstrecords.Margin = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.lstrecords.MultiSelect = False
        Me.lstrecords.Name = "lstrecords"
        Me.lstrecords.Size = New System.Drawing.Size(972, 160)
        Me.lstrecords.TabIndex = 309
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
        'chkwaiveinterestonearlyrepayment
        '
        Me.chkwaiveinterestonearlyrepayment.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkwaiveinterestonearlyrepayment.ForeColor = System.Drawing.Color.Gray
        Me.chkwaiveinterestonearlyrepayment.Location = New System.Drawing.Point(41, 294)
        Me.chkwaiveinterestonearlyrepayment.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.chkwaiveinterestonearlyrepayment.Name = "chkwaiveinterestonearlyrepayment"
        Me.chkwaiveinterestonearlyrepayment.Size = New System.Drawing.Size(321, 30)
        Me.chkwaiveinterestonearlyrepayment.TabIndex = 321
        Me.chkwaiveinterestonearlyrepayment.Text = "Waive interest on early replayment"
        Me.chkwaiveinterestonearlyrepayment.UseVisualStyleBackColor = True
        '
        'LinkLabel4
        '
        Me.LinkLabel4.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel4.LinkColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.LinkLabel4.Location = New System.Drawing.Point(37, 469)
        Me.LinkLabel4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LinkLabel4.Name = "LinkLabel4"
        Me.LinkLabel4.Size = New System.Drawing.Size(68, 18)
        Me.LinkLabel4.TabIndex = 320
        Me.LinkLabel4.TabStop = True
        Me.LinkLabel4.Text = "Charges"
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.BackColor = System.Drawing.Color.White
        Me.CheckBox1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox1.ForeColor = System.Drawing.Color.Gray
        Me.CheckBox1.Location = New System.Drawing.Point(1231, 70)
        Me.CheckBox1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(307, 27)
        Me.CheckBox1.TabIndex = 320
        Me.CheckBox1.Text = "Waive interest on early repayment"
        Me.CheckBox1.UseVisualStyleBackColor = False
        Me.CheckBox1.Visible = False
        '
        'LinkLabel3
        '
        Me.LinkLabel3.AutoSize = True
        Me.LinkLabel3.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel3.LinkColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.LinkLabel3.Location = New System.Drawing.Point(37, 334)
        Me.LinkLabel3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LinkLabel3.Name = "LinkLabel3"
        Me.LinkLabel3.Size = New System.Drawing.Size(69, 20)
        Me.LinkLabel3.TabIndex = 319
        Me.LinkLabel3.TabStop = True
        Me.LinkLabel3.Text = "Principal"
        '
        'LinkLabel2
        '
        Me.LinkLabel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LinkLabel2.AutoSize = True
        Me.LinkLabel2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel2.LinkColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.LinkLabel2.Location = New System.Drawing.Point(389, 335)
        Me.LinkLabel2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(125, 20)
        Me.LinkLabel2.TabIndex = 318
        Me.LinkLabel2.TabStop = True
        Me.LinkLabel2.Text = "Interest rate (%)"
        '
        'LinkLabel1
        '
        Me.LinkLabel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel1.LinkColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.LinkLabel1.Location = New System.Drawing.Point(721, 335)
        Me.LinkLabel1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(177, 20)
        Me.LinkLabel1.TabIndex = 317
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Number of Installments"
        '
        'cbointerestincomeglaccount
        '
        Me.cbointerestincomeglaccount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbointerestincomeglaccount.DropDownHeight = 150
        Me.cbointerestincomeglaccount.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbointerestincomeglaccount.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbointerestincomeglaccount.FormattingEnabled = True
        Me.cbointerestincomeglaccount.IntegralHeight = False
        Me.cbointerestincomeglaccount.Location = New System.Drawing.Point(724, 294)
        Me.cbointerestincomeglaccount.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cbointerestincomeglaccount.MaxDropDownItems = 15
        Me.cbointerestincomeglaccount.Name = "cbointerestincomeglaccount"
        Me.cbointerestincomeglaccount.Size = New System.Drawing.Size(288, 29)
        Me.cbointerestincomeglaccount.TabIndex = 141
        '
        'Label22
        '
        Me.Label22.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label22.BackColor = System.Drawing.Color.White
        Me.Label22.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Gray
        Me.Label22.Location = New System.Drawing.Point(721, 270)
        Me.Label22.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(256, 22)
        Me.Label22.TabIndex = 140
        Me.Label22.Text = "Interest income"
        '
        'cboloanportfolioglaccount
        '
        Me.cboloanportfolioglaccount.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboloanportfolioglaccount.DropDownHeight = 150
        Me.cboloanportfolioglaccount.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboloanportfolioglaccount.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboloanportfolioglaccount.FormattingEnabled = True
        Me.cboloanportfolioglaccount.IntegralHeight = False
        Me.cboloanportfolioglaccount.Location = New System.Drawing.Point(392, 295)
        Me.cboloanportfolioglaccount.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cboloanportfolioglaccount.MaxDropDownItems = 15
        Me.cboloanportfolioglaccount.Name = "cboloanportfolioglaccount"
        Me.cboloanportfolioglaccount.Size = New System.Drawing.Size(288, 29)
        Me.cboloanportfolioglaccount.TabIndex = 143
        '
        'Label21
        '
        Me.Label21.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label21.BackColor = System.Drawing.Color.White
        Me.Label21.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Gray
        Me.Label21.Location = New System.Drawing.Point(388, 272)
        Me.Label21.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(319, 22)
        Me.Label21.TabIndex = 142
        Me.Label21.Text = "Loan portfolio"
        '
        'Label18
        '
        Me.Label18.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label18.BackColor = System.Drawing.Color.White
        Me.Label18.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Gray
        Me.Label18.Location = New System.Drawing.Point(721, 436)
        Me.Label18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(112, 22)
        Me.Label18.TabIndex = 147
        Me.Label18.Text = "Max"
        '
        'Label19
        '
        Me.Label19.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label19.BackColor = System.Drawing.Color.White
        Me.Label19.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Gray
        Me.Label19.Location = New System.Drawing.Point(721, 364)
        Me.Label19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(112, 22)
        Me.Label19.TabIndex = 145
        Me.Label19.Text = "Default"
        '
        'Label20
        '
        Me.Label20.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label20.BackColor = System.Drawing.Color.White
        Me.Label20.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Gray
        Me.Label20.Location = New System.Drawing.Point(721, 402)
        Me.Label20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(112, 22)
        Me.Label20.TabIndex = 146
        Me.Label20.Text = "Min"
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.White
        Me.Label15.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Gray
        Me.Label15.Location = New System.Drawing.Point(388, 436)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(112, 22)
        Me.Label15.TabIndex = 147
        Me.Label15.Text = "Max"
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.White
        Me.Label17.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Gray
        Me.Label17.Location = New System.Drawing.Point(388, 364)
        Me.Label17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(112, 22)
        Me.Label17.TabIndex = 145
        Me.Label17.Text = "Default"
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.White
        Me.Label16.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Gray
        Me.Label16.Location = New System.Drawing.Point(388, 402)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(112, 22)
        Me.Label16.TabIndex = 146
        Me.Label16.Text = "Min"
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.White
        Me.Label14.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Gray
        Me.Label14.Location = New System.Drawing.Point(37, 431)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(112, 22)
        Me.Label14.TabIndex = 141
        Me.Label14.Text = "Max"
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.White
        Me.Label13.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Gray
        Me.Label13.Location = New System.Drawing.Point(37, 398)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(112, 22)
        Me.Label13.TabIndex = 141
        Me.Label13.Text = "Min"
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.White
        Me.Label12.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Gray
        Me.Label12.Location = New System.Drawing.Point(37, 359)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(112, 22)
        Me.Label12.TabIndex = 140
        Me.Label12.Text = "Default"
        '
        'txtmaxrepayments
        '
        Me.txtmaxrepayments.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtmaxrepayments.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtmaxrepayments.Location = New System.Drawing.Point(845, 432)
        Me.txtmaxrepayments.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtmaxrepayments.Name = "txtmaxrepayments"
        Me.txtmaxrepayments.Size = New System.Drawing.Size(167, 27)
        Me.txtmaxrepayments.TabIndex = 316
        Me.txtmaxrepayments.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtdefaultrepayments
        '
        Me.txtdefaultrepayments.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtdefaultrepayments.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtdefaultrepayments.Location = New System.Drawing.Point(845, 361)
        Me.txtdefaultrepayments.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtdefaultrepayments.Name = "txtdefaultrepayments"
        Me.txtdefaultrepayments.Size = New System.Drawing.Size(167, 27)
        Me.txtdefaultrepayments.TabIndex = 314
        Me.txtdefaultrepayments.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtminrepayments
        '
        Me.txtminrepayments.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtminrepayments.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtminrepayments.Location = New System.Drawing.Point(845, 396)
        Me.txtminrepayments.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtminrepayments.Name = "txtminrepayments"
        Me.txtminrepayments.Size = New System.Drawing.Size(167, 27)
        Me.txtminrepayments.TabIndex = 313
        Me.txtminrepayments.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtmaxinterestrate
        '
        Me.txtmaxinterestrate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtmaxinterestrate.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtmaxinterestrate.Location = New System.Drawing.Point(512, 432)
        Me.txtmaxinterestrate.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtmaxinterestrate.Name = "txtmaxinterestrate"
        Me.txtmaxinterestrate.Size = New System.Drawing.Size(168, 27)
        Me.txtmaxinterestrate.TabIndex = 312
        Me.txtmaxinterestrate.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtmininterestrate
        '
        Me.txtmininterestrate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtmininterestrate.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtmininterestrate.Location = New System.Drawing.Point(512, 396)
        Me.txtmininterestrate.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtmininterestrate.Name = "txtmininterestrate"
        Me.txtmininterestrate.Size = New System.Drawing.Size(168, 27)
        Me.txtmininterestrate.TabIndex = 309
        Me.txtmininterestrate.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtdefaultinterestrate
        '
        Me.txtdefaultinterestrate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtdefaultinterestrate.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtdefaultinterestrate.Location = New System.Drawing.Point(512, 361)
        Me.txtdefaultinterestrate.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtdefaultinterestrate.Name = "txtdefaultinterestrate"
        Me.txtdefaultinterestrate.Size = New System.Drawing.Size(168, 27)
        Me.txtdefaultinterestrate.TabIndex = 310
        Me.txtdefaultinterestrate.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtmaxprincipal
        '
        Me.txtmaxprincipal.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtmaxprincipal.Location = New System.Drawing.Point(167, 430)
        Me.txtmaxprincipal.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtmaxprincipal.Name = "txtmaxprincipal"
        Me.txtmaxprincipal.Size = New System.Drawing.Size(195, 27)
        Me.txtmaxprincipal.TabIndex = 308
        Me.txtmaxprincipal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtminprincipal
        '
        Me.txtminprincipal.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtminprincipal.Location = New System.Drawing.Point(167, 394)
        Me.txtminprincipal.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtminprincipal.Name = "txtminprincipal"
        Me.txtminprincipal.Size = New System.Drawing.Size(195, 27)
        Me.txtminprincipal.TabIndex = 139
        Me.txtminprincipal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtdefaultprincipal
        '
        Me.txtdefaultprincipal.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtdefaultprincipal.Location = New System.Drawing.Point(167, 358)
        Me.txtdefaultprincipal.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtdefaultprincipal.Name = "txtdefaultprincipal"
        Me.txtdefaultprincipal.Size = New System.Drawing.Size(195, 27)
        Me.txtdefaultprincipal.TabIndex = 139
        Me.txtdefaultprincipal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cborepaymentfrequency
        '
        Me.cborepaymentfrequency.DropDownHeight = 150
        Me.cborepaymentfrequency.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cborepaymentfrequency.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cborepaymentfrequency.FormattingEnabled = True
        Me.cborepaymentfrequency.IntegralHeight = False
        Me.cborepaymentfrequency.Items.AddRange(New Object() {"SELECT FREQUENCY", "WEEKLY", "BI-WEEKLY", "MONTHLY"})
        Me.cborepaymentfrequency.Location = New System.Drawing.Point(41, 235)
        Me.cborepaymentfrequency.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cborepaymentfrequency.MaxDropDownItems = 15
        Me.cborepaymentfrequency.Name = "cborepaymentfrequency"
        Me.cborepaymentfrequency.Size = New System.Drawing.Size(320, 29)
        Me.cborepaymentfrequency.TabIndex = 141
        '
        'cbocurrencies
        '
        Me.cbocurrencies.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbocurrencies.DropDownHeight = 150
        Me.cbocurrencies.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbocurrencies.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbocurrencies.FormattingEnabled = True
        Me.cbocurrencies.IntegralHeight = False
        Me.cbocurrencies.Location = New System.Drawing.Point(724, 235)
        Me.cbocurrencies.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cbocurrencies.MaxDropDownItems = 15
        Me.cbocurrencies.Name = "cbocurrencies"
        Me.cbocurrencies.Size = New System.Drawing.Size(288, 29)
        Me.cbocurrencies.TabIndex = 141
        '
        'txtgraceperiod
        '
        Me.txtgraceperiod.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtgraceperiod.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtgraceperiod.Location = New System.Drawing.Point(389, 235)
        Me.txtgraceperiod.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtgraceperiod.Name = "txtgraceperiod"
        Me.txtgraceperiod.Size = New System.Drawing.Size(291, 27)
        Me.txtgraceperiod.TabIndex = 138
        '
        'txtproductname
        '
        Me.txtproductname.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtproductname.Location = New System.Drawing.Point(41, 169)
        Me.txtproductname.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtproductname.Name = "txtproductname"
        Me.txtproductname.Size = New System.Drawing.Size(315, 27)
        Me.txtproductname.TabIndex = 137
        '
        'Label9
        '
        Me.Label9.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label9.BackColor = System.Drawing.Color.White
        Me.Label9.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Gray
        Me.Label9.Location = New System.Drawing.Point(383, 209)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(305, 22)
        Me.Label9.TabIndex = 137
        Me.Label9.Text = "Grace period (Days)"
        '
        'txtdescription
        '
        Me.txtdescription.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtdescription.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtdescription.Location = New System.Drawing.Point(389, 169)
        Me.txtdescription.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtdescription.Name = "txtdescription"
        Me.txtdescription.Size = New System.Drawing.Size(291, 27)
        Me.txtdescription.TabIndex = 135
        '
        'Label8
        '
        Me.Label8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label8.BackColor = System.Drawing.Color.White
        Me.Label8.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Gray
        Me.Label8.Location = New System.Drawing.Point(383, 135)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(256, 22)
        Me.Label8.TabIndex = 135
        Me.Label8.Text = "Description"
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.BackColor = System.Drawing.Color.White
        Me.Label7.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Gray
        Me.Label7.Location = New System.Drawing.Point(720, 215)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(319, 22)
        Me.Label7.TabIndex = 136
        Me.Label7.Text = "Currency"
        '
        'cbointeresttype
        '
        Me.cbointeresttype.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbointeresttype.DropDownHeight = 150
        Me.cbointeresttype.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbointeresttype.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbointeresttype.FormattingEnabled = True
        Me.cbointeresttype.IntegralHeight = False
        Me.cbointeresttype.Items.AddRange(New Object() {"SELECT INTEREST TYPE", "FLAT RATE", "REDUCING BALANCE"})
        Me.cbointeresttype.Location = New System.Drawing.Point(725, 169)
        Me.cbointeresttype.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cbointeresttype.MaxDropDownItems = 15
        Me.cbointeresttype.Name = "cbointeresttype"
        Me.cbointeresttype.Size = New System.Drawing.Size(287, 29)
        Me.cbointeresttype.TabIndex = 135
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.BackColor = System.Drawing.Color.White
        Me.Label6.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Gray
        Me.Label6.Location = New System.Drawing.Point(721, 135)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(325, 22)
        Me.Label6.TabIndex = 135
        Me.Label6.Text = "Interest type"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.White
        Me.Label4.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Gray
        Me.Label4.Location = New System.Drawing.Point(37, 209)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(256, 22)
        Me.Label4.TabIndex = 135
        Me.Label4.Text = "Repayment frequency"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.White
        Me.Label3.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Gray
        Me.Label3.Location = New System.Drawing.Point(37, 132)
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
        Me.btncancel.ImageList = Me.imglstcrud
        Me.btncancel.Location = New System.Drawing.Point(896, 661)
        Me.btncancel.Margin = New System.Windows.Forms.Padding(13, 4, 4, 4)
        Me.btncancel.Name = "btncancel"
        Me.btncancel.Size = New System.Drawing.Size(117, 41)
        Me.btncancel.TabIndex = 10
        Me.btncancel.Text = "&CANCEL"
        Me.btncancel.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btncancel.UseVisualStyleBackColor = False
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
        Me.btnsave.Location = New System.Drawing.Point(769, 661)
        Me.btnsave.Margin = New System.Windows.Forms.Padding(13, 4, 4, 4)
        Me.btnsave.Name = "btnsave"
        Me.btnsave.Size = New System.Drawing.Size(117, 41)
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
        Me.Panel5.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(1059, 108)
        Me.Panel5.TabIndex = 1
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
        Me.lbluititle.Text = "Create Loan Product"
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
        Me.RectangleShape3.Size = New System.Drawing.Size(1042, 613)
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
        'imglstlv
        '
        Me.imglstlv.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.imglstlv.ImageSize = New System.Drawing.Size(24, 24)
        Me.imglstlv.TransparentColor = System.Drawing.Color.Transparent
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
        'usrctrlcreateloanproduct
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.tblmain)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = "usrctrlcreateloanproduct"
        Me.Size = New System.Drawing.Size(1067, 738)
        Me.tblmain.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.ctxmnu.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents tblmain As TableLayoutPanel
    Friend WithEvents Panel4 As Panel
    Friend WithEvents txtgraceperiod As TextBox
    Friend WithEvents txtproductname As TextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents txtdescription As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents cbointeresttype As ComboBox
    Friend WithEvents Label6 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents btncancel As Button
    Friend WithEvents imglstcrud As ImageList
    Friend WithEvents btnsave As Button
    Friend WithEvents Panel5 As Panel
    Friend WithEvents lbluititle As Label
    Friend WithEvents ctxmnu As ContextMenuStrip
    Friend WithEvents mnueditrecord As ToolStripMenuItem
    Friend WithEvents mnudeleterecord As ToolStripMenuItem
    Friend WithEvents imglstpaging As ImageList
    Friend WithEvents imglstlv As ImageList
    Friend WithEvents ImageList1 As ImageList
    Friend WithEvents cborepaymentfrequency As ComboBox
    Friend WithEvents cbocurrencies As ComboBox
    Friend WithEvents ShapeContainer3 As PowerPacks.ShapeContainer
    Friend WithEvents RectangleShape3 As PowerPacks.RectangleShape
    Friend WithEvents txtmaxinterestrate As TextBox
    Friend WithEvents txtmininterestrate As TextBox
    Friend WithEvents txtdefaultinterestrate As TextBox
    Friend WithEvents txtmaxprincipal As TextBox
    Friend WithEvents txtminprincipal As TextBox
    Friend WithEvents txtdefaultprincipal As TextBox
    Friend WithEvents txtmaxrepayments As TextBox
    Friend WithEvents txtdefaultrepayments As TextBox
    Friend WithEvents txtminrepayments As TextBox
    Friend WithEvents Label18 As Label
    Friend WithEvents Label19 As Label
    Friend WithEvents Label20 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents Label17 As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents LinkLabel1 As LinkLabel
    Friend WithEvents cbointerestincomeglaccount As ComboBox
    Friend WithEvents Label22 As Label
    Friend WithEvents cboloanportfolioglaccount As ComboBox
    Friend WithEvents Label21 As Label
    Friend WithEvents LinkLabel2 As LinkLabel
    Friend WithEvents LinkLabel3 As LinkLabel
    Friend WithEvents CheckBox1 As CheckBox
    Friend WithEvents LinkLabel4 As LinkLabel
    Friend WithEvents chkwaiveinterestonearlyrepayment As CheckBox
    Friend WithEvents lstrecords As ListView
    Friend WithEvents Charge_Name As ColumnHeader
    Friend WithEvents Charge_Type As ColumnHeader
    Friend WithEvents frequency As ColumnHeader
    Friend WithEvents Time_Of_Charge As ColumnHeader
    Friend WithEvents Amount_or_Rate As ColumnHeader
End Class
