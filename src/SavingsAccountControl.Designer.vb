<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SavingsAccountControl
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SavingsAccountControl))
        Dim ListViewGroup4 As System.Windows.Forms.ListViewGroup = New System.Windows.Forms.ListViewGroup("SAVINGS ACCOUNTS", System.Windows.Forms.HorizontalAlignment.Left)
        Dim ListViewGroup5 As System.Windows.Forms.ListViewGroup = New System.Windows.Forms.ListViewGroup("LOANS ACCOUNTS", System.Windows.Forms.HorizontalAlignment.Left)
        Dim ListViewGroup6 As System.Windows.Forms.ListViewGroup = New System.Windows.Forms.ListViewGroup("SHARES ACCOUNTS", System.Windows.Forms.HorizontalAlignment.Left)
        Me.lbluititle = New System.Windows.Forms.Label()
        Me.lblcustomerid = New System.Windows.Forms.Label()
        Me.lblcreatedon = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.lblautopayoffinterest = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lblaccountstatus = New System.Windows.Forms.Label()
        Me.lblinterest = New System.Windows.Forms.Label()
        Me.lblaccountbalance = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.pnlbody = New System.Windows.Forms.Panel()
        Me.btnmore = New System.Windows.Forms.Button()
        Me.imglstcrud = New System.Windows.Forms.ImageList(Me.components)
        Me.btntransactions = New System.Windows.Forms.Button()
        Me.btncharges = New System.Windows.Forms.Button()
        Me.lblhightlight = New System.Windows.Forms.Label()
        Me.lstrecords = New System.Windows.Forms.ListView()
        Me.account_id = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.created_on = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.product_name = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.account_status = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.account_balance = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.imglstlv = New System.Windows.Forms.ImageList(Me.components)
        Me.lblrecords = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.RectangleShape1 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lblclientname = New System.Windows.Forms.Label()
        Me.picclient = New System.Windows.Forms.PictureBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lblproductname = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.imgicons = New System.Windows.Forms.ImageList(Me.components)
        Me.tblmain = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnaddcharge = New System.Windows.Forms.Button()
        Me.btntransfer = New System.Windows.Forms.Button()
        Me.bntwithdraw = New System.Windows.Forms.Button()
        Me.btndeposit = New System.Windows.Forms.Button()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.imglstpaging = New System.Windows.Forms.ImageList(Me.components)
        Me.ctxmnureversetransaction = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnureversetransaction = New System.Windows.Forms.ToolStripMenuItem()
        Me.ctxmnucharges = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnueditcharge = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnudeletecharge = New System.Windows.Forms.ToolStripMenuItem()
        Me.ctxmnumore = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CreateNoteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewNotesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InterestToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StandingInstructionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CreateAStandingInstructionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewStandingInstructionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AccountStatementToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ctxmnunotes = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnueditnote = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnudeletenote = New System.Windows.Forms.ToolStripMenuItem()
        Me.ctxmnustandinginstructions = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnueditstandinginstruction = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnudeletestandinginstruction = New System.Windows.Forms.ToolStripMenuItem()
        Me.usrctrlpagination = New SelmeLix.PaginationControl()
        Me.Panel4.SuspendLayout()
        Me.pnlbody.SuspendLayout()
        CType(Me.picclient, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.tblmain.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.ctxmnureversetransaction.SuspendLayout()
        Me.ctxmnucharges.SuspendLayout()
        Me.ctxmnumore.SuspendLayout()
        Me.ctxmnunotes.SuspendLayout()
        Me.ctxmnustandinginstructions.SuspendLayout()
        Me.SuspendLayout()
        '
        'lbluititle
        '
        Me.lbluititle.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbluititle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.lbluititle.Location = New System.Drawing.Point(14, 20)
        Me.lbluititle.Name = "lbluititle"
        Me.lbluititle.Size = New System.Drawing.Size(479, 23)
        Me.lbluititle.TabIndex = 0
        Me.lbluititle.Text = "Savings Account"
        '
        'lblcustomerid
        '
        Me.lblcustomerid.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblcustomerid.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblcustomerid.ForeColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.lblcustomerid.Location = New System.Drawing.Point(575, -2)
        Me.lblcustomerid.Name = "lblcustomerid"
        Me.lblcustomerid.Size = New System.Drawing.Size(213, 26)
        Me.lblcustomerid.TabIndex = 18
        Me.lblcustomerid.Text = "Account Id. 1119401526"
        Me.lblcustomerid.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblcreatedon
        '
        Me.lblcreatedon.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblcreatedon.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblcreatedon.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblcreatedon.ForeColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.lblcreatedon.Location = New System.Drawing.Point(653, 90)
        Me.lblcreatedon.Name = "lblcreatedon"
        Me.lblcreatedon.Size = New System.Drawing.Size(137, 24)
        Me.lblcreatedon.TabIndex = 152
        Me.lblcreatedon.Text = "<>"
        Me.lblcreatedon.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.White
        Me.Panel4.Controls.Add(Me.lblautopayoffinterest)
        Me.Panel4.Controls.Add(Me.Label5)
        Me.Panel4.Controls.Add(Me.lblaccountstatus)
        Me.Panel4.Controls.Add(Me.lblcreatedon)
        Me.Panel4.Controls.Add(Me.lblinterest)
        Me.Panel4.Controls.Add(Me.lblaccountbalance)
        Me.Panel4.Controls.Add(Me.Label4)
        Me.Panel4.Controls.Add(Me.pnlbody)
        Me.Panel4.Controls.Add(Me.Label2)
        Me.Panel4.Controls.Add(Me.Label11)
        Me.Panel4.Controls.Add(Me.Label9)
        Me.Panel4.Controls.Add(Me.Label7)
        Me.Panel4.Controls.Add(Me.lblclientname)
        Me.Panel4.Controls.Add(Me.picclient)
        Me.Panel4.Controls.Add(Me.Panel1)
        Me.Panel4.Controls.Add(Me.Panel5)
        Me.Panel4.Controls.Add(Me.Label10)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(3, 3)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(794, 544)
        Me.Panel4.TabIndex = 131
        '
        'lblautopayoffinterest
        '
        Me.lblautopayoffinterest.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblautopayoffinterest.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblautopayoffinterest.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblautopayoffinterest.Font = New System.Drawing.Font("Century Gothic", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblautopayoffinterest.ForeColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.lblautopayoffinterest.Location = New System.Drawing.Point(653, 170)
        Me.lblautopayoffinterest.Name = "lblautopayoffinterest"
        Me.lblautopayoffinterest.Size = New System.Drawing.Size(137, 24)
        Me.lblautopayoffinterest.TabIndex = 156
        Me.lblautopayoffinterest.Text = "<>"
        Me.lblautopayoffinterest.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label5.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(526, 170)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(123, 24)
        Me.Label5.TabIndex = 155
        Me.Label5.Text = "Interest Plan"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblaccountstatus
        '
        Me.lblaccountstatus.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblaccountstatus.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblaccountstatus.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblaccountstatus.Font = New System.Drawing.Font("Century Gothic", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblaccountstatus.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblaccountstatus.Location = New System.Drawing.Point(653, 196)
        Me.lblaccountstatus.Name = "lblaccountstatus"
        Me.lblaccountstatus.Size = New System.Drawing.Size(137, 24)
        Me.lblaccountstatus.TabIndex = 19
        Me.lblaccountstatus.Text = "<>"
        Me.lblaccountstatus.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblinterest
        '
        Me.lblinterest.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblinterest.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblinterest.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblinterest.Font = New System.Drawing.Font("Century Gothic", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblinterest.ForeColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.lblinterest.Location = New System.Drawing.Point(653, 144)
        Me.lblinterest.Name = "lblinterest"
        Me.lblinterest.Size = New System.Drawing.Size(137, 24)
        Me.lblinterest.TabIndex = 24
        Me.lblinterest.Text = "<>"
        Me.lblinterest.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblaccountbalance
        '
        Me.lblaccountbalance.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblaccountbalance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblaccountbalance.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblaccountbalance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.lblaccountbalance.Location = New System.Drawing.Point(653, 117)
        Me.lblaccountbalance.Name = "lblaccountbalance"
        Me.lblaccountbalance.Size = New System.Drawing.Size(137, 24)
        Me.lblaccountbalance.TabIndex = 22
        Me.lblaccountbalance.Text = "<>"
        Me.lblaccountbalance.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label4.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(526, 196)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(123, 24)
        Me.Label4.TabIndex = 154
        Me.Label4.Text = "Account Status"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlbody
        '
        Me.pnlbody.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlbody.Controls.Add(Me.btnmore)
        Me.pnlbody.Controls.Add(Me.btntransactions)
        Me.pnlbody.Controls.Add(Me.btncharges)
        Me.pnlbody.Controls.Add(Me.lblhightlight)
        Me.pnlbody.Controls.Add(Me.lstrecords)
        Me.pnlbody.Controls.Add(Me.lblrecords)
        Me.pnlbody.Controls.Add(Me.Label3)
        Me.pnlbody.Controls.Add(Me.ShapeContainer1)
        Me.pnlbody.Location = New System.Drawing.Point(7, 225)
        Me.pnlbody.Name = "pnlbody"
        Me.pnlbody.Size = New System.Drawing.Size(784, 316)
        Me.pnlbody.TabIndex = 153
        '
        'btnmore
        '
        Me.btnmore.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnmore.BackColor = System.Drawing.Color.FromArgb(CType(CType(233, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.btnmore.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnmore.FlatAppearance.BorderSize = 0
        Me.btnmore.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnmore.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnmore.ForeColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.btnmore.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnmore.ImageKey = "(none)"
        Me.btnmore.ImageList = Me.imglstcrud
        Me.btnmore.Location = New System.Drawing.Point(755, 9)
        Me.btnmore.Margin = New System.Windows.Forms.Padding(10, 3, 3, 3)
        Me.btnmore.Name = "btnmore"
        Me.btnmore.Size = New System.Drawing.Size(26, 26)
        Me.btnmore.TabIndex = 158
        Me.btnmore.Text = "⋮"
        Me.btnmore.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnmore.UseVisualStyleBackColor = False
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
        'btntransactions
        '
        Me.btntransactions.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btntransactions.BackColor = System.Drawing.Color.FromArgb(CType(CType(233, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.btntransactions.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btntransactions.FlatAppearance.BorderSize = 0
        Me.btntransactions.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btntransactions.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btntransactions.ForeColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.btntransactions.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btntransactions.ImageKey = "(none)"
        Me.btntransactions.ImageList = Me.imglstcrud
        Me.btntransactions.Location = New System.Drawing.Point(470, 10)
        Me.btntransactions.Margin = New System.Windows.Forms.Padding(10, 3, 3, 3)
        Me.btntransactions.Name = "btntransactions"
        Me.btntransactions.Size = New System.Drawing.Size(140, 26)
        Me.btntransactions.TabIndex = 153
        Me.btntransactions.Text = "TRANSACTIONS"
        Me.btntransactions.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btntransactions.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btntransactions.UseVisualStyleBackColor = False
        '
        'btncharges
        '
        Me.btncharges.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btncharges.BackColor = System.Drawing.Color.FromArgb(CType(CType(233, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.btncharges.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btncharges.FlatAppearance.BorderSize = 0
        Me.btncharges.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btncharges.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btncharges.ForeColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.btncharges.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btncharges.ImageKey = "(none)"
        Me.btncharges.ImageList = Me.imglstcrud
        Me.btncharges.Location = New System.Drawing.Point(612, 10)
        Me.btncharges.Margin = New System.Windows.Forms.Padding(10, 3, 3, 3)
        Me.btncharges.Name = "btncharges"
        Me.btncharges.Size = New System.Drawing.Size(140, 26)
        Me.btncharges.TabIndex = 152
        Me.btncharges.Text = "CHARGES"
        Me.btncharges.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btncharges.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btncharges.UseVisualStyleBackColor = False
        '
        'lblhightlight
        '
        Me.lblhightlight.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblhightlight.BackColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.lblhightlight.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblhightlight.Location = New System.Drawing.Point(471, 38)
        Me.lblhightlight.Name = "lblhightlight"
        Me.lblhightlight.Size = New System.Drawing.Size(140, 4)
        Me.lblhightlight.TabIndex = 155
        '
        'lstrecords
        '
        Me.lstrecords.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lstrecords.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lstrecords.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.account_id, Me.created_on, Me.product_name, Me.account_status, Me.account_balance})
        Me.lstrecords.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.lstrecords.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstrecords.FullRowSelect = True
        Me.lstrecords.GridLines = True
        ListViewGroup4.Header = "SAVINGS ACCOUNTS"
        ListViewGroup4.Name = "savings_accounts"
        ListViewGroup5.Header = "LOANS ACCOUNTS"
        ListViewGroup5.Name = "loans_accounts"
        ListViewGroup6.Header = "SHARES ACCOUNTS"
        ListViewGroup6.Name = "shares_accounts"
        Me.lstrecords.Groups.AddRange(New System.Windows.Forms.ListViewGroup() {ListViewGroup4, ListViewGroup5, ListViewGroup6})
        Me.lstrecords.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lstrecords.HideSelection = False
        Me.lstrecords.Location = New System.Drawing.Point(20, 43)
        Me.lstrecords.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.lstrecords.MultiSelect = False
        Me.lstrecords.Name = "lstrecords"
        Me.lstrecords.Size = New System.Drawing.Size(747, 251)
        Me.lstrecords.SmallImageList = Me.imglstlv
        Me.lstrecords.TabIndex = 150
        Me.lstrecords.UseCompatibleStateImageBehavior = False
        Me.lstrecords.View = System.Windows.Forms.View.Details
        '
        'account_id
        '
        Me.account_id.Text = "ACCOUNT ID"
        Me.account_id.Width = 103
        '
        'created_on
        '
        Me.created_on.Text = "CREATED ON"
        '
        'product_name
        '
        Me.product_name.Text = "PRODUCT NAME"
        Me.product_name.Width = 194
        '
        'account_status
        '
        Me.account_status.Text = "ACCOUNT STATUS"
        Me.account_status.Width = 184
        '
        'account_balance
        '
        Me.account_balance.Text = "BALANCE"
        Me.account_balance.Width = 168
        '
        'imglstlv
        '
        Me.imglstlv.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.imglstlv.ImageSize = New System.Drawing.Size(24, 24)
        Me.imglstlv.TransparentColor = System.Drawing.Color.Transparent
        '
        'lblrecords
        '
        Me.lblrecords.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.lblrecords.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblrecords.ForeColor = System.Drawing.Color.Gray
        Me.lblrecords.Location = New System.Drawing.Point(8, 9)
        Me.lblrecords.Name = "lblrecords"
        Me.lblrecords.Size = New System.Drawing.Size(180, 28)
        Me.lblrecords.TabIndex = 154
        Me.lblrecords.Text = "Transactions"
        Me.lblrecords.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.Label3.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Gray
        Me.Label3.Location = New System.Drawing.Point(11, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(770, 28)
        Me.Label3.TabIndex = 156
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.RectangleShape1})
        Me.ShapeContainer1.Size = New System.Drawing.Size(784, 316)
        Me.ShapeContainer1.TabIndex = 157
        Me.ShapeContainer1.TabStop = False
        '
        'RectangleShape1
        '
        Me.RectangleShape1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RectangleShape1.BorderColor = System.Drawing.SystemColors.ControlLight
        Me.RectangleShape1.CornerRadius = 5
        Me.RectangleShape1.Enabled = False
        Me.RectangleShape1.Location = New System.Drawing.Point(4, 5)
        Me.RectangleShape1.Name = "RectangleShape1"
        Me.RectangleShape1.Size = New System.Drawing.Size(772, 303)
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label2.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(526, 90)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(123, 24)
        Me.Label2.TabIndex = 151
        Me.Label2.Text = "Created On"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label11.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.Label11.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Gray
        Me.Label11.Location = New System.Drawing.Point(24, 258)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(180, 0)
        Me.Label11.TabIndex = 147
        Me.Label11.Text = "Customer Accounts"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label9.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label9.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(526, 144)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(123, 24)
        Me.Label9.TabIndex = 23
        Me.Label9.Text = "Unpaid Interest"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label7.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(526, 117)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(123, 24)
        Me.Label7.TabIndex = 21
        Me.Label7.Text = "Account Balance"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblclientname
        '
        Me.lblclientname.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblclientname.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblclientname.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblclientname.ForeColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.lblclientname.Location = New System.Drawing.Point(142, 95)
        Me.lblclientname.Name = "lblclientname"
        Me.lblclientname.Size = New System.Drawing.Size(378, 24)
        Me.lblclientname.TabIndex = 16
        Me.lblclientname.Text = "<>"
        Me.lblclientname.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'picclient
        '
        Me.picclient.Image = CType(resources.GetObject("picclient.Image"), System.Drawing.Image)
        Me.picclient.InitialImage = CType(resources.GetObject("picclient.InitialImage"), System.Drawing.Image)
        Me.picclient.Location = New System.Drawing.Point(24, 94)
        Me.picclient.Name = "picclient"
        Me.picclient.Size = New System.Drawing.Size(112, 112)
        Me.picclient.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picclient.TabIndex = 3
        Me.picclient.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.Panel1.Controls.Add(Me.lblproductname)
        Me.Panel1.Controls.Add(Me.lblcustomerid)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 58)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(794, 26)
        Me.Panel1.TabIndex = 2
        '
        'lblproductname
        '
        Me.lblproductname.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblproductname.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblproductname.ForeColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.lblproductname.Location = New System.Drawing.Point(17, 3)
        Me.lblproductname.Margin = New System.Windows.Forms.Padding(20, 0, 3, 0)
        Me.lblproductname.Name = "lblproductname"
        Me.lblproductname.Size = New System.Drawing.Size(326, 21)
        Me.lblproductname.TabIndex = 19
        Me.lblproductname.Text = "<product name>"
        Me.lblproductname.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.White
        Me.Panel5.Controls.Add(Me.lbluititle)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel5.Location = New System.Drawing.Point(0, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(794, 58)
        Me.Panel5.TabIndex = 1
        '
        'Label10
        '
        Me.Label10.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label10.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.Label10.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Gray
        Me.Label10.Location = New System.Drawing.Point(18, 257)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(768, 0)
        Me.Label10.TabIndex = 149
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'imgicons
        '
        Me.imgicons.ImageStream = CType(resources.GetObject("imgicons.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgicons.TransparentColor = System.Drawing.Color.Transparent
        Me.imgicons.Images.SetKeyName(0, "print_good.JPG")
        Me.imgicons.Images.SetKeyName(1, "print.jpg")
        Me.imgicons.Images.SetKeyName(2, "modern print icon.png")
        Me.imgicons.Images.SetKeyName(3, "Avosoft-Warm-Toolbar-Print.ico")
        Me.imgicons.Images.SetKeyName(4, "SMS ICON.ico")
        Me.imgicons.Images.SetKeyName(5, "link icon.png")
        Me.imgicons.Images.SetKeyName(6, "remove link.png")
        '
        'tblmain
        '
        Me.tblmain.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.tblmain.ColumnCount = 1
        Me.tblmain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblmain.Controls.Add(Me.TableLayoutPanel2, 0, 1)
        Me.tblmain.Controls.Add(Me.Panel4, 0, 0)
        Me.tblmain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblmain.Location = New System.Drawing.Point(0, 0)
        Me.tblmain.Name = "tblmain"
        Me.tblmain.RowCount = 2
        Me.tblmain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblmain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.tblmain.Size = New System.Drawing.Size(800, 600)
        Me.tblmain.TabIndex = 132
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 3
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 98.13084!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 1.869159!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 366.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.Panel2, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Panel3, 2, 0)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(3, 553)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 44.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(794, 44)
        Me.TableLayoutPanel2.TabIndex = 132
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.btnaddcharge)
        Me.Panel2.Controls.Add(Me.btntransfer)
        Me.Panel2.Controls.Add(Me.bntwithdraw)
        Me.Panel2.Controls.Add(Me.btndeposit)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(3, 3)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(414, 38)
        Me.Panel2.TabIndex = 0
        '
        'btnaddcharge
        '
        Me.btnaddcharge.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnaddcharge.BackColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.btnaddcharge.FlatAppearance.BorderSize = 0
        Me.btnaddcharge.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnaddcharge.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnaddcharge.ForeColor = System.Drawing.Color.White
        Me.btnaddcharge.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnaddcharge.ImageKey = "(none)"
        Me.btnaddcharge.ImageList = Me.imglstcrud
        Me.btnaddcharge.Location = New System.Drawing.Point(302, 3)
        Me.btnaddcharge.Margin = New System.Windows.Forms.Padding(10, 3, 3, 3)
        Me.btnaddcharge.Name = "btnaddcharge"
        Me.btnaddcharge.Size = New System.Drawing.Size(103, 32)
        Me.btnaddcharge.TabIndex = 150
        Me.btnaddcharge.Text = "↳&ADD CHARGE"
        Me.btnaddcharge.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnaddcharge.UseVisualStyleBackColor = False
        '
        'btntransfer
        '
        Me.btntransfer.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btntransfer.BackColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.btntransfer.FlatAppearance.BorderSize = 0
        Me.btntransfer.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btntransfer.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btntransfer.ForeColor = System.Drawing.Color.White
        Me.btntransfer.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btntransfer.ImageKey = "(none)"
        Me.btntransfer.ImageList = Me.imglstcrud
        Me.btntransfer.Location = New System.Drawing.Point(102, 3)
        Me.btntransfer.Margin = New System.Windows.Forms.Padding(10, 3, 3, 3)
        Me.btntransfer.Name = "btntransfer"
        Me.btntransfer.Size = New System.Drawing.Size(97, 32)
        Me.btntransfer.TabIndex = 149
        Me.btntransfer.Text = "⮂ &TRANSFER"
        Me.btntransfer.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btntransfer.UseVisualStyleBackColor = False
        '
        'bntwithdraw
        '
        Me.bntwithdraw.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.bntwithdraw.BackColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.bntwithdraw.FlatAppearance.BorderSize = 0
        Me.bntwithdraw.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bntwithdraw.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bntwithdraw.ForeColor = System.Drawing.Color.White
        Me.bntwithdraw.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bntwithdraw.ImageKey = "(none)"
        Me.bntwithdraw.ImageList = Me.imglstcrud
        Me.bntwithdraw.Location = New System.Drawing.Point(202, 3)
        Me.bntwithdraw.Margin = New System.Windows.Forms.Padding(10, 3, 3, 3)
        Me.bntwithdraw.Name = "bntwithdraw"
        Me.bntwithdraw.Size = New System.Drawing.Size(97, 32)
        Me.bntwithdraw.TabIndex = 148
        Me.bntwithdraw.Text = "⮭ &WITHDRAW"
        Me.bntwithdraw.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.bntwithdraw.UseVisualStyleBackColor = False
        '
        'btndeposit
        '
        Me.btndeposit.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btndeposit.BackColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.btndeposit.FlatAppearance.BorderSize = 0
        Me.btndeposit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btndeposit.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btndeposit.ForeColor = System.Drawing.Color.White
        Me.btndeposit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btndeposit.ImageKey = "(none)"
        Me.btndeposit.ImageList = Me.imglstcrud
        Me.btndeposit.Location = New System.Drawing.Point(4, 3)
        Me.btndeposit.Margin = New System.Windows.Forms.Padding(10, 3, 3, 3)
        Me.btndeposit.Name = "btndeposit"
        Me.btndeposit.Size = New System.Drawing.Size(95, 32)
        Me.btndeposit.TabIndex = 147
        Me.btndeposit.Text = "⮮ &DEPOSIT"
        Me.btndeposit.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btndeposit.UseVisualStyleBackColor = False
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.usrctrlpagination)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(431, 3)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(360, 38)
        Me.Panel3.TabIndex = 1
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
        'ctxmnureversetransaction
        '
        Me.ctxmnureversetransaction.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnureversetransaction})
        Me.ctxmnureversetransaction.Name = "ContextMenuStrip1"
        Me.ctxmnureversetransaction.Size = New System.Drawing.Size(178, 26)
        '
        'mnureversetransaction
        '
        Me.mnureversetransaction.Name = "mnureversetransaction"
        Me.mnureversetransaction.Size = New System.Drawing.Size(177, 22)
        Me.mnureversetransaction.Text = "Reverse Transaction"
        '
        'ctxmnucharges
        '
        Me.ctxmnucharges.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnueditcharge, Me.mnudeletecharge})
        Me.ctxmnucharges.Name = "ContextMenuStrip1"
        Me.ctxmnucharges.Size = New System.Drawing.Size(149, 48)
        '
        'mnueditcharge
        '
        Me.mnueditcharge.Name = "mnueditcharge"
        Me.mnueditcharge.Size = New System.Drawing.Size(148, 22)
        Me.mnueditcharge.Text = "Edit Charge"
        '
        'mnudeletecharge
        '
        Me.mnudeletecharge.Name = "mnudeletecharge"
        Me.mnudeletecharge.Size = New System.Drawing.Size(148, 22)
        Me.mnudeletecharge.Text = "Delete Charge"
        '
        'ctxmnumore
        '
        Me.ctxmnumore.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem2, Me.ToolStripMenuItem1, Me.InterestToolStripMenuItem, Me.StandingInstructionsToolStripMenuItem, Me.PrintToolStripMenuItem})
        Me.ctxmnumore.Name = "ContextMenuStrip1"
        Me.ctxmnumore.Size = New System.Drawing.Size(187, 114)
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(186, 22)
        Me.ToolStripMenuItem2.Text = "Status"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CreateNoteToolStripMenuItem, Me.ViewNotesToolStripMenuItem})
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(186, 22)
        Me.ToolStripMenuItem1.Text = "Notes"
        '
        'CreateNoteToolStripMenuItem
        '
        Me.CreateNoteToolStripMenuItem.Name = "CreateNoteToolStripMenuItem"
        Me.CreateNoteToolStripMenuItem.Size = New System.Drawing.Size(137, 22)
        Me.CreateNoteToolStripMenuItem.Text = "Create Note"
        '
        'ViewNotesToolStripMenuItem
        '
        Me.ViewNotesToolStripMenuItem.Name = "ViewNotesToolStripMenuItem"
        Me.ViewNotesToolStripMenuItem.Size = New System.Drawing.Size(137, 22)
        Me.ViewNotesToolStripMenuItem.Text = "View Notes"
        '
        'InterestToolStripMenuItem
        '
        Me.InterestToolStripMenuItem.Name = "InterestToolStripMenuItem"
        Me.InterestToolStripMenuItem.Size = New System.Drawing.Size(186, 22)
        Me.InterestToolStripMenuItem.Text = "Interest"
        '
        'StandingInstructionsToolStripMenuItem
        '
        Me.StandingInstructionsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CreateAStandingInstructionToolStripMenuItem, Me.ViewStandingInstructionsToolStripMenuItem})
        Me.StandingInstructionsToolStripMenuItem.Name = "StandingInstructionsToolStripMenuItem"
        Me.StandingInstructionsToolStripMenuItem.Size = New System.Drawing.Size(186, 22)
        Me.StandingInstructionsToolStripMenuItem.Text = "Standing Instructions"
        '
        'CreateAStandingInstructionToolStripMenuItem
        '
        Me.CreateAStandingInstructionToolStripMenuItem.Name = "CreateAStandingInstructionToolStripMenuItem"
        Me.CreateAStandingInstructionToolStripMenuItem.Size = New System.Drawing.Size(227, 22)
        Me.CreateAStandingInstructionToolStripMenuItem.Text = "Create a Standing Instruction"
        '
        'ViewStandingInstructionsToolStripMenuItem
        '
        Me.ViewStandingInstructionsToolStripMenuItem.Name = "ViewStandingInstructionsToolStripMenuItem"
        Me.ViewStandingInstructionsToolStripMenuItem.Size = New System.Drawing.Size(227, 22)
        Me.ViewStandingInstructionsToolStripMenuItem.Text = "View Standing Instructions"
        '
        'PrintToolStripMenuItem
        '
        Me.PrintToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AccountStatementToolStripMenuItem})
        Me.PrintToolStripMenuItem.Name = "PrintToolStripMenuItem"
        Me.PrintToolStripMenuItem.Size = New System.Drawing.Size(186, 22)
        Me.PrintToolStripMenuItem.Text = "Print"
        '
        'AccountStatementToolStripMenuItem
        '
        Me.AccountStatementToolStripMenuItem.Name = "AccountStatementToolStripMenuItem"
        Me.AccountStatementToolStripMenuItem.Size = New System.Drawing.Size(176, 22)
        Me.AccountStatementToolStripMenuItem.Text = "Account Statement"
        '
        'ctxmnunotes
        '
        Me.ctxmnunotes.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnueditnote, Me.mnudeletenote})
        Me.ctxmnunotes.Name = "ContextMenuStrip1"
        Me.ctxmnunotes.Size = New System.Drawing.Size(137, 48)
        '
        'mnueditnote
        '
        Me.mnueditnote.Name = "mnueditnote"
        Me.mnueditnote.Size = New System.Drawing.Size(136, 22)
        Me.mnueditnote.Text = "Edit Note"
        '
        'mnudeletenote
        '
        Me.mnudeletenote.Name = "mnudeletenote"
        Me.mnudeletenote.Size = New System.Drawing.Size(136, 22)
        Me.mnudeletenote.Text = "Delete Note"
        '
        'ctxmnustandinginstructions
        '
        Me.ctxmnustandinginstructions.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnueditstandinginstruction, Me.mnudeletestandinginstruction})
        Me.ctxmnustandinginstructions.Name = "ContextMenuStrip1"
        Me.ctxmnustandinginstructions.Size = New System.Drawing.Size(108, 48)
        '
        'mnueditstandinginstruction
        '
        Me.mnueditstandinginstruction.Name = "mnueditstandinginstruction"
        Me.mnueditstandinginstruction.Size = New System.Drawing.Size(107, 22)
        Me.mnueditstandinginstruction.Text = "Edit"
        '
        'mnudeletestandinginstruction
        '
        Me.mnudeletestandinginstruction.Name = "mnudeletestandinginstruction"
        Me.mnudeletestandinginstruction.Size = New System.Drawing.Size(107, 22)
        Me.mnudeletestandinginstruction.Text = "Delete"
        '
        'usrctrlpagination
        '
        Me.usrctrlpagination.BackColor = System.Drawing.Color.White
        Me.usrctrlpagination.Dock = System.Windows.Forms.DockStyle.Fill
        Me.usrctrlpagination.Location = New System.Drawing.Point(0, 0)
        Me.usrctrlpagination.Name = "usrctrlpagination"
        Me.usrctrlpagination.Size = New System.Drawing.Size(360, 38)
        Me.usrctrlpagination.TabIndex = 148
        '
        'SavingsAccountControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.tblmain)
        Me.Name = "SavingsAccountControl"
        Me.Size = New System.Drawing.Size(800, 600)
        Me.Panel4.ResumeLayout(False)
        Me.pnlbody.ResumeLayout(False)
        CType(Me.picclient, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.tblmain.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.ctxmnureversetransaction.ResumeLayout(False)
        Me.ctxmnucharges.ResumeLayout(False)
        Me.ctxmnumore.ResumeLayout(False)
        Me.ctxmnunotes.ResumeLayout(False)
        Me.ctxmnustandinginstructions.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents usrctrlpagination As PaginationControl
    Friend WithEvents lbluititle As Label
    Friend WithEvents lblcustomerid As Label
    Friend WithEvents lblcreatedon As Label
    Friend WithEvents Panel4 As Panel
    Friend WithEvents Label2 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents imglstcrud As ImageList
    Friend WithEvents lblinterest As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents lblaccountbalance As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents lblclientname As Label
    Friend WithEvents picclient As PictureBox
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Panel5 As Panel
    Friend WithEvents Label10 As Label
    Friend WithEvents tblmain As TableLayoutPanel
    Friend WithEvents TableLayoutPanel2 As TableLayoutPanel
    Friend WithEvents Panel2 As Panel
    Friend WithEvents btndeposit As Button
    Friend WithEvents Panel3 As Panel
    Friend WithEvents imglstlv As ImageList
    Friend WithEvents imglstpaging As ImageList
    Friend WithEvents bntwithdraw As Button
    Friend WithEvents btntransfer As Button
    Friend WithEvents pnlbody As Panel
    Friend WithEvents btntransactions As Button
    Friend WithEvents btncharges As Button
    Friend WithEvents lblhightlight As Label
    Friend WithEvents lstrecords As ListView
    Friend WithEvents account_id As ColumnHeader
    Friend WithEvents created_on As ColumnHeader
    Friend WithEvents product_name As ColumnHeader
    Friend WithEvents account_status As ColumnHeader
    Friend WithEvents account_balance As ColumnHeader
    Friend WithEvents lblrecords As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents RectangleShape1 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents btnaddcharge As Button
    Friend WithEvents lblaccountstatus As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents lblproductname As Label
    Friend WithEvents ctxmnureversetransaction As ContextMenuStrip
    Friend WithEvents mnureversetransaction As ToolStripMenuItem
    Friend WithEvents ctxmnucharges As ContextMenuStrip
    Friend WithEvents mnueditcharge As ToolStripMenuItem
    Friend WithEvents mnudeletecharge As ToolStripMenuItem
    Friend WithEvents imgicons As ImageList
    Friend WithEvents btnmore As Button
    Friend WithEvents ctxmnumore As ContextMenuStrip
    Friend WithEvents ToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As ToolStripMenuItem
    Friend WithEvents InterestToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents StandingInstructionsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents CreateAStandingInstructionToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ViewStandingInstructionsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents CreateNoteToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ViewNotesToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ctxmnunotes As ContextMenuStrip
    Friend WithEvents mnueditnote As ToolStripMenuItem
    Friend WithEvents mnudeletenote As ToolStripMenuItem
    Friend WithEvents ctxmnustandinginstructions As ContextMenuStrip
    Friend WithEvents mnueditstandinginstruction As ToolStripMenuItem
    Friend WithEvents mnudeletestandinginstruction As ToolStripMenuItem
    Friend WithEvents PrintToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents AccountStatementToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents lblautopayoffinterest As Label
    Friend WithEvents Label5 As Label
End Class
