<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class usrctrlreportcenter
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(usrctrlreportcenter))
        Me.tblmain = New System.Windows.Forms.TableLayoutPanel()
        Me.pnltop = New System.Windows.Forms.Panel()
        Me.lblreporttile = New System.Windows.Forms.Label()
        Me.pnlbody = New System.Windows.Forms.Panel()
        Me.tblmenu = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.picproductsreport = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblclientreport = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.lblsavingsaccountsummary = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.PictureBox10 = New System.Windows.Forms.PictureBox()
        Me.lblloansummary = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lbldailysummaryreport = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.lblsharesummary = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.PictureBox9 = New System.Windows.Forms.PictureBox()
        Me.lblincomestatement = New System.Windows.Forms.Label()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lblrptbalancesheet = New System.Windows.Forms.Label()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.lblrptledgerstatement = New System.Windows.Forms.Label()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.PictureBox8 = New System.Windows.Forms.PictureBox()
        Me.lbltrialbalance = New System.Windows.Forms.Label()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.lblexpensessummary = New System.Windows.Forms.Label()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.lblrptloansaccountbulkstatement = New System.Windows.Forms.Label()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.PictureBox11 = New System.Windows.Forms.PictureBox()
        Me.lblrptsharesaccountbulkstatement = New System.Windows.Forms.Label()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.PictureBox12 = New System.Windows.Forms.PictureBox()
        Me.lblrptsavingsaccountbulkstatement = New System.Windows.Forms.Label()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.rctshapemain = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.tblmain.SuspendLayout()
        Me.pnltop.SuspendLayout()
        Me.pnlbody.SuspendLayout()
        Me.tblmenu.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.picproductsreport, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel7.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel8.SuspendLayout()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel9.SuspendLayout()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel10.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel11.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel12.SuspendLayout()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel13.SuspendLayout()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tblmain
        '
        Me.tblmain.ColumnCount = 1
        Me.tblmain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tblmain.Controls.Add(Me.pnltop, 0, 0)
        Me.tblmain.Controls.Add(Me.pnlbody, 0, 1)
        Me.tblmain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblmain.Location = New System.Drawing.Point(0, 0)
        Me.tblmain.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.tblmain.Name = "tblmain"
        Me.tblmain.RowCount = 3
        Me.tblmain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 6.908463!))
        Me.tblmain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 93.09154!))
        Me.tblmain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.tblmain.Size = New System.Drawing.Size(1067, 738)
        Me.tblmain.TabIndex = 0
        '
        'pnltop
        '
        Me.pnltop.Controls.Add(Me.lblreporttile)
        Me.pnltop.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnltop.Location = New System.Drawing.Point(4, 4)
        Me.pnltop.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.pnltop.Name = "pnltop"
        Me.pnltop.Size = New System.Drawing.Size(1059, 41)
        Me.pnltop.TabIndex = 1
        '
        'lblreporttile
        '
        Me.lblreporttile.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblreporttile.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblreporttile.ForeColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.lblreporttile.Location = New System.Drawing.Point(3, 4)
        Me.lblreporttile.Margin = New System.Windows.Forms.Padding(7, 4, 0, 4)
        Me.lblreporttile.Name = "lblreporttile"
        Me.lblreporttile.Size = New System.Drawing.Size(244, 32)
        Me.lblreporttile.TabIndex = 2
        Me.lblreporttile.Text = "Report Center"
        Me.lblreporttile.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlbody
        '
        Me.pnlbody.Controls.Add(Me.tblmenu)
        Me.pnlbody.Controls.Add(Me.ShapeContainer1)
        Me.pnlbody.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlbody.Location = New System.Drawing.Point(4, 53)
        Me.pnlbody.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.pnlbody.Name = "pnlbody"
        Me.pnlbody.Size = New System.Drawing.Size(1059, 655)
        Me.pnlbody.TabIndex = 2
        '
        'tblmenu
        '
        Me.tblmenu.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tblmenu.ColumnCount = 3
        Me.tblmenu.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.43573!))
        Me.tblmenu.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.17244!))
        Me.tblmenu.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.39184!))
        Me.tblmenu.Controls.Add(Me.Panel1, 0, 0)
        Me.tblmenu.Controls.Add(Me.Panel2, 1, 0)
        Me.tblmenu.Controls.Add(Me.Panel3, 2, 0)
        Me.tblmenu.Controls.Add(Me.Panel4, 0, 1)
        Me.tblmenu.Controls.Add(Me.Panel5, 1, 1)
        Me.tblmenu.Controls.Add(Me.Panel6, 2, 1)
        Me.tblmenu.Controls.Add(Me.Panel7, 0, 2)
        Me.tblmenu.Controls.Add(Me.Panel8, 1, 2)
        Me.tblmenu.Controls.Add(Me.Panel9, 2, 2)
        Me.tblmenu.Controls.Add(Me.Panel10, 0, 3)
        Me.tblmenu.Controls.Add(Me.Panel11, 0, 4)
        Me.tblmenu.Controls.Add(Me.Panel12, 2, 3)
        Me.tblmenu.Controls.Add(Me.Panel13, 1, 3)
        Me.tblmenu.Location = New System.Drawing.Point(23, 26)
        Me.tblmenu.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.tblmenu.Name = "tblmenu"
        Me.tblmenu.RowCount = 6
        Me.tblmenu.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.1005!))
        Me.tblmenu.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.1005!))
        Me.tblmenu.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.1005!))
        Me.tblmenu.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.1005!))
        Me.tblmenu.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 19.598!))
        Me.tblmenu.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 58.0!))
        Me.tblmenu.Size = New System.Drawing.Size(1015, 603)
        Me.tblmenu.TabIndex = 1
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.picproductsreport)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.lblclientreport)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(4, 4)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(331, 101)
        Me.Panel1.TabIndex = 0
        '
        'picproductsreport
        '
        Me.picproductsreport.Image = CType(resources.GetObject("picproductsreport.Image"), System.Drawing.Image)
        Me.picproductsreport.Location = New System.Drawing.Point(33, 16)
        Me.picproductsreport.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picproductsreport.Name = "picproductsreport"
        Me.picproductsreport.Size = New System.Drawing.Size(80, 74)
        Me.picproductsreport.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picproductsreport.TabIndex = 133
        Me.picproductsreport.TabStop = False
        '
        'Label1
        '
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(121, 34)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(185, 37)
        Me.Label1.TabIndex = 132
        Me.Label1.Text = "View a list of all clients in the bank"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblclientreport
        '
        Me.lblclientreport.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblclientreport.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblclientreport.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblclientreport.Location = New System.Drawing.Point(120, 7)
        Me.lblclientreport.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblclientreport.Name = "lblclientreport"
        Me.lblclientreport.Size = New System.Drawing.Size(164, 30)
        Me.lblclientreport.TabIndex = 130
        Me.lblclientreport.Text = "Clients Report"
        Me.lblclientreport.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.PictureBox5)
        Me.Panel2.Controls.Add(Me.lblsavingsaccountsummary)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(343, 4)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(328, 101)
        Me.Panel2.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(121, 34)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(185, 37)
        Me.Label2.TabIndex = 135
        Me.Label2.Text = "Display a summary of all savings accounts and their balances."
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox5
        '
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.Location = New System.Drawing.Point(33, 16)
        Me.PictureBox5.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(80, 74)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox5.TabIndex = 134
        Me.PictureBox5.TabStop = False
        '
        'lblsavingsaccountsummary
        '
        Me.lblsavingsaccountsummary.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblsavingsaccountsummary.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblsavingsaccountsummary.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblsavingsaccountsummary.Location = New System.Drawing.Point(120, 7)
        Me.lblsavingsaccountsummary.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblsavingsaccountsummary.Name = "lblsavingsaccountsummary"
        Me.lblsavingsaccountsummary.Size = New System.Drawing.Size(208, 30)
        Me.lblsavingsaccountsummary.TabIndex = 127
        Me.lblsavingsaccountsummary.Text = "Savings Account Summary"
        Me.lblsavingsaccountsummary.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Label13)
        Me.Panel3.Controls.Add(Me.PictureBox10)
        Me.Panel3.Controls.Add(Me.lblloansummary)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(679, 4)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(332, 101)
        Me.Panel3.TabIndex = 2
        '
        'Label13
        '
        Me.Label13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label13.Location = New System.Drawing.Point(121, 34)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(185, 37)
        Me.Label13.TabIndex = 135
        Me.Label13.Text = "Display a summary of all loan accounts and their balances"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox10
        '
        Me.PictureBox10.Image = CType(resources.GetObject("PictureBox10.Image"), System.Drawing.Image)
        Me.PictureBox10.Location = New System.Drawing.Point(33, 16)
        Me.PictureBox10.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.Size = New System.Drawing.Size(80, 74)
        Me.PictureBox10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox10.TabIndex = 134
        Me.PictureBox10.TabStop = False
        '
        'lblloansummary
        '
        Me.lblloansummary.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblloansummary.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblloansummary.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblloansummary.Location = New System.Drawing.Point(120, 7)
        Me.lblloansummary.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblloansummary.Name = "lblloansummary"
        Me.lblloansummary.Size = New System.Drawing.Size(203, 30)
        Me.lblloansummary.TabIndex = 128
        Me.lblloansummary.Text = "Loans Accounts Summary"
        Me.lblloansummary.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.PictureBox1)
        Me.Panel4.Controls.Add(Me.Label4)
        Me.Panel4.Controls.Add(Me.lbldailysummaryreport)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(4, 113)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(331, 101)
        Me.Panel4.TabIndex = 3
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(33, 16)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(80, 74)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 135
        Me.PictureBox1.TabStop = False
        '
        'Label4
        '
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(121, 34)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(185, 39)
        Me.Label4.TabIndex = 134
        Me.Label4.Text = "This reports lists all loan defaulters and their arrears"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbldailysummaryreport
        '
        Me.lbldailysummaryreport.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbldailysummaryreport.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbldailysummaryreport.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbldailysummaryreport.Location = New System.Drawing.Point(120, 7)
        Me.lbldailysummaryreport.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbldailysummaryreport.Name = "lbldailysummaryreport"
        Me.lbldailysummaryreport.Size = New System.Drawing.Size(164, 30)
        Me.lbldailysummaryreport.TabIndex = 133
        Me.lbldailysummaryreport.Text = "Loans Arrears Report"
        Me.lbldailysummaryreport.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.Label3)
        Me.Panel5.Controls.Add(Me.PictureBox6)
        Me.Panel5.Controls.Add(Me.lblsharesummary)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Location = New System.Drawing.Point(343, 113)
        Me.Panel5.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(328, 101)
        Me.Panel5.TabIndex = 4
        '
        'Label3
        '
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(121, 34)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(185, 48)
        Me.Label3.TabIndex = 139
        Me.Label3.Text = "Display a summary of all shares accounts and their balances"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox6
        '
        Me.PictureBox6.Image = CType(resources.GetObject("PictureBox6.Image"), System.Drawing.Image)
        Me.PictureBox6.Location = New System.Drawing.Point(33, 16)
        Me.PictureBox6.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(80, 74)
        Me.PictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox6.TabIndex = 138
        Me.PictureBox6.TabStop = False
        '
        'lblsharesummary
        '
        Me.lblsharesummary.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblsharesummary.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblsharesummary.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblsharesummary.Location = New System.Drawing.Point(120, 7)
        Me.lblsharesummary.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblsharesummary.Name = "lblsharesummary"
        Me.lblsharesummary.Size = New System.Drawing.Size(208, 30)
        Me.lblsharesummary.TabIndex = 136
        Me.lblsharesummary.Text = "Shares Accounts Summary"
        Me.lblsharesummary.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.Label12)
        Me.Panel6.Controls.Add(Me.PictureBox9)
        Me.Panel6.Controls.Add(Me.lblincomestatement)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel6.Location = New System.Drawing.Point(679, 113)
        Me.Panel6.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(332, 101)
        Me.Panel6.TabIndex = 6
        '
        'Label12
        '
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(121, 34)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(185, 37)
        Me.Label12.TabIndex = 139
        Me.Label12.Text = "Get your bank's financial performance over a period of time"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox9
        '
        Me.PictureBox9.Image = CType(resources.GetObject("PictureBox9.Image"), System.Drawing.Image)
        Me.PictureBox9.Location = New System.Drawing.Point(33, 16)
        Me.PictureBox9.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(80, 74)
        Me.PictureBox9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox9.TabIndex = 138
        Me.PictureBox9.TabStop = False
        '
        'lblincomestatement
        '
        Me.lblincomestatement.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblincomestatement.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblincomestatement.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblincomestatement.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblincomestatement.Location = New System.Drawing.Point(120, 7)
        Me.lblincomestatement.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblincomestatement.Name = "lblincomestatement"
        Me.lblincomestatement.Size = New System.Drawing.Size(164, 30)
        Me.lblincomestatement.TabIndex = 136
        Me.lblincomestatement.Text = "Income Statement"
        Me.lblincomestatement.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.PictureBox2)
        Me.Panel7.Controls.Add(Me.Label6)
        Me.Panel7.Controls.Add(Me.lblrptbalancesheet)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel7.Location = New System.Drawing.Point(4, 222)
        Me.Panel7.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(331, 101)
        Me.Panel7.TabIndex = 12
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(33, 16)
        Me.PictureBox2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(80, 74)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 138
        Me.PictureBox2.TabStop = False
        '
        'Label6
        '
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(121, 34)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(185, 50)
        Me.Label6.TabIndex = 137
        Me.Label6.Text = "View a statement of assets, liabilities, and equities at a particular date"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblrptbalancesheet
        '
        Me.lblrptbalancesheet.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblrptbalancesheet.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblrptbalancesheet.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblrptbalancesheet.Location = New System.Drawing.Point(120, 7)
        Me.lblrptbalancesheet.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblrptbalancesheet.Name = "lblrptbalancesheet"
        Me.lblrptbalancesheet.Size = New System.Drawing.Size(164, 30)
        Me.lblrptbalancesheet.TabIndex = 136
        Me.lblrptbalancesheet.Text = "Balance Sheet"
        Me.lblrptbalancesheet.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.Label5)
        Me.Panel8.Controls.Add(Me.PictureBox7)
        Me.Panel8.Controls.Add(Me.lblrptledgerstatement)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel8.Location = New System.Drawing.Point(343, 222)
        Me.Panel8.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(328, 101)
        Me.Panel8.TabIndex = 13
        '
        'Label5
        '
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(121, 34)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(185, 50)
        Me.Label5.TabIndex = 141
        Me.Label5.Text = "View a report of all journal entries for each general ledger account"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox7
        '
        Me.PictureBox7.Image = CType(resources.GetObject("PictureBox7.Image"), System.Drawing.Image)
        Me.PictureBox7.Location = New System.Drawing.Point(33, 16)
        Me.PictureBox7.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(80, 74)
        Me.PictureBox7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox7.TabIndex = 140
        Me.PictureBox7.TabStop = False
        '
        'lblrptledgerstatement
        '
        Me.lblrptledgerstatement.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblrptledgerstatement.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblrptledgerstatement.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblrptledgerstatement.Location = New System.Drawing.Point(120, 7)
        Me.lblrptledgerstatement.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblrptledgerstatement.Name = "lblrptledgerstatement"
        Me.lblrptledgerstatement.Size = New System.Drawing.Size(185, 30)
        Me.lblrptledgerstatement.TabIndex = 138
        Me.lblrptledgerstatement.Text = "Ledger Statement"
        Me.lblrptledgerstatement.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.Label11)
        Me.Panel9.Controls.Add(Me.PictureBox8)
        Me.Panel9.Controls.Add(Me.lbltrialbalance)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel9.Location = New System.Drawing.Point(679, 222)
        Me.Panel9.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(332, 101)
        Me.Panel9.TabIndex = 14
        '
        'Label11
        '
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(121, 34)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(185, 37)
        Me.Label11.TabIndex = 140
        Me.Label11.Text = "View a  list of all general ledger accounts and their balances"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox8
        '
        Me.PictureBox8.Image = CType(resources.GetObject("PictureBox8.Image"), System.Drawing.Image)
        Me.PictureBox8.Location = New System.Drawing.Point(33, 16)
        Me.PictureBox8.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(80, 74)
        Me.PictureBox8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox8.TabIndex = 139
        Me.PictureBox8.TabStop = False
        '
        'lbltrialbalance
        '
        Me.lbltrialbalance.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbltrialbalance.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbltrialbalance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbltrialbalance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbltrialbalance.Location = New System.Drawing.Point(120, 7)
        Me.lbltrialbalance.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbltrialbalance.Name = "lbltrialbalance"
        Me.lbltrialbalance.Size = New System.Drawing.Size(164, 30)
        Me.lbltrialbalance.TabIndex = 138
        Me.lbltrialbalance.Text = "Trial Balance"
        Me.lbltrialbalance.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel10
        '
        Me.Panel10.Controls.Add(Me.PictureBox3)
        Me.Panel10.Controls.Add(Me.Label9)
        Me.Panel10.Controls.Add(Me.lblexpensessummary)
        Me.Panel10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel10.Location = New System.Drawing.Point(4, 331)
        Me.Panel10.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(331, 101)
        Me.Panel10.TabIndex = 15
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(33, 16)
        Me.PictureBox3.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(80, 74)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 139
        Me.PictureBox3.TabStop = False
        '
        'Label9
        '
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(121, 34)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(185, 62)
        Me.Label9.TabIndex = 138
        Me.Label9.Text = "This report displays a list of expenses in your microfinance bank"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblexpensessummary
        '
        Me.lblexpensessummary.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblexpensessummary.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblexpensessummary.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblexpensessummary.Location = New System.Drawing.Point(120, 7)
        Me.lblexpensessummary.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblexpensessummary.Name = "lblexpensessummary"
        Me.lblexpensessummary.Size = New System.Drawing.Size(164, 30)
        Me.lblexpensessummary.TabIndex = 137
        Me.lblexpensessummary.Text = "Expenses"
        Me.lblexpensessummary.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel11
        '
        Me.Panel11.Controls.Add(Me.Label10)
        Me.Panel11.Controls.Add(Me.PictureBox4)
        Me.Panel11.Controls.Add(Me.lblrptloansaccountbulkstatement)
        Me.Panel11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel11.Location = New System.Drawing.Point(4, 440)
        Me.Panel11.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(331, 98)
        Me.Panel11.TabIndex = 16
        '
        'Label10
        '
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(121, 34)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(185, 53)
        Me.Label10.TabIndex = 141
        Me.Label10.Text = "Generate statements of all loans account in a single click"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(33, 16)
        Me.PictureBox4.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(80, 74)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox4.TabIndex = 140
        Me.PictureBox4.TabStop = False
        '
        'lblrptloansaccountbulkstatement
        '
        Me.lblrptloansaccountbulkstatement.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblrptloansaccountbulkstatement.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblrptloansaccountbulkstatement.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblrptloansaccountbulkstatement.Location = New System.Drawing.Point(120, 7)
        Me.lblrptloansaccountbulkstatement.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblrptloansaccountbulkstatement.Name = "lblrptloansaccountbulkstatement"
        Me.lblrptloansaccountbulkstatement.Size = New System.Drawing.Size(169, 30)
        Me.lblrptloansaccountbulkstatement.TabIndex = 139
        Me.lblrptloansaccountbulkstatement.Text = "Loans Bulk Statements"
        Me.lblrptloansaccountbulkstatement.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel12
        '
        Me.Panel12.Controls.Add(Me.Label8)
        Me.Panel12.Controls.Add(Me.PictureBox11)
        Me.Panel12.Controls.Add(Me.lblrptsharesaccountbulkstatement)
        Me.Panel12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel12.Location = New System.Drawing.Point(679, 331)
        Me.Panel12.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(332, 101)
        Me.Panel12.TabIndex = 17
        '
        'Label8
        '
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(121, 34)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(185, 37)
        Me.Label8.TabIndex = 142
        Me.Label8.Text = "Generate share holder's statements in a single click"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox11
        '
        Me.PictureBox11.Image = CType(resources.GetObject("PictureBox11.Image"), System.Drawing.Image)
        Me.PictureBox11.Location = New System.Drawing.Point(33, 16)
        Me.PictureBox11.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PictureBox11.Name = "PictureBox11"
        Me.PictureBox11.Size = New System.Drawing.Size(80, 74)
        Me.PictureBox11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox11.TabIndex = 141
        Me.PictureBox11.TabStop = False
        '
        'lblrptsharesaccountbulkstatement
        '
        Me.lblrptsharesaccountbulkstatement.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblrptsharesaccountbulkstatement.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblrptsharesaccountbulkstatement.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblrptsharesaccountbulkstatement.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblrptsharesaccountbulkstatement.Location = New System.Drawing.Point(120, 7)
        Me.lblrptsharesaccountbulkstatement.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblrptsharesaccountbulkstatement.Name = "lblrptsharesaccountbulkstatement"
        Me.lblrptsharesaccountbulkstatement.Size = New System.Drawing.Size(187, 30)
        Me.lblrptsharesaccountbulkstatement.TabIndex = 140
        Me.lblrptsharesaccountbulkstatement.Text = "Shares Bulk Statements"
        Me.lblrptsharesaccountbulkstatement.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel13
        '
        Me.Panel13.Controls.Add(Me.Label7)
        Me.Panel13.Controls.Add(Me.PictureBox12)
        Me.Panel13.Controls.Add(Me.lblrptsavingsaccountbulkstatement)
        Me.Panel13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel13.Location = New System.Drawing.Point(343, 331)
        Me.Panel13.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(328, 101)
        Me.Panel13.TabIndex = 18
        '
        'Label7
        '
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(121, 34)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(185, 49)
        Me.Label7.TabIndex = 142
        Me.Label7.Text = "Generate statements for all savings acccounts on a single click"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox12
        '
        Me.PictureBox12.Image = CType(resources.GetObject("PictureBox12.Image"), System.Drawing.Image)
        Me.PictureBox12.Location = New System.Drawing.Point(33, 16)
        Me.PictureBox12.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PictureBox12.Name = "PictureBox12"
        Me.PictureBox12.Size = New System.Drawing.Size(80, 74)
        Me.PictureBox12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox12.TabIndex = 141
        Me.PictureBox12.TabStop = False
        '
        'lblrptsavingsaccountbulkstatement
        '
        Me.lblrptsavingsaccountbulkstatement.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblrptsavingsaccountbulkstatement.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblrptsavingsaccountbulkstatement.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblrptsavingsaccountbulkstatement.Location = New System.Drawing.Point(120, 7)
        Me.lblrptsavingsaccountbulkstatement.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblrptsavingsaccountbulkstatement.Name = "lblrptsavingsaccountbulkstatement"
        Me.lblrptsavingsaccountbulkstatement.Size = New System.Drawing.Size(179, 30)
        Me.lblrptsavingsaccountbulkstatement.TabIndex = 139
        Me.lblrptsavingsaccountbulkstatement.Text = "Savings Bulk Statements"
        Me.lblrptsavingsaccountbulkstatement.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.rctshapemain})
        Me.ShapeContainer1.Size = New System.Drawing.Size(1059, 655)
        Me.ShapeContainer1.TabIndex = 0
        Me.ShapeContainer1.TabStop = False
        '
        'rctshapemain
        '
        Me.rctshapemain.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rctshapemain.BorderColor = System.Drawing.Color.Silver
        Me.rctshapemain.Location = New System.Drawing.Point(7, 11)
        Me.rctshapemain.Name = "rctshapemain"
        Me.rctshapemain.Size = New System.Drawing.Size(1046, 633)
        '
        'usrctrlreportcenter
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.tblmain)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = "usrctrlreportcenter"
        Me.Size = New System.Drawing.Size(1067, 738)
        Me.tblmain.ResumeLayout(False)
        Me.pnltop.ResumeLayout(False)
        Me.pnlbody.ResumeLayout(False)
        Me.tblmenu.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        CType(Me.picproductsreport, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel7.ResumeLayout(False)
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel8.ResumeLayout(False)
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel9.ResumeLayout(False)
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel10.ResumeLayout(False)
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel11.ResumeLayout(False)
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel12.ResumeLayout(False)
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel13.ResumeLayout(False)
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents tblmain As TableLayoutPanel
    Friend WithEvents pnltop As Panel
    Friend WithEvents lblreporttile As Label
    Friend WithEvents pnlbody As Panel
    Friend WithEvents ShapeContainer1 As PowerPacks.ShapeContainer
    Friend WithEvents rctshapemain As PowerPacks.RectangleShape
    Friend WithEvents tblmenu As TableLayoutPanel
    Friend WithEvents Panel1 As Panel
    Friend WithEvents lblclientreport As Label
    Friend WithEvents Panel2 As Panel
    Friend WithEvents lblsavingsaccountsummary As Label
    Friend WithEvents Panel3 As Panel
    Friend WithEvents lblloansummary As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Panel4 As Panel
    Friend WithEvents lbldailysummaryreport As Label
    Friend WithEvents Panel5 As Panel
    Friend WithEvents Panel6 As Panel
    Friend WithEvents lblsharesummary As Label
    Friend WithEvents lblincomestatement As Label
    Friend WithEvents Panel7 As Panel
    Friend WithEvents lblrptbalancesheet As Label
    Friend WithEvents Panel8 As Panel
    Friend WithEvents lblrptledgerstatement As Label
    Friend WithEvents Panel9 As Panel
    Friend WithEvents lbltrialbalance As Label
    Friend WithEvents Panel10 As Panel
    Friend WithEvents lblexpensessummary As Label
    Friend WithEvents Panel11 As Panel
    Friend WithEvents lblrptloansaccountbulkstatement As Label
    Friend WithEvents picproductsreport As PictureBox
    Friend WithEvents Label4 As Label
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents Label6 As Label
    Friend WithEvents PictureBox5 As PictureBox
    Friend WithEvents PictureBox10 As PictureBox
    Friend WithEvents PictureBox6 As PictureBox
    Friend WithEvents PictureBox9 As PictureBox
    Friend WithEvents PictureBox7 As PictureBox
    Friend WithEvents PictureBox8 As PictureBox
    Friend WithEvents PictureBox3 As PictureBox
    Friend WithEvents Label9 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents PictureBox4 As PictureBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Panel12 As Panel
    Friend WithEvents PictureBox11 As PictureBox
    Friend WithEvents lblrptsharesaccountbulkstatement As Label
    Friend WithEvents Panel13 As Panel
    Friend WithEvents Label7 As Label
    Friend WithEvents PictureBox12 As PictureBox
    Friend WithEvents lblrptsavingsaccountbulkstatement As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents Label13 As Label
End Class
