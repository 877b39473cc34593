<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmcreatecharge
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmcreatecharge))
        Me.imglstcontrolbox = New System.Windows.Forms.ImageList(Me.components)
        Me.lblformtitlebar = New System.Windows.Forms.Label()
        Me.pnlbody = New System.Windows.Forms.Panel()
        Me.cbocurrencies = New System.Windows.Forms.ComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.cbochargetype = New System.Windows.Forms.ComboBox()
        Me.btncancel = New System.Windows.Forms.Button()
        Me.btnsave = New System.Windows.Forms.Button()
        Me.lblamountorrate = New System.Windows.Forms.Label()
        Me.txtamountorrate = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.cboglaccount = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.cboactive = New System.Windows.Forms.ComboBox()
        Me.txtgraceperiod = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.cboratebasis = New System.Windows.Forms.ComboBox()
        Me.cbocalculationmethod = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.cbotimeofcharge = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtmaxcharge = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtmincharge = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtchargename = New System.Windows.Forms.TextBox()
        Me.cbofrequency = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cboappliesto = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.pnltitltlebar = New System.Windows.Forms.Panel()
        Me.bntclose = New System.Windows.Forms.Button()
        Me.pnlbody.SuspendLayout()
        Me.pnltitltlebar.SuspendLayout()
        Me.SuspendLayout()
        '
        'imglstcontrolbox
        '
        Me.imglstcontrolbox.ImageStream = CType(resources.GetObject("imglstcontrolbox.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imglstcontrolbox.TransparentColor = System.Drawing.Color.Transparent
        Me.imglstcontrolbox.Images.SetKeyName(0, "close.png")
        Me.imglstcontrolbox.Images.SetKeyName(1, "minimize.png")
        Me.imglstcontrolbox.Images.SetKeyName(2, "shutdown.png")
        Me.imglstcontrolbox.Images.SetKeyName(3, "clients.png")
        Me.imglstcontrolbox.Images.SetKeyName(4, "shut_down.png")
        '
        'lblformtitlebar
        '
        Me.lblformtitlebar.BackColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.lblformtitlebar.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblformtitlebar.ForeColor = System.Drawing.Color.White
        Me.lblformtitlebar.Location = New System.Drawing.Point(6, 7)
        Me.lblformtitlebar.Name = "lblformtitlebar"
        Me.lblformtitlebar.Size = New System.Drawing.Size(244, 23)
        Me.lblformtitlebar.TabIndex = 1
        Me.lblformtitlebar.Text = " Create New Charge"
        '
        'pnlbody
        '
        Me.pnlbody.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlbody.Controls.Add(Me.cbocurrencies)
        Me.pnlbody.Controls.Add(Me.Label13)
        Me.pnlbody.Controls.Add(Me.cbochargetype)
        Me.pnlbody.Controls.Add(Me.btncancel)
        Me.pnlbody.Controls.Add(Me.btnsave)
        Me.pnlbody.Controls.Add(Me.lblamountorrate)
        Me.pnlbody.Controls.Add(Me.txtamountorrate)
        Me.pnlbody.Controls.Add(Me.Label11)
        Me.pnlbody.Controls.Add(Me.cboglaccount)
        Me.pnlbody.Controls.Add(Me.Label12)
        Me.pnlbody.Controls.Add(Me.cboactive)
        Me.pnlbody.Controls.Add(Me.txtgraceperiod)
        Me.pnlbody.Controls.Add(Me.Label10)
        Me.pnlbody.Controls.Add(Me.Label9)
        Me.pnlbody.Controls.Add(Me.cboratebasis)
        Me.pnlbody.Controls.Add(Me.cbocalculationmethod)
        Me.pnlbody.Controls.Add(Me.Label8)
        Me.pnlbody.Controls.Add(Me.cbotimeofcharge)
        Me.pnlbody.Controls.Add(Me.Label7)
        Me.pnlbody.Controls.Add(Me.txtmaxcharge)
        Me.pnlbody.Controls.Add(Me.Label5)
        Me.pnlbody.Controls.Add(Me.txtmincharge)
        Me.pnlbody.Controls.Add(Me.Label4)
        Me.pnlbody.Controls.Add(Me.Label3)
        Me.pnlbody.Controls.Add(Me.txtchargename)
        Me.pnlbody.Controls.Add(Me.cbofrequency)
        Me.pnlbody.Controls.Add(Me.Label2)
        Me.pnlbody.Controls.Add(Me.Label1)
        Me.pnlbody.Controls.Add(Me.cboappliesto)
        Me.pnlbody.Controls.Add(Me.Label6)
        Me.pnlbody.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlbody.Location = New System.Drawing.Point(0, 34)
        Me.pnlbody.Name = "pnlbody"
        Me.pnlbody.Size = New System.Drawing.Size(402, 323)
        Me.pnlbody.TabIndex = 151
        '
        'cbocurrencies
        '
        Me.cbocurrencies.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbocurrencies.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbocurrencies.FormattingEnabled = True
        Me.cbocurrencies.Items.AddRange(New Object() {"NOT SELECTED", "ACTIVE", "INACTIVE"})
        Me.cbocurrencies.Location = New System.Drawing.Point(103, 249)
        Me.cbocurrencies.Name = "cbocurrencies"
        Me.cbocurrencies.Size = New System.Drawing.Size(293, 23)
        Me.cbocurrencies.TabIndex = 151
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.Label13.Location = New System.Drawing.Point(4, 248)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(93, 23)
        Me.Label13.TabIndex = 150
        Me.Label13.Text = "Currency"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbochargetype
        '
        Me.cbochargetype.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbochargetype.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbochargetype.FormattingEnabled = True
        Me.cbochargetype.Items.AddRange(New Object() {"NOT SELECTED", "PENALTY", "FEE"})
        Me.cbochargetype.Location = New System.Drawing.Point(294, 7)
        Me.cbochargetype.Name = "cbochargetype"
        Me.cbochargetype.Size = New System.Drawing.Size(103, 23)
        Me.cbochargetype.TabIndex = 16
        '
        'btncancel
        '
        Me.btncancel.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btncancel.BackColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.btncancel.FlatAppearance.BorderSize = 0
        Me.btncancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btncancel.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btncancel.ForeColor = System.Drawing.Color.White
        Me.btncancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btncancel.ImageKey = "(none)"
        Me.btncancel.Location = New System.Drawing.Point(294, 280)
        Me.btncancel.Margin = New System.Windows.Forms.Padding(10, 3, 3, 3)
        Me.btncancel.Name = "btncancel"
        Me.btncancel.Size = New System.Drawing.Size(102, 33)
        Me.btncancel.TabIndex = 149
        Me.btncancel.Text = "&CANCEL"
        Me.btncancel.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btncancel.UseVisualStyleBackColor = False
        '
        'btnsave
        '
        Me.btnsave.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnsave.BackColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.btnsave.FlatAppearance.BorderSize = 0
        Me.btnsave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnsave.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnsave.ForeColor = System.Drawing.Color.White
        Me.btnsave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnsave.ImageKey = "(none)"
        Me.btnsave.Location = New System.Drawing.Point(192, 280)
        Me.btnsave.Margin = New System.Windows.Forms.Padding(10, 3, 3, 3)
        Me.btnsave.Name = "btnsave"
        Me.btnsave.Size = New System.Drawing.Size(100, 33)
        Me.btnsave.TabIndex = 148
        Me.btnsave.Text = "&SAVE"
        Me.btnsave.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnsave.UseVisualStyleBackColor = False
        '
        'lblamountorrate
        '
        Me.lblamountorrate.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblamountorrate.ForeColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.lblamountorrate.Location = New System.Drawing.Point(217, 157)
        Me.lblamountorrate.Name = "lblamountorrate"
        Me.lblamountorrate.Size = New System.Drawing.Size(62, 23)
        Me.lblamountorrate.TabIndex = 41
        Me.lblamountorrate.Text = "Amount"
        Me.lblamountorrate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtamountorrate
        '
        Me.txtamountorrate.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtamountorrate.Location = New System.Drawing.Point(281, 158)
        Me.txtamountorrate.Name = "txtamountorrate"
        Me.txtamountorrate.Size = New System.Drawing.Size(116, 23)
        Me.txtamountorrate.TabIndex = 40
        Me.txtamountorrate.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(215, 188)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(50, 23)
        Me.Label11.TabIndex = 38
        Me.Label11.Text = "Active"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboglaccount
        '
        Me.cboglaccount.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboglaccount.DropDownWidth = 350
        Me.cboglaccount.Font = New System.Drawing.Font("Lucida Console", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboglaccount.FormattingEnabled = True
        Me.cboglaccount.IntegralHeight = False
        Me.cboglaccount.Items.AddRange(New Object() {"NOT SELECTED", "NAIROBI", "THIKA"})
        Me.cboglaccount.Location = New System.Drawing.Point(103, 217)
        Me.cboglaccount.MaxDropDownItems = 15
        Me.cboglaccount.Name = "cboglaccount"
        Me.cboglaccount.Size = New System.Drawing.Size(294, 21)
        Me.cboglaccount.TabIndex = 37
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(4, 217)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(90, 23)
        Me.Label12.TabIndex = 36
        Me.Label12.Text = "GL Account"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboactive
        '
        Me.cboactive.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboactive.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboactive.FormattingEnabled = True
        Me.cboactive.Items.AddRange(New Object() {"NOT SELECTED", "ACTIVE", "INACTIVE"})
        Me.cboactive.Location = New System.Drawing.Point(281, 189)
        Me.cboactive.Name = "cboactive"
        Me.cboactive.Size = New System.Drawing.Size(116, 23)
        Me.cboactive.TabIndex = 35
        '
        'txtgraceperiod
        '
        Me.txtgraceperiod.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtgraceperiod.Location = New System.Drawing.Point(301, 65)
        Me.txtgraceperiod.Name = "txtgraceperiod"
        Me.txtgraceperiod.Size = New System.Drawing.Size(96, 23)
        Me.txtgraceperiod.TabIndex = 33
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(215, 66)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(101, 23)
        Me.Label10.TabIndex = 32
        Me.Label10.Text = "Grace Period"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(3, 189)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(90, 23)
        Me.Label9.TabIndex = 31
        Me.Label9.Text = "Rate Basis"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboratebasis
        '
        Me.cboratebasis.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboratebasis.DropDownWidth = 150
        Me.cboratebasis.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboratebasis.FormattingEnabled = True
        Me.cboratebasis.IntegralHeight = False
        Me.cboratebasis.Items.AddRange(New Object() {"NOT SELECTED"})
        Me.cboratebasis.Location = New System.Drawing.Point(103, 188)
        Me.cboratebasis.MaxDropDownItems = 15
        Me.cboratebasis.Name = "cboratebasis"
        Me.cboratebasis.Size = New System.Drawing.Size(108, 23)
        Me.cboratebasis.TabIndex = 30
        '
        'cbocalculationmethod
        '
        Me.cbocalculationmethod.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbocalculationmethod.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbocalculationmethod.FormattingEnabled = True
        Me.cbocalculationmethod.Items.AddRange(New Object() {"NOT SELECTED", "FIXED METHOD", "PERCENTAGE"})
        Me.cbocalculationmethod.Location = New System.Drawing.Point(103, 157)
        Me.cbocalculationmethod.Name = "cbocalculationmethod"
        Me.cbocalculationmethod.Size = New System.Drawing.Size(108, 23)
        Me.cbocalculationmethod.TabIndex = 29
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(3, 157)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(144, 23)
        Me.Label8.TabIndex = 28
        Me.Label8.Text = "Calcn. Method"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbotimeofcharge
        '
        Me.cbotimeofcharge.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbotimeofcharge.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbotimeofcharge.FormattingEnabled = True
        Me.cbotimeofcharge.Items.AddRange(New Object() {"NOT SELECTED", "NAIROBI", "THIKA"})
        Me.cbotimeofcharge.Location = New System.Drawing.Point(103, 126)
        Me.cbotimeofcharge.Name = "cbotimeofcharge"
        Me.cbotimeofcharge.Size = New System.Drawing.Size(294, 23)
        Me.cbotimeofcharge.TabIndex = 27
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(3, 127)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(89, 23)
        Me.Label7.TabIndex = 26
        Me.Label7.Text = "Charge Time"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtmaxcharge
        '
        Me.txtmaxcharge.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtmaxcharge.Location = New System.Drawing.Point(301, 94)
        Me.txtmaxcharge.Name = "txtmaxcharge"
        Me.txtmaxcharge.Size = New System.Drawing.Size(96, 23)
        Me.txtmaxcharge.TabIndex = 25
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(216, 94)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(84, 23)
        Me.Label5.TabIndex = 24
        Me.Label5.Text = "Max Charge"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtmincharge
        '
        Me.txtmincharge.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtmincharge.Location = New System.Drawing.Point(103, 95)
        Me.txtmincharge.Name = "txtmincharge"
        Me.txtmincharge.Size = New System.Drawing.Size(108, 23)
        Me.txtmincharge.TabIndex = 23
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(4, 97)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(89, 23)
        Me.Label4.TabIndex = 22
        Me.Label4.Text = "Min Charge"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(3, 37)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(94, 23)
        Me.Label3.TabIndex = 21
        Me.Label3.Text = "Charge Name"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtchargename
        '
        Me.txtchargename.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtchargename.Location = New System.Drawing.Point(103, 37)
        Me.txtchargename.Name = "txtchargename"
        Me.txtchargename.Size = New System.Drawing.Size(294, 23)
        Me.txtchargename.TabIndex = 20
        '
        'cbofrequency
        '
        Me.cbofrequency.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbofrequency.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbofrequency.FormattingEnabled = True
        Me.cbofrequency.Items.AddRange(New Object() {"NOT SELECTED", "ONE TIME", "RECURRING"})
        Me.cbofrequency.Location = New System.Drawing.Point(103, 66)
        Me.cbofrequency.Name = "cbofrequency"
        Me.cbofrequency.Size = New System.Drawing.Size(108, 23)
        Me.cbofrequency.TabIndex = 19
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(3, 67)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(89, 23)
        Me.Label2.TabIndex = 18
        Me.Label2.Text = "Frequency"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(207, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(88, 23)
        Me.Label1.TabIndex = 17
        Me.Label1.Text = "Charge Type"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboappliesto
        '
        Me.cboappliesto.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboappliesto.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboappliesto.FormattingEnabled = True
        Me.cboappliesto.Items.AddRange(New Object() {"NOT SELECTED", "CLIENTS", "SHARES", "SAVINGS", "LOANS"})
        Me.cboappliesto.Location = New System.Drawing.Point(103, 7)
        Me.cboappliesto.Name = "cboappliesto"
        Me.cboappliesto.Size = New System.Drawing.Size(101, 23)
        Me.cboappliesto.TabIndex = 12
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(4, 7)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(100, 23)
        Me.Label6.TabIndex = 15
        Me.Label6.Text = "Applies To"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnltitltlebar
        '
        Me.pnltitltlebar.BackColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.pnltitltlebar.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnltitltlebar.Controls.Add(Me.bntclose)
        Me.pnltitltlebar.Controls.Add(Me.lblformtitlebar)
        Me.pnltitltlebar.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnltitltlebar.Location = New System.Drawing.Point(0, 0)
        Me.pnltitltlebar.Name = "pnltitltlebar"
        Me.pnltitltlebar.Size = New System.Drawing.Size(402, 34)
        Me.pnltitltlebar.TabIndex = 149
        '
        'bntclose
        '
        Me.bntclose.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.bntclose.BackColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.bntclose.FlatAppearance.BorderSize = 0
        Me.bntclose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bntclose.Font = New System.Drawing.Font("Segoe UI Black", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bntclose.ForeColor = System.Drawing.Color.Black
        Me.bntclose.ImageKey = "close.png"
        Me.bntclose.ImageList = Me.imglstcontrolbox
        Me.bntclose.Location = New System.Drawing.Point(374, 1)
        Me.bntclose.Name = "bntclose"
        Me.bntclose.Size = New System.Drawing.Size(20, 27)
        Me.bntclose.TabIndex = 115
        Me.bntclose.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bntclose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bntclose.UseVisualStyleBackColor = False
        '
        'frmcreatecharge
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(402, 357)
        Me.Controls.Add(Me.pnlbody)
        Me.Controls.Add(Me.pnltitltlebar)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmcreatecharge"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Create Charge"
        Me.pnlbody.ResumeLayout(False)
        Me.pnlbody.PerformLayout()
        Me.pnltitltlebar.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents bntclose As Button
    Friend WithEvents imglstcontrolbox As ImageList
    Friend WithEvents lblformtitlebar As Label
    Friend WithEvents pnlbody As Panel
    Friend WithEvents pnltitltlebar As Panel
    Friend WithEvents Label1 As Label
    Friend WithEvents cbochargetype As ComboBox
    Friend WithEvents cboappliesto As ComboBox
    Friend WithEvents Label6 As Label
    Friend WithEvents cbofrequency As ComboBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents txtchargename As TextBox
    Friend WithEvents cboglaccount As ComboBox
    Friend WithEvents Label12 As Label
    Friend WithEvents cboactive As ComboBox
    Friend WithEvents txtgraceperiod As TextBox
    Friend WithEvents Label10 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents cboratebasis As ComboBox
    Friend WithEvents cbocalculationmethod As ComboBox
    Friend WithEvents Label8 As Label
    Friend WithEvents cbotimeofcharge As ComboBox
    Friend WithEvents Label7 As Label
    Friend WithEvents txtmaxcharge As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents txtmincharge As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents lblamountorrate As Label
    Friend WithEvents txtamountorrate As TextBox
    Friend WithEvents btncancel As Button
    Friend WithEvents btnsave As Button
    Friend WithEvents cbocurrencies As ComboBox
    Friend WithEvents Label13 As Label
End Class
