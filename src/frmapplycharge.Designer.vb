<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmapplycharge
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmapplycharge))
        Me.bntclose = New System.Windows.Forms.Button()
        Me.imglstcontrolbox = New System.Windows.Forms.ImageList(Me.components)
        Me.pnltitltlebar = New System.Windows.Forms.Panel()
        Me.lblformtitlebar = New System.Windows.Forms.Label()
        Me.btncancel = New System.Windows.Forms.Button()
        Me.btnsave = New System.Windows.Forms.Button()
        Me.lblamountorrate = New System.Windows.Forms.Label()
        Me.txtamountorrate = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.cboactive = New System.Windows.Forms.ComboBox()
        Me.txtgraceperiod = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.pnlbody = New System.Windows.Forms.Panel()
        Me.txtdate = New System.Windows.Forms.DateTimePicker()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.cbocharges = New System.Windows.Forms.ComboBox()
        Me.txtfrequency = New System.Windows.Forms.TextBox()
        Me.txtchargetime = New System.Windows.Forms.TextBox()
        Me.txtratebasis = New System.Windows.Forms.TextBox()
        Me.txtcalculationmethod = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtmaxcharge = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtmincharge = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.pnltitltlebar.SuspendLayout()
        Me.pnlbody.SuspendLayout()
        Me.SuspendLayout()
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
        Me.bntclose.Location = New System.Drawing.Point(391, 1)
        Me.bntclose.Name = "bntclose"
        Me.bntclose.Size = New System.Drawing.Size(20, 27)
        Me.bntclose.TabIndex = 115
        Me.bntclose.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bntclose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bntclose.UseVisualStyleBackColor = False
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
        'pnltitltlebar
        '
        Me.pnltitltlebar.BackColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.pnltitltlebar.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnltitltlebar.Controls.Add(Me.bntclose)
        Me.pnltitltlebar.Controls.Add(Me.lblformtitlebar)
        Me.pnltitltlebar.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnltitltlebar.Location = New System.Drawing.Point(0, 0)
        Me.pnltitltlebar.Name = "pnltitltlebar"
        Me.pnltitltlebar.Size = New System.Drawing.Size(416, 34)
        Me.pnltitltlebar.TabIndex = 152
        '
        'lblformtitlebar
        '
        Me.lblformtitlebar.BackColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.lblformtitlebar.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblformtitlebar.ForeColor = System.Drawing.Color.White
        Me.lblformtitlebar.Location = New System.Drawing.Point(4, 9)
        Me.lblformtitlebar.Name = "lblformtitlebar"
        Me.lblformtitlebar.Size = New System.Drawing.Size(187, 23)
        Me.lblformtitlebar.TabIndex = 1
        Me.lblformtitlebar.Text = "Apply Charge"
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
        Me.btncancel.Location = New System.Drawing.Point(307, 266)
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
        Me.btnsave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnsave.BackColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.btnsave.FlatAppearance.BorderSize = 0
        Me.btnsave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnsave.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnsave.ForeColor = System.Drawing.Color.White
        Me.btnsave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnsave.ImageKey = "(none)"
        Me.btnsave.Location = New System.Drawing.Point(205, 266)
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
        Me.lblamountorrate.Location = New System.Drawing.Point(217, 188)
        Me.lblamountorrate.Name = "lblamountorrate"
        Me.lblamountorrate.Size = New System.Drawing.Size(62, 23)
        Me.lblamountorrate.TabIndex = 41
        Me.lblamountorrate.Text = "Amount"
        Me.lblamountorrate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtamountorrate
        '
        Me.txtamountorrate.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtamountorrate.Location = New System.Drawing.Point(281, 189)
        Me.txtamountorrate.Name = "txtamountorrate"
        Me.txtamountorrate.Size = New System.Drawing.Size(128, 25)
        Me.txtamountorrate.TabIndex = 40
        Me.txtamountorrate.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(217, 221)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(50, 23)
        Me.Label11.TabIndex = 38
        Me.Label11.Text = "Active"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboactive
        '
        Me.cboactive.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboactive.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboactive.FormattingEnabled = True
        Me.cboactive.Items.AddRange(New Object() {"NOT SELECTED", "ACTIVE", "INACTIVE"})
        Me.cboactive.Location = New System.Drawing.Point(281, 219)
        Me.cboactive.Name = "cboactive"
        Me.cboactive.Size = New System.Drawing.Size(128, 25)
        Me.cboactive.TabIndex = 35
        '
        'txtgraceperiod
        '
        Me.txtgraceperiod.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtgraceperiod.Location = New System.Drawing.Point(301, 96)
        Me.txtgraceperiod.Name = "txtgraceperiod"
        Me.txtgraceperiod.ReadOnly = True
        Me.txtgraceperiod.Size = New System.Drawing.Size(108, 25)
        Me.txtgraceperiod.TabIndex = 33
        Me.txtgraceperiod.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(215, 97)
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
        Me.Label9.Location = New System.Drawing.Point(3, 220)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(90, 23)
        Me.Label9.TabIndex = 31
        Me.Label9.Text = "Rate Basis"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlbody
        '
        Me.pnlbody.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlbody.Controls.Add(Me.txtdate)
        Me.pnlbody.Controls.Add(Me.Label12)
        Me.pnlbody.Controls.Add(Me.cbocharges)
        Me.pnlbody.Controls.Add(Me.txtfrequency)
        Me.pnlbody.Controls.Add(Me.txtchargetime)
        Me.pnlbody.Controls.Add(Me.txtratebasis)
        Me.pnlbody.Controls.Add(Me.txtcalculationmethod)
        Me.pnlbody.Controls.Add(Me.btncancel)
        Me.pnlbody.Controls.Add(Me.btnsave)
        Me.pnlbody.Controls.Add(Me.lblamountorrate)
        Me.pnlbody.Controls.Add(Me.txtamountorrate)
        Me.pnlbody.Controls.Add(Me.Label11)
        Me.pnlbody.Controls.Add(Me.cboactive)
        Me.pnlbody.Controls.Add(Me.txtgraceperiod)
        Me.pnlbody.Controls.Add(Me.Label10)
        Me.pnlbody.Controls.Add(Me.Label9)
        Me.pnlbody.Controls.Add(Me.Label8)
        Me.pnlbody.Controls.Add(Me.Label7)
        Me.pnlbody.Controls.Add(Me.txtmaxcharge)
        Me.pnlbody.Controls.Add(Me.Label5)
        Me.pnlbody.Controls.Add(Me.txtmincharge)
        Me.pnlbody.Controls.Add(Me.Label4)
        Me.pnlbody.Controls.Add(Me.Label3)
        Me.pnlbody.Controls.Add(Me.Label2)
        Me.pnlbody.Controls.Add(Me.Label1)
        Me.pnlbody.Controls.Add(Me.Label6)
        Me.pnlbody.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlbody.Location = New System.Drawing.Point(0, 0)
        Me.pnlbody.Name = "pnlbody"
        Me.pnlbody.Size = New System.Drawing.Size(416, 316)
        Me.pnlbody.TabIndex = 153
        '
        'txtdate
        '
        Me.txtdate.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtdate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txtdate.Location = New System.Drawing.Point(103, 40)
        Me.txtdate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtdate.Name = "txtdate"
        Me.txtdate.Size = New System.Drawing.Size(306, 23)
        Me.txtdate.TabIndex = 296
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(4, 41)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(93, 23)
        Me.Label12.TabIndex = 155
        Me.Label12.Text = "Date"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbocharges
        '
        Me.cbocharges.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbocharges.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbocharges.FormattingEnabled = True
        Me.cbocharges.Items.AddRange(New Object() {"NOT SELECTED", "ACTIVE", "INACTIVE"})
        Me.cbocharges.Location = New System.Drawing.Point(103, 68)
        Me.cbocharges.Name = "cbocharges"
        Me.cbocharges.Size = New System.Drawing.Size(306, 25)
        Me.cbocharges.TabIndex = 154
        '
        'txtfrequency
        '
        Me.txtfrequency.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtfrequency.Location = New System.Drawing.Point(103, 97)
        Me.txtfrequency.Name = "txtfrequency"
        Me.txtfrequency.ReadOnly = True
        Me.txtfrequency.Size = New System.Drawing.Size(107, 25)
        Me.txtfrequency.TabIndex = 153
        '
        'txtchargetime
        '
        Me.txtchargetime.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtchargetime.Location = New System.Drawing.Point(103, 157)
        Me.txtchargetime.Name = "txtchargetime"
        Me.txtchargetime.ReadOnly = True
        Me.txtchargetime.Size = New System.Drawing.Size(306, 25)
        Me.txtchargetime.TabIndex = 152
        '
        'txtratebasis
        '
        Me.txtratebasis.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtratebasis.Location = New System.Drawing.Point(103, 219)
        Me.txtratebasis.Name = "txtratebasis"
        Me.txtratebasis.ReadOnly = True
        Me.txtratebasis.Size = New System.Drawing.Size(108, 25)
        Me.txtratebasis.TabIndex = 151
        '
        'txtcalculationmethod
        '
        Me.txtcalculationmethod.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtcalculationmethod.Location = New System.Drawing.Point(103, 189)
        Me.txtcalculationmethod.Name = "txtcalculationmethod"
        Me.txtcalculationmethod.ReadOnly = True
        Me.txtcalculationmethod.Size = New System.Drawing.Size(108, 25)
        Me.txtcalculationmethod.TabIndex = 150
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(3, 188)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(144, 23)
        Me.Label8.TabIndex = 28
        Me.Label8.Text = "Calcn. Method"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(3, 158)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(89, 23)
        Me.Label7.TabIndex = 26
        Me.Label7.Text = "Charge Time"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtmaxcharge
        '
        Me.txtmaxcharge.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtmaxcharge.Location = New System.Drawing.Point(301, 125)
        Me.txtmaxcharge.Name = "txtmaxcharge"
        Me.txtmaxcharge.ReadOnly = True
        Me.txtmaxcharge.Size = New System.Drawing.Size(108, 25)
        Me.txtmaxcharge.TabIndex = 25
        Me.txtmaxcharge.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(216, 125)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(84, 23)
        Me.Label5.TabIndex = 24
        Me.Label5.Text = "Max Charge"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtmincharge
        '
        Me.txtmincharge.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtmincharge.Location = New System.Drawing.Point(103, 126)
        Me.txtmincharge.Name = "txtmincharge"
        Me.txtmincharge.ReadOnly = True
        Me.txtmincharge.Size = New System.Drawing.Size(108, 25)
        Me.txtmincharge.TabIndex = 23
        Me.txtmincharge.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(4, 126)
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
        Me.Label3.Location = New System.Drawing.Point(3, 68)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(94, 23)
        Me.Label3.TabIndex = 21
        Me.Label3.Text = "Charge Name"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(3, 98)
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
        Me.Label1.Location = New System.Drawing.Point(207, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(88, 23)
        Me.Label1.TabIndex = 17
        Me.Label1.Text = "Charge Type"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        'frmapplycharge
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(416, 316)
        Me.Controls.Add(Me.pnltitltlebar)
        Me.Controls.Add(Me.pnlbody)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmapplycharge"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = " "
        Me.pnltitltlebar.ResumeLayout(False)
        Me.pnlbody.ResumeLayout(False)
        Me.pnlbody.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents bntclose As System.Windows.Forms.Button
    Friend WithEvents imglstcontrolbox As System.Windows.Forms.ImageList
    Friend WithEvents pnltitltlebar As System.Windows.Forms.Panel
    Friend WithEvents lblformtitlebar As System.Windows.Forms.Label
    Friend WithEvents btncancel As System.Windows.Forms.Button
    Friend WithEvents btnsave As System.Windows.Forms.Button
    Friend WithEvents lblamountorrate As System.Windows.Forms.Label
    Friend WithEvents txtamountorrate As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents cboactive As System.Windows.Forms.ComboBox
    Friend WithEvents txtgraceperiod As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents pnlbody As System.Windows.Forms.Panel
    Friend WithEvents txtratebasis As System.Windows.Forms.TextBox
    Friend WithEvents txtcalculationmethod As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtmaxcharge As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtmincharge As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtchargetime As System.Windows.Forms.TextBox
    Friend WithEvents txtfrequency As System.Windows.Forms.TextBox
    Friend WithEvents cbocharges As System.Windows.Forms.ComboBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtdate As System.Windows.Forms.DateTimePicker
End Class
