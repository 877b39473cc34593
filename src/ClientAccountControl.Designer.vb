<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class ClientAccountControl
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ClientAccountControl))
        Dim ListViewGroup1 As System.Windows.Forms.ListViewGroup = New System.Windows.Forms.ListViewGroup("SAVINGS ACCOUNTS", System.Windows.Forms.HorizontalAlignment.Left)
        Dim ListViewGroup2 As System.Windows.Forms.ListViewGroup = New System.Windows.Forms.ListViewGroup("LOANS ACCOUNTS", System.Windows.Forms.HorizontalAlignment.Left)
        Dim ListViewGroup3 As System.Windows.Forms.ListViewGroup = New System.Windows.Forms.ListViewGroup("SHARES ACCOUNTS", System.Windows.Forms.HorizontalAlignment.Left)
        Me.tblmain = New System.Windows.Forms.TableLayoutPanel()
        Me.pnlheader = New System.Windows.Forms.Panel()
        Me.lblcustomerid = New System.Windows.Forms.Label()
        Me.lbluititle = New System.Windows.Forms.Label()
        Me.pnlclientinfo = New System.Windows.Forms.Panel()
        Me.lblclienttelephone = New System.Windows.Forms.Label()
        Me.picsend = New System.Windows.Forms.PictureBox()
        Me.lblviewsignature = New System.Windows.Forms.Label()
        Me.lblaccountstatus = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblaccountbalance = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblcreatedon = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblclientdob = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lblclientname = New System.Windows.Forms.Label()
        Me.picclient = New System.Windows.Forms.PictureBox()
        Me.pnllistview = New System.Windows.Forms.Panel()
        Me.lstrecords = New System.Windows.Forms.ListView()
        Me.account_id = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.created_on = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.product_name = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.account_status = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.account_balance = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.btnaccounts = New System.Windows.Forms.Button()
        Me.btntransactions = New System.Windows.Forms.Button()
        Me.btnmore = New System.Windows.Forms.Button()
        Me.btncharges = New System.Windows.Forms.Button()
        Me.lblhightlight = New System.Windows.Forms.Label()
        Me.pnlfooter = New System.Windows.Forms.Panel()
        Me.tblfooter = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnaddaccount = New System.Windows.Forms.Button()
        Me.btnpayments = New System.Windows.Forms.Button()
        Me.btnapplycharges = New System.Windows.Forms.Button()
        Me.pnlpagination = New System.Windows.Forms.Panel()
        Me.Pagination = New SelmeLix.PaginationControl()
        Me.ctxmnucreateaccount = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnucreatesavingsaccount = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnucreateloanaccount = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnucreatesharesaccount = New System.Windows.Forms.ToolStripMenuItem()
        Me.imglstpaging = New System.Windows.Forms.ImageList(Me.components)
        Me.ctxmnunextofkin = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnueditnextofkin = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnudeletenextofkin = New System.Windows.Forms.ToolStripMenuItem()
        Me.ctxgroup = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.DeleteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.imglstmessage = New System.Windows.Forms.ImageList(Me.components)
        Me.ctxmnucharges = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnueditcharge = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnudeletecharge = New System.Windows.Forms.ToolStripMenuItem()
        Me.ctxmnureversetransaction = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnureversetransaction = New System.Windows.Forms.ToolStripMenuItem()
        Me.ctxmnuprofilephoto = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuchangeprofilephoto = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.ctxmnumore = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewNextOfKinToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CreateNextOfKinToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClientsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewClientsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddClientToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnushowrepaidloans = New System.Windows.Forms.ToolStripMenuItem()
        Me.imglstcrud = New System.Windows.Forms.ImageList(Me.components)
        Me.imglstlv = New System.Windows.Forms.ImageList(Me.components)
        Me.tblmain.SuspendLayout()
        Me.pnlheader.SuspendLayout()
        Me.pnlclientinfo.SuspendLayout()
        CType(Me.picsend, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picclient, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnllistview.SuspendLayout()
        Me.pnlfooter.SuspendLayout()
        Me.tblfooter.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.pnlpagination.SuspendLayout()
        Me.ctxmnucreateaccount.SuspendLayout()
        Me.ctxmnunextofkin.SuspendLayout()
        Me.ctxgroup.SuspendLayout()
        Me.ctxmnucharges.SuspendLayout()
        Me.ctxmnureversetransaction.SuspendLayout()
        Me.ctxmnuprofilephoto.SuspendLayout()
        Me.ctxmnumore.SuspendLayout()
        Me.SuspendLayout()
        '
        'tblmain
        '
        Me.tblmain.ColumnCount = 1
        Me.tblmain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblmain.Controls.Add(Me.pnlheader, 0, 0)
        Me.tblmain.Controls.Add(Me.pnlclientinfo, 0, 1)
        Me.tblmain.Controls.Add(Me.pnllistview, 0, 2)
        Me.tblmain.Controls.Add(Me.pnlfooter, 0, 3)
        Me.tblmain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblmain.Location = New System.Drawing.Point(0, 0)
        Me.tblmain.Name = "tblmain"
        Me.tblmain.RowCount = 4
        Me.tblmain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 86.0!))
        Me.tblmain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 200.0!))
        Me.tblmain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblmain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.tblmain.Size = New System.Drawing.Size(1000, 600)
        Me.tblmain.TabIndex = 0
        '
        'pnlheader
        '
        Me.pnlheader.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.pnlheader.Controls.Add(Me.lblcustomerid)
        Me.pnlheader.Controls.Add(Me.lbluititle)
        Me.pnlheader.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlheader.Location = New System.Drawing.Point(0, 0)
        Me.pnlheader.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlheader.Name = "pnlheader"
        Me.pnlheader.Size = New System.Drawing.Size(1000, 88)
        Me.pnlheader.TabIndex = 0
        '
        'lblcustomerid
        '
        Me.lblcustomerid.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblcustomerid.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblcustomerid.ForeColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.lblcustomerid.Location = New System.Drawing.Point(752, 40)
        Me.lblcustomerid.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblcustomerid.Name = "lblcustomerid"
        Me.lblcustomerid.Size = New System.Drawing.Size(238, 30)
        Me.lblcustomerid.TabIndex = 19
        Me.lblcustomerid.Text = "Customer ID: <>"
        Me.lblcustomerid.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbluititle
        '
        Me.lbluititle.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbluititle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.lbluititle.Location = New System.Drawing.Point(4, 12)
        Me.lbluititle.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbluititle.Name = "lbluititle"
        Me.lbluititle.Size = New System.Drawing.Size(639, 28)
        Me.lbluititle.TabIndex = 1
        Me.lbluititle.Text = "Client Account"
        '
        'pnlclientinfo
        '
        Me.pnlclientinfo.Controls.Add(Me.lblclienttelephone)
        Me.pnlclientinfo.Controls.Add(Me.picsend)
        Me.pnlclientinfo.Controls.Add(Me.lblviewsignature)
        Me.pnlclientinfo.Controls.Add(Me.lblaccountstatus)
        Me.pnlclientinfo.Controls.Add(Me.Label4)
        Me.pnlclientinfo.Controls.Add(Me.lblaccountbalance)
        Me.pnlclientinfo.Controls.Add(Me.Label1)
        Me.pnlclientinfo.Controls.Add(Me.lblcreatedon)
        Me.pnlclientinfo.Controls.Add(Me.Label2)
        Me.pnlclientinfo.Controls.Add(Me.lblclientdob)
        Me.pnlclientinfo.Controls.Add(Me.Label9)
        Me.pnlclientinfo.Controls.Add(Me.Label7)
        Me.pnlclientinfo.Controls.Add(Me.lblclientname)
        Me.pnlclientinfo.Controls.Add(Me.picclient)
        Me.pnlclientinfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlclientinfo.Location = New System.Drawing.Point(3, 91)
        Me.pnlclientinfo.Name = "pnlclientinfo"
        Me.pnlclientinfo.Size = New System.Drawing.Size(994, 185)
        Me.pnlclientinfo.TabIndex = 1
        '
        'lblclienttelephone
        '
        Me.lblclienttelephone.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblclienttelephone.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblclienttelephone.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblclienttelephone.ForeColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.lblclienttelephone.Location = New System.Drawing.Point(817, 39)
        Me.lblclienttelephone.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblclienttelephone.Name = "lblclienttelephone"
        Me.lblclienttelephone.Size = New System.Drawing.Size(139, 30)
        Me.lblclienttelephone.TabIndex = 163
        Me.lblclienttelephone.Text = "<>"
        Me.lblclienttelephone.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'picsend
        '
        Me.picsend.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picsend.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picsend.Image = My.Resources.Resources.text_message
        Me.picsend.Location = New System.Drawing.Point(958, 42)
        Me.picsend.Name = "picsend"
        Me.picsend.Size = New System.Drawing.Size(24, 24)
        Me.picsend.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picsend.TabIndex = 178
        Me.picsend.TabStop = False
        '
        'lblviewsignature
        '
        Me.lblviewsignature.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblviewsignature.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblviewsignature.Font = New System.Drawing.Font("Century Gothic", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblviewsignature.ForeColor = System.Drawing.Color.Navy
        Me.lblviewsignature.Location = New System.Drawing.Point(4, 153)
        Me.lblviewsignature.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblviewsignature.Name = "lblviewsignature"
        Me.lblviewsignature.Size = New System.Drawing.Size(173, 30)
        Me.lblviewsignature.TabIndex = 177
        Me.lblviewsignature.Text = "View Client's Signature"
        Me.lblviewsignature.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblaccountstatus
        '
        Me.lblaccountstatus.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblaccountstatus.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblaccountstatus.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblaccountstatus.Font = New System.Drawing.Font("Century Gothic", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblaccountstatus.ForeColor = System.Drawing.Color.Navy
        Me.lblaccountstatus.Location = New System.Drawing.Point(817, 135)
        Me.lblaccountstatus.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblaccountstatus.Name = "lblaccountstatus"
        Me.lblaccountstatus.Size = New System.Drawing.Size(164, 30)
        Me.lblaccountstatus.TabIndex = 175
        Me.lblaccountstatus.Text = "<>"
        Me.lblaccountstatus.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label4.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(630, 135)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(183, 30)
        Me.Label4.TabIndex = 176
        Me.Label4.Text = "Account Status"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblaccountbalance
        '
        Me.lblaccountbalance.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblaccountbalance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblaccountbalance.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblaccountbalance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.lblaccountbalance.Location = New System.Drawing.Point(817, 103)
        Me.lblaccountbalance.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblaccountbalance.Name = "lblaccountbalance"
        Me.lblaccountbalance.Size = New System.Drawing.Size(164, 30)
        Me.lblaccountbalance.TabIndex = 173
        Me.lblaccountbalance.Text = "<>"
        Me.lblaccountbalance.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label1.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(632, 103)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(183, 30)
        Me.Label1.TabIndex = 172
        Me.Label1.Text = "Unpaid Charges"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblcreatedon
        '
        Me.lblcreatedon.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblcreatedon.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblcreatedon.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblcreatedon.ForeColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.lblcreatedon.Location = New System.Drawing.Point(817, 7)
        Me.lblcreatedon.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblcreatedon.Name = "lblcreatedon"
        Me.lblcreatedon.Size = New System.Drawing.Size(164, 30)
        Me.lblcreatedon.TabIndex = 171
        Me.lblcreatedon.Text = "<>"
        Me.lblcreatedon.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label2.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(632, 7)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(183, 30)
        Me.Label2.TabIndex = 170
        Me.Label2.Text = "Client Since"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblclientdob
        '
        Me.lblclientdob.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblclientdob.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblclientdob.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblclientdob.ForeColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.lblclientdob.Location = New System.Drawing.Point(817, 71)
        Me.lblclientdob.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblclientdob.Name = "lblclientdob"
        Me.lblclientdob.Size = New System.Drawing.Size(164, 30)
        Me.lblclientdob.TabIndex = 165
        Me.lblclientdob.Text = "<>"
        Me.lblclientdob.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label9.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label9.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(632, 71)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(183, 30)
        Me.Label9.TabIndex = 164
        Me.Label9.Text = "Date of Birth:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label7.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(632, 39)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(183, 30)
        Me.Label7.TabIndex = 162
        Me.Label7.Text = "Phone Number"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblclientname
        '
        Me.lblclientname.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblclientname.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblclientname.ForeColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.lblclientname.Location = New System.Drawing.Point(176, 14)
        Me.lblclientname.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblclientname.Name = "lblclientname"
        Me.lblclientname.Size = New System.Drawing.Size(447, 30)
        Me.lblclientname.TabIndex = 161
        Me.lblclientname.Text = "<>"
        Me.lblclientname.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'picclient
        '
        Me.picclient.Image = CType(resources.GetObject("picclient.Image"), System.Drawing.Image)
        Me.picclient.InitialImage = CType(resources.GetObject("picclient.InitialImage"), System.Drawing.Image)
        Me.picclient.Location = New System.Drawing.Point(5, 4)
        Me.picclient.Margin = New System.Windows.Forms.Padding(4)
        Me.picclient.Name = "picclient"
        Me.picclient.Size = New System.Drawing.Size(149, 138)
        Me.picclient.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picclient.TabIndex = 160
        Me.picclient.TabStop = False
        '
        'pnllistview
        '
        Me.pnllistview.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.pnllistview.Controls.Add(Me.lstrecords)
        Me.pnllistview.Controls.Add(Me.btnaccounts)
        Me.pnllistview.Controls.Add(Me.btntransactions)
        Me.pnllistview.Controls.Add(Me.btnmore)
        Me.pnllistview.Controls.Add(Me.btncharges)
        Me.pnllistview.Controls.Add(Me.lblhightlight)
        Me.pnllistview.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnllistview.Location = New System.Drawing.Point(3, 282)
        Me.pnllistview.Name = "pnllistview"
        Me.pnllistview.Size = New System.Drawing.Size(994, 242)
        Me.pnllistview.TabIndex = 2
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
        ListViewGroup1.Header = "SAVINGS ACCOUNTS"
        ListViewGroup1.Name = "savings_accounts"
        ListViewGroup2.Header = "LOANS ACCOUNTS"
        ListViewGroup2.Name = "loans_accounts"
        ListViewGroup3.Header = "SHARES ACCOUNTS"
        ListViewGroup3.Name = "shares_accounts"
        Me.lstrecords.Groups.AddRange(New System.Windows.Forms.ListViewGroup() {ListViewGroup1, ListViewGroup2, ListViewGroup3})
        Me.lstrecords.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lstrecords.HideSelection = False
        Me.lstrecords.Location = New System.Drawing.Point(12, 54)
        Me.lstrecords.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lstrecords.MultiSelect = False
        Me.lstrecords.Name = "lstrecords"
        Me.lstrecords.Size = New System.Drawing.Size(975, 174)
        Me.lstrecords.TabIndex = 180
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
        'btnaccounts
        '
        Me.btnaccounts.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnaccounts.BackColor = System.Drawing.Color.FromArgb(CType(CType(233, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.btnaccounts.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnaccounts.FlatAppearance.BorderSize = 0
        Me.btnaccounts.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnaccounts.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnaccounts.ForeColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.btnaccounts.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnaccounts.ImageKey = "(none)"
        Me.btnaccounts.Location = New System.Drawing.Point(522, 8)
        Me.btnaccounts.Margin = New System.Windows.Forms.Padding(0)
        Me.btnaccounts.Name = "btnaccounts"
        Me.btnaccounts.Size = New System.Drawing.Size(133, 32)
        Me.btnaccounts.TabIndex = 175
        Me.btnaccounts.Text = "ACCOUNTS"
        Me.btnaccounts.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnaccounts.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnaccounts.UseVisualStyleBackColor = False
        '
        'btntransactions
        '
        Me.btntransactions.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btntransactions.BackColor = System.Drawing.Color.FromArgb(CType(CType(233, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.btntransactions.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btntransactions.FlatAppearance.BorderSize = 0
        Me.btntransactions.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btntransactions.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btntransactions.ForeColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.btntransactions.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btntransactions.ImageKey = "(none)"
        Me.btntransactions.Location = New System.Drawing.Point(658, 8)
        Me.btntransactions.Margin = New System.Windows.Forms.Padding(13, 4, 4, 4)
        Me.btntransactions.Name = "btntransactions"
        Me.btntransactions.Size = New System.Drawing.Size(173, 32)
        Me.btntransactions.TabIndex = 177
        Me.btntransactions.Text = "TRANSACTIONS"
        Me.btntransactions.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btntransactions.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btntransactions.UseVisualStyleBackColor = False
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
        Me.btnmore.Location = New System.Drawing.Point(954, 8)
        Me.btnmore.Margin = New System.Windows.Forms.Padding(13, 4, 4, 4)
        Me.btnmore.Name = "btnmore"
        Me.btnmore.Size = New System.Drawing.Size(35, 32)
        Me.btnmore.TabIndex = 179
        Me.btnmore.Text = "⋮"
        Me.btnmore.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnmore.UseVisualStyleBackColor = False
        '
        'btncharges
        '
        Me.btncharges.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btncharges.BackColor = System.Drawing.Color.FromArgb(CType(CType(233, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.btncharges.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btncharges.FlatAppearance.BorderSize = 0
        Me.btncharges.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btncharges.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btncharges.ForeColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.btncharges.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btncharges.ImageKey = "(none)"
        Me.btncharges.Location = New System.Drawing.Point(833, 8)
        Me.btncharges.Margin = New System.Windows.Forms.Padding(13, 4, 4, 4)
        Me.btncharges.Name = "btncharges"
        Me.btncharges.Size = New System.Drawing.Size(120, 32)
        Me.btncharges.TabIndex = 176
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
        Me.lblhightlight.Location = New System.Drawing.Point(524, 42)
        Me.lblhightlight.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblhightlight.Name = "lblhightlight"
        Me.lblhightlight.Size = New System.Drawing.Size(121, 5)
        Me.lblhightlight.TabIndex = 178
        '
        'pnlfooter
        '
        Me.pnlfooter.Controls.Add(Me.tblfooter)
        Me.pnlfooter.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlfooter.Location = New System.Drawing.Point(0, 527)
        Me.pnlfooter.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlfooter.Name = "pnlfooter"
        Me.pnlfooter.Size = New System.Drawing.Size(1000, 73)
        Me.pnlfooter.TabIndex = 3
        '
        'tblfooter
        '
        Me.tblfooter.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.tblfooter.ColumnCount = 3
        Me.tblfooter.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 93.34764!))
        Me.tblfooter.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 6.65236!))
        Me.tblfooter.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 458.0!))
        Me.tblfooter.Controls.Add(Me.Panel2, 0, 0)
        Me.tblfooter.Controls.Add(Me.pnlpagination, 2, 0)
        Me.tblfooter.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblfooter.Location = New System.Drawing.Point(0, 0)
        Me.tblfooter.Margin = New System.Windows.Forms.Padding(4)
        Me.tblfooter.Name = "tblfooter"
        Me.tblfooter.RowCount = 1
        Me.tblfooter.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblfooter.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 73.0!))
        Me.tblfooter.Size = New System.Drawing.Size(1000, 73)
        Me.tblfooter.TabIndex = 133
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.btnaddaccount)
        Me.Panel2.Controls.Add(Me.btnpayments)
        Me.Panel2.Controls.Add(Me.btnapplycharges)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(4, 4)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(497, 65)
        Me.Panel2.TabIndex = 0
        '
        'btnaddaccount
        '
        Me.btnaddaccount.BackColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.btnaddaccount.FlatAppearance.BorderSize = 0
        Me.btnaddaccount.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnaddaccount.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnaddaccount.ForeColor = System.Drawing.Color.White
        Me.btnaddaccount.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnaddaccount.ImageKey = "(none)"
        Me.btnaddaccount.Location = New System.Drawing.Point(312, 5)
        Me.btnaddaccount.Margin = New System.Windows.Forms.Padding(13, 4, 4, 4)
        Me.btnaddaccount.Name = "btnaddaccount"
        Me.btnaddaccount.Size = New System.Drawing.Size(150, 42)
        Me.btnaddaccount.TabIndex = 149
        Me.btnaddaccount.Text = "🡪&ADD ACCOUNT"
        Me.btnaddaccount.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnaddaccount.UseVisualStyleBackColor = False
        '
        'btnpayments
        '
        Me.btnpayments.BackColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.btnpayments.FlatAppearance.BorderSize = 0
        Me.btnpayments.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnpayments.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnpayments.ForeColor = System.Drawing.Color.White
        Me.btnpayments.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnpayments.ImageKey = "(none)"
        Me.btnpayments.Location = New System.Drawing.Point(158, 5)
        Me.btnpayments.Margin = New System.Windows.Forms.Padding(13, 4, 4, 4)
        Me.btnpayments.Name = "btnpayments"
        Me.btnpayments.Size = New System.Drawing.Size(150, 42)
        Me.btnpayments.TabIndex = 148
        Me.btnpayments.Text = "⮮&MAKE PAYMENT"
        Me.btnpayments.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnpayments.UseVisualStyleBackColor = False
        '
        'btnapplycharges
        '
        Me.btnapplycharges.BackColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.btnapplycharges.FlatAppearance.BorderSize = 0
        Me.btnapplycharges.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnapplycharges.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnapplycharges.ForeColor = System.Drawing.Color.White
        Me.btnapplycharges.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnapplycharges.ImageKey = "(none)"
        Me.btnapplycharges.Location = New System.Drawing.Point(5, 4)
        Me.btnapplycharges.Margin = New System.Windows.Forms.Padding(13, 4, 4, 4)
        Me.btnapplycharges.Name = "btnapplycharges"
        Me.btnapplycharges.Size = New System.Drawing.Size(150, 42)
        Me.btnapplycharges.TabIndex = 147
        Me.btnapplycharges.Text = "↳ADD &CHARGE"
        Me.btnapplycharges.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnapplycharges.UseVisualStyleBackColor = False
        '
        'pnlpagination
        '
        Me.pnlpagination.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlpagination.Controls.Add(Me.Pagination)
        Me.pnlpagination.Location = New System.Drawing.Point(599, 4)
        Me.pnlpagination.Margin = New System.Windows.Forms.Padding(4)
        Me.pnlpagination.Name = "pnlpagination"
        Me.pnlpagination.Size = New System.Drawing.Size(397, 46)
        Me.pnlpagination.TabIndex = 1
        '
        'Pagination
        '
        Me.Pagination.BackColor = System.Drawing.Color.White
        Me.Pagination.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Pagination.Location = New System.Drawing.Point(0, 0)
        Me.Pagination.Margin = New System.Windows.Forms.Padding(5)
        Me.Pagination.Name = "usrctrlpagination"
        Me.Pagination.Size = New System.Drawing.Size(397, 46)
        Me.Pagination.TabIndex = 148
        '
        'ctxmnucreateaccount
        '
        Me.ctxmnucreateaccount.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ctxmnucreateaccount.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnucreatesavingsaccount, Me.ToolStripSeparator1, Me.mnucreateloanaccount, Me.ToolStripSeparator2, Me.mnucreatesharesaccount})
        Me.ctxmnucreateaccount.Name = "ContextMenuStrip1"
        Me.ctxmnucreateaccount.Size = New System.Drawing.Size(277, 88)
        '
        'mnucreatesavingsaccount
        '
        Me.mnucreatesavingsaccount.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnucreatesavingsaccount.ForeColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.mnucreatesavingsaccount.Name = "mnucreatesavingsaccount"
        Me.mnucreatesavingsaccount.Size = New System.Drawing.Size(276, 24)
        Me.mnucreatesavingsaccount.Text = "Create Savings Account"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(273, 6)
        '
        'mnucreateloanaccount
        '
        Me.mnucreateloanaccount.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnucreateloanaccount.ForeColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.mnucreateloanaccount.Name = "mnucreateloanaccount"
        Me.mnucreateloanaccount.Size = New System.Drawing.Size(276, 24)
        Me.mnucreateloanaccount.Text = "Create Loan Account"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(273, 6)
        '
        'mnucreatesharesaccount
        '
        Me.mnucreatesharesaccount.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnucreatesharesaccount.ForeColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.mnucreatesharesaccount.Name = "mnucreatesharesaccount"
        Me.mnucreatesharesaccount.Size = New System.Drawing.Size(276, 24)
        Me.mnucreatesharesaccount.Text = "Create Shares Account"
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
        'ctxmnunextofkin
        '
        Me.ctxmnunextofkin.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ctxmnunextofkin.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnueditnextofkin, Me.mnudeletenextofkin})
        Me.ctxmnunextofkin.Name = "ContextMenuStrip1"
        Me.ctxmnunextofkin.Size = New System.Drawing.Size(201, 52)
        '
        'mnueditnextofkin
        '
        Me.mnueditnextofkin.Name = "mnueditnextofkin"
        Me.mnueditnextofkin.Size = New System.Drawing.Size(210, 24)
        Me.mnueditnextofkin.Text = "Edit Next of Kin"
        '
        'mnudeletenextofkin
        '
        Me.mnudeletenextofkin.Name = "mnudeletenextofkin"
        Me.mnudeletenextofkin.Size = New System.Drawing.Size(210, 24)
        Me.mnudeletenextofkin.Text = "Delete Next of Kin"
        '
        'ctxgroup
        '
        Me.ctxgroup.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ctxgroup.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DeleteToolStripMenuItem})
        Me.ctxgroup.Name = "ContextMenuStrip1"
        Me.ctxgroup.Size = New System.Drawing.Size(123, 28)
        '
        'DeleteToolStripMenuItem
        '
        Me.DeleteToolStripMenuItem.Name = "DeleteToolStripMenuItem"
        Me.DeleteToolStripMenuItem.Size = New System.Drawing.Size(122, 24)
        Me.DeleteToolStripMenuItem.Text = "Delete"
        '
        'imglstmessage
        '
        Me.imglstmessage.ImageStream = CType(resources.GetObject("imglstmessage.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imglstmessage.TransparentColor = System.Drawing.Color.Transparent
        Me.imglstmessage.Images.SetKeyName(0, "text_message.png")
        '
        'ctxmnucharges
        '
        Me.ctxmnucharges.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ctxmnucharges.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnueditcharge, Me.mnudeletecharge})
        Me.ctxmnucharges.Name = "ContextMenuStrip1"
        Me.ctxmnucharges.Size = New System.Drawing.Size(174, 52)
        '
        'mnueditcharge
        '
        Me.mnueditcharge.Name = "mnueditcharge"
        Me.mnueditcharge.Size = New System.Drawing.Size(173, 24)
        Me.mnueditcharge.Text = "Edit Charge"
        '
        'mnudeletecharge
        '
        Me.mnudeletecharge.Name = "mnudeletecharge"
        Me.mnudeletecharge.Size = New System.Drawing.Size(173, 24)
        Me.mnudeletecharge.Text = "Delete Charge"
        '
        'ctxmnureversetransaction
        '
        Me.ctxmnureversetransaction.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ctxmnureversetransaction.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnureversetransaction})
        Me.ctxmnureversetransaction.Name = "ContextMenuStrip1"
        Me.ctxmnureversetransaction.Size = New System.Drawing.Size(209, 28)
        '
        'mnureversetransaction
        '
        Me.mnureversetransaction.Name = "mnureversetransaction"
        Me.mnureversetransaction.Size = New System.Drawing.Size(208, 24)
        Me.mnureversetransaction.Text = "Reverse Transaction"
        '
        'ctxmnuprofilephoto
        '
        Me.ctxmnuprofilephoto.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ctxmnuprofilephoto.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuchangeprofilephoto, Me.ToolStripMenuItem3})
        Me.ctxmnuprofilephoto.Name = "ContextMenuStrip1"
        Me.ctxmnuprofilephoto.Size = New System.Drawing.Size(254, 52)
        '
        'mnuchangeprofilephoto
        '
        Me.mnuchangeprofilephoto.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnuchangeprofilephoto.ForeColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.mnuchangeprofilephoto.Name = "mnuchangeprofilephoto"
        Me.mnuchangeprofilephoto.Size = New System.Drawing.Size(253, 24)
        Me.mnuchangeprofilephoto.Text = "Change Profile Photo"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripMenuItem3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(253, 24)
        Me.ToolStripMenuItem3.Text = "Remove Profile Photo"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'ctxmnumore
        '
        Me.ctxmnumore.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ctxmnumore.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.ToolStripMenuItem2, Me.ClientsToolStripMenuItem, Me.mnushowrepaidloans})
        Me.ctxmnumore.Name = "ContextMenuStrip1"
        Me.ctxmnumore.Size = New System.Drawing.Size(211, 128)
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ViewNextOfKinToolStripMenuItem, Me.CreateNextOfKinToolStripMenuItem})
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(210, 24)
        Me.ToolStripMenuItem1.Text = "Next of Kin"
        '
        'ViewNextOfKinToolStripMenuItem
        '
        Me.ViewNextOfKinToolStripMenuItem.Name = "ViewNextOfKinToolStripMenuItem"
        Me.ViewNextOfKinToolStripMenuItem.Size = New System.Drawing.Size(224, 26)
        Me.ViewNextOfKinToolStripMenuItem.Text = "View Next of Kin"
        '
        'CreateNextOfKinToolStripMenuItem
        '
        Me.CreateNextOfKinToolStripMenuItem.Name = "CreateNextOfKinToolStripMenuItem"
        Me.CreateNextOfKinToolStripMenuItem.Size = New System.Drawing.Size(224, 26)
        Me.CreateNextOfKinToolStripMenuItem.Text = "Create Next of Kin"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(207, 24)
        Me.ToolStripMenuItem2.Text = "Status Notes"
        '
        'ClientsToolStripMenuItem
        '
        Me.ClientsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ViewClientsToolStripMenuItem, Me.AddClientToolStripMenuItem})
        Me.ClientsToolStripMenuItem.Name = "ClientsToolStripMenuItem"
        Me.ClientsToolStripMenuItem.Size = New System.Drawing.Size(207, 24)
        Me.ClientsToolStripMenuItem.Text = "Members"
        '
        'ViewClientsToolStripMenuItem
        '
        Me.ViewClientsToolStripMenuItem.Name = "ViewClientsToolStripMenuItem"
        Me.ViewClientsToolStripMenuItem.Size = New System.Drawing.Size(190, 26)
        Me.ViewClientsToolStripMenuItem.Text = "View Members"
        '
        'AddClientToolStripMenuItem
        '
        Me.AddClientToolStripMenuItem.Name = "AddClientToolStripMenuItem"
        Me.AddClientToolStripMenuItem.Size = New System.Drawing.Size(190, 26)
        Me.AddClientToolStripMenuItem.Text = "Add Member"
        '
        'mnushowrepaidloans
        '
        Me.mnushowrepaidloans.CheckOnClick = True
        Me.mnushowrepaidloans.Name = "mnushowrepaidloans"
        Me.mnushowrepaidloans.Size = New System.Drawing.Size(210, 24)
        Me.mnushowrepaidloans.Text = "Show Repaid Loans"
        '
        'imglstcrud
        '
        Me.imglstcrud.ImageStream = CType(resources.GetObject("imglstcrud.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imglstcrud.TransparentColor = System.Drawing.Color.Transparent
        Me.imglstcrud.Images.SetKeyName(0, "edit.png")
        Me.imglstcrud.Images.SetKeyName(1, "plus.png")
        Me.imglstcrud.Images.SetKeyName(2, "delete.png")
        Me.imglstcrud.Images.SetKeyName(3, "search-magnifier-symbol-of-interface.png")
        Me.imglstcrud.Images.SetKeyName(4, "text_message.png")
        '
        'imglstlv
        '
        Me.imglstlv.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.imglstlv.ImageSize = New System.Drawing.Size(24, 24)
        Me.imglstlv.TransparentColor = System.Drawing.Color.Transparent
        '
        'ClientAccountControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.tblmain)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "usrctrlclientaccount"
        Me.Size = New System.Drawing.Size(1000, 600)
        Me.tblmain.ResumeLayout(False)
        Me.pnlheader.ResumeLayout(False)
        Me.pnlclientinfo.ResumeLayout(False)
        CType(Me.picsend, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picclient, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnllistview.ResumeLayout(False)
        Me.pnlfooter.ResumeLayout(False)
        Me.tblfooter.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.pnlpagination.ResumeLayout(False)
        Me.ctxmnucreateaccount.ResumeLayout(False)
        Me.ctxmnunextofkin.ResumeLayout(False)
        Me.ctxgroup.ResumeLayout(False)
        Me.ctxmnucharges.ResumeLayout(False)
        Me.ctxmnureversetransaction.ResumeLayout(False)
        Me.ctxmnuprofilephoto.ResumeLayout(False)
        Me.ctxmnumore.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents tblmain As TableLayoutPanel
    Friend WithEvents pnlheader As Panel
    Friend WithEvents lbluititle As Label
    Friend WithEvents lblcustomerid As Label
    Friend WithEvents pnlclientinfo As Panel
    Friend WithEvents lblclienttelephone As Label
    Friend WithEvents picsend As PictureBox
    Friend WithEvents lblviewsignature As Label
    Friend WithEvents lblaccountstatus As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents lblaccountbalance As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents lblcreatedon As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents lblclientdob As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents lblclientname As Label
    Friend WithEvents picclient As PictureBox
    Friend WithEvents pnllistview As Panel
    Friend WithEvents btnaccounts As Button
    Friend WithEvents btntransactions As Button
    Friend WithEvents btnmore As Button
    Friend WithEvents btncharges As Button
    Friend WithEvents lblhightlight As Label
    Friend WithEvents lstrecords As ListView
    Friend WithEvents account_id As ColumnHeader
    Friend WithEvents created_on As ColumnHeader
    Friend WithEvents product_name As ColumnHeader
    Friend WithEvents account_status As ColumnHeader
    Friend WithEvents account_balance As ColumnHeader
    Friend WithEvents pnlfooter As Panel
    Friend WithEvents tblfooter As TableLayoutPanel
    Friend WithEvents Panel2 As Panel
    Friend WithEvents btnaddaccount As Button
    Friend WithEvents btnpayments As Button
    Friend WithEvents btnapplycharges As Button
    Friend WithEvents pnlpagination As Panel
    Friend WithEvents Pagination As PaginationControl
    Friend WithEvents ctxmnucreateaccount As ContextMenuStrip
    Friend WithEvents mnucreatesavingsaccount As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents mnucreateloanaccount As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As ToolStripSeparator
    Friend WithEvents mnucreatesharesaccount As ToolStripMenuItem
    Friend WithEvents imglstpaging As ImageList
    Friend WithEvents ctxmnunextofkin As ContextMenuStrip
    Friend WithEvents mnueditnextofkin As ToolStripMenuItem
    Friend WithEvents mnudeletenextofkin As ToolStripMenuItem
    Friend WithEvents ctxgroup As ContextMenuStrip
    Friend WithEvents DeleteToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents imglstmessage As ImageList
    Friend WithEvents ctxmnucharges As ContextMenuStrip
    Friend WithEvents mnueditcharge As ToolStripMenuItem
    Friend WithEvents mnudeletecharge As ToolStripMenuItem
    Friend WithEvents ctxmnureversetransaction As ContextMenuStrip
    Friend WithEvents mnureversetransaction As ToolStripMenuItem
    Friend WithEvents ctxmnuprofilephoto As ContextMenuStrip
    Friend WithEvents mnuchangeprofilephoto As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As ToolStripMenuItem
    Friend WithEvents OpenFileDialog1 As OpenFileDialog
    Friend WithEvents ctxmnumore As ContextMenuStrip
    Friend WithEvents ToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents ViewNextOfKinToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents CreateNextOfKinToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As ToolStripMenuItem
    Friend WithEvents ClientsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ViewClientsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents AddClientToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents mnushowrepaidloans As ToolStripMenuItem
    Friend WithEvents imglstcrud As ImageList
    Friend WithEvents imglstlv As ImageList
End Class
