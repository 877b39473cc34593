<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmcreatesharestransactions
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmcreatesharestransactions))
        Me.txtnarration = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lblpaymentrefno = New System.Windows.Forms.Label()
        Me.txtpaymentrefno = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cbobanks = New System.Windows.Forms.ComboBox()
        Me.txtdate = New System.Windows.Forms.DateTimePicker()
        Me.btncancel = New System.Windows.Forms.Button()
        Me.imglststatus = New System.Windows.Forms.ImageList(Me.components)
        Me.btnsave = New System.Windows.Forms.Button()
        Me.imglstcontrolbox = New System.Windows.Forms.ImageList(Me.components)
        Me.pnltitlebar = New System.Windows.Forms.Panel()
        Me.lblformtitlebar = New System.Windows.Forms.Label()
        Me.btnclose = New System.Windows.Forms.Button()
        Me.imglstcrud = New System.Windows.Forms.ImageList(Me.components)
        Me.cbopaymentmethods = New System.Windows.Forms.ComboBox()
        Me.txtamount = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.txtcharges = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtnoofshares = New System.Windows.Forms.TextBox()
        Me.txtpricepershare = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.pnltitlebar.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtnarration
        '
        Me.txtnarration.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtnarration.Location = New System.Drawing.Point(203, 214)
        Me.txtnarration.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtnarration.MaxLength = 255
        Me.txtnarration.Multiline = True
        Me.txtnarration.Name = "txtnarration"
        Me.txtnarration.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtnarration.Size = New System.Drawing.Size(315, 59)
        Me.txtnarration.TabIndex = 4
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.DimGray
        Me.Label5.Location = New System.Drawing.Point(25, 233)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(169, 28)
        Me.Label5.TabIndex = 135
        Me.Label5.Text = "Narration"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblpaymentrefno
        '
        Me.lblpaymentrefno.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblpaymentrefno.ForeColor = System.Drawing.Color.DimGray
        Me.lblpaymentrefno.Location = New System.Drawing.Point(24, 138)
        Me.lblpaymentrefno.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblpaymentrefno.Name = "lblpaymentrefno"
        Me.lblpaymentrefno.Size = New System.Drawing.Size(169, 28)
        Me.lblpaymentrefno.TabIndex = 134
        Me.lblpaymentrefno.Text = "Payment Ref. No."
        Me.lblpaymentrefno.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtpaymentrefno
        '
        Me.txtpaymentrefno.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtpaymentrefno.Location = New System.Drawing.Point(203, 135)
        Me.txtpaymentrefno.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtpaymentrefno.Name = "txtpaymentrefno"
        Me.txtpaymentrefno.Size = New System.Drawing.Size(313, 27)
        Me.txtpaymentrefno.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.DimGray
        Me.Label3.Location = New System.Drawing.Point(25, 176)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(169, 28)
        Me.Label3.TabIndex = 132
        Me.Label3.Text = "Bank"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbobanks
        '
        Me.cbobanks.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbobanks.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbobanks.FormattingEnabled = True
        Me.cbobanks.IntegralHeight = False
        Me.cbobanks.Location = New System.Drawing.Point(203, 174)
        Me.cbobanks.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cbobanks.MaxDropDownItems = 15
        Me.cbobanks.Name = "cbobanks"
        Me.cbobanks.Size = New System.Drawing.Size(313, 29)
        Me.cbobanks.TabIndex = 3
        '
        'txtdate
        '
        Me.txtdate.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtdate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txtdate.Location = New System.Drawing.Point(203, 57)
        Me.txtdate.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtdate.MinDate = New Date(2019, 9, 1, 0, 0, 0, 0)
        Me.txtdate.Name = "txtdate"
        Me.txtdate.Size = New System.Drawing.Size(313, 27)
        Me.txtdate.TabIndex = 0
        '
        'btncancel
        '
        Me.btncancel.BackColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.btncancel.FlatAppearance.BorderSize = 0
        Me.btncancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btncancel.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btncancel.ForeColor = System.Drawing.Color.White
        Me.btncancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btncancel.ImageKey = "close.png"
        Me.btncancel.Location = New System.Drawing.Point(399, 364)
        Me.btncancel.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btncancel.Name = "btncancel"
        Me.btncancel.Size = New System.Drawing.Size(120, 39)
        Me.btncancel.TabIndex = 9
        Me.btncancel.Text = "&CANCEL"
        Me.btncancel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btncancel.UseVisualStyleBackColor = False
        '
        'imglststatus
        '
        Me.imglststatus.ImageStream = CType(resources.GetObject("imglststatus.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imglststatus.TransparentColor = System.Drawing.Color.Transparent
        Me.imglststatus.Images.SetKeyName(0, "grey icon.png")
        Me.imglststatus.Images.SetKeyName(1, "greeen icon.png")
        Me.imglststatus.Images.SetKeyName(2, "red.png")
        Me.imglststatus.Images.SetKeyName(3, "yellow.png")
        '
        'btnsave
        '
        Me.btnsave.BackColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.btnsave.FlatAppearance.BorderSize = 0
        Me.btnsave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnsave.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnsave.ForeColor = System.Drawing.Color.White
        Me.btnsave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnsave.ImageKey = "save.png"
        Me.btnsave.Location = New System.Drawing.Point(271, 364)
        Me.btnsave.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnsave.Name = "btnsave"
        Me.btnsave.Size = New System.Drawing.Size(120, 39)
        Me.btnsave.TabIndex = 8
        Me.btnsave.Text = "&SAVE"
        Me.btnsave.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnsave.UseVisualStyleBackColor = False
        '
        'imglstcontrolbox
        '
        Me.imglstcontrolbox.ImageStream = CType(resources.GetObject("imglstcontrolbox.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imglstcontrolbox.TransparentColor = System.Drawing.Color.Transparent
        Me.imglstcontrolbox.Images.SetKeyName(0, "close.png")
        Me.imglstcontrolbox.Images.SetKeyName(1, "minimize.png")
        '
        'pnltitlebar
        '
        Me.pnltitlebar.BackColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.pnltitlebar.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnltitlebar.Controls.Add(Me.lblformtitlebar)
        Me.pnltitlebar.Controls.Add(Me.btnclose)
        Me.pnltitlebar.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnltitlebar.Location = New System.Drawing.Point(0, 0)
        Me.pnltitlebar.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.pnltitlebar.Name = "pnltitlebar"
        Me.pnltitlebar.Size = New System.Drawing.Size(533, 40)
        Me.pnltitlebar.TabIndex = 10
        '
        'lblformtitlebar
        '
        Me.lblformtitlebar.BackColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.lblformtitlebar.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblformtitlebar.ForeColor = System.Drawing.Color.White
        Me.lblformtitlebar.Location = New System.Drawing.Point(5, 9)
        Me.lblformtitlebar.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblformtitlebar.Name = "lblformtitlebar"
        Me.lblformtitlebar.Size = New System.Drawing.Size(325, 28)
        Me.lblformtitlebar.TabIndex = 7
        Me.lblformtitlebar.Text = "Shares Account Transaction"
        '
        'btnclose
        '
        Me.btnclose.BackColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.btnclose.FlatAppearance.BorderSize = 0
        Me.btnclose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnclose.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnclose.ForeColor = System.Drawing.Color.White
        Me.btnclose.ImageKey = "close.png"
        Me.btnclose.ImageList = Me.imglstcontrolbox
        Me.btnclose.Location = New System.Drawing.Point(493, -1)
        Me.btnclose.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnclose.Name = "btnclose"
        Me.btnclose.Size = New System.Drawing.Size(29, 42)
        Me.btnclose.TabIndex = 6
        Me.btnclose.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnclose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnclose.UseVisualStyleBackColor = False
        '
        'imglstcrud
        '
        Me.imglstcrud.ImageStream = CType(resources.GetObject("imglstcrud.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imglstcrud.TransparentColor = System.Drawing.Color.Transparent
        Me.imglstcrud.Images.SetKeyName(0, "edit.png")
        Me.imglstcrud.Images.SetKeyName(1, "plus.png")
        Me.imglstcrud.Images.SetKeyName(2, "delete.png")
        Me.imglstcrud.Images.SetKeyName(3, "save.png")
        Me.imglstcrud.Images.SetKeyName(4, "close.png")
        '
        'cbopaymentmethods
        '
        Me.cbopaymentmethods.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbopaymentmethods.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbopaymentmethods.FormattingEnabled = True
        Me.cbopaymentmethods.IntegralHeight = False
        Me.cbopaymentmethods.Location = New System.Drawing.Point(203, 95)
        Me.cbopaymentmethods.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cbopaymentmethods.MaxDropDownItems = 15
        Me.cbopaymentmethods.Name = "cbopaymentmethods"
        Me.cbopaymentmethods.Size = New System.Drawing.Size(313, 29)
        Me.cbopaymentmethods.TabIndex = 1
        '
        'txtamount
        '
        Me.txtamount.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtamount.Location = New System.Drawing.Point(416, 322)
        Me.txtamount.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtamount.Name = "txtamount"
        Me.txtamount.ReadOnly = True
        Me.txtamount.Size = New System.Drawing.Size(101, 27)
        Me.txtamount.TabIndex = 7
        Me.txtamount.Text = "0.00"
        Me.txtamount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.DimGray
        Me.Label4.Location = New System.Drawing.Point(25, 287)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(147, 28)
        Me.Label4.TabIndex = 124
        Me.Label4.Text = "No. of Shares"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.DimGray
        Me.Label2.Location = New System.Drawing.Point(25, 98)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(169, 28)
        Me.Label2.TabIndex = 121
        Me.Label2.Text = "Payment Method"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.DimGray
        Me.Label1.Location = New System.Drawing.Point(25, 57)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(169, 28)
        Me.Label1.TabIndex = 116
        Me.Label1.Text = "Transaction Date"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.txtamount)
        Me.Panel2.Controls.Add(Me.txtcharges)
        Me.Panel2.Controls.Add(Me.Label8)
        Me.Panel2.Controls.Add(Me.Label7)
        Me.Panel2.Controls.Add(Me.txtnoofshares)
        Me.Panel2.Controls.Add(Me.txtpricepershare)
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Controls.Add(Me.txtnarration)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.lblpaymentrefno)
        Me.Panel2.Controls.Add(Me.txtpaymentrefno)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.cbobanks)
        Me.Panel2.Controls.Add(Me.txtdate)
        Me.Panel2.Controls.Add(Me.cbopaymentmethods)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.btnsave)
        Me.Panel2.Controls.Add(Me.btncancel)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(533, 422)
        Me.Panel2.TabIndex = 11
        '
        'txtcharges
        '
        Me.txtcharges.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtcharges.Location = New System.Drawing.Point(203, 324)
        Me.txtcharges.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtcharges.Name = "txtcharges"
        Me.txtcharges.ReadOnly = True
        Me.txtcharges.Size = New System.Drawing.Size(101, 27)
        Me.txtcharges.TabIndex = 141
        Me.txtcharges.Text = "0.00"
        Me.txtcharges.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.DimGray
        Me.Label8.Location = New System.Drawing.Point(311, 322)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(105, 28)
        Me.Label8.TabIndex = 140
        Me.Label8.Text = "Amount"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.DimGray
        Me.Label7.Location = New System.Drawing.Point(25, 324)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(147, 28)
        Me.Label7.TabIndex = 139
        Me.Label7.Text = "Charges"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtnoofshares
        '
        Me.txtnoofshares.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtnoofshares.Location = New System.Drawing.Point(203, 287)
        Me.txtnoofshares.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtnoofshares.Name = "txtnoofshares"
        Me.txtnoofshares.Size = New System.Drawing.Size(101, 27)
        Me.txtnoofshares.TabIndex = 5
        Me.txtnoofshares.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtpricepershare
        '
        Me.txtpricepershare.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtpricepershare.Location = New System.Drawing.Point(417, 287)
        Me.txtpricepershare.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtpricepershare.Name = "txtpricepershare"
        Me.txtpricepershare.ReadOnly = True
        Me.txtpricepershare.Size = New System.Drawing.Size(100, 27)
        Me.txtpricepershare.TabIndex = 6
        Me.txtpricepershare.Text = "0.00"
        Me.txtpricepershare.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.DimGray
        Me.Label6.Location = New System.Drawing.Point(304, 284)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(115, 28)
        Me.Label6.TabIndex = 136
        Me.Label6.Text = "Price/Share"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmcreatesharestransactions
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(533, 422)
        Me.Controls.Add(Me.pnltitlebar)
        Me.Controls.Add(Me.Panel2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = "frmcreatesharestransactions"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Create Shares Accounts Transactions"
        Me.pnltitlebar.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents txtnarration As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblpaymentrefno As System.Windows.Forms.Label
    Friend WithEvents txtpaymentrefno As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cbobanks As System.Windows.Forms.ComboBox
    Friend WithEvents txtdate As System.Windows.Forms.DateTimePicker
    Friend WithEvents btncancel As System.Windows.Forms.Button
    Friend WithEvents imglststatus As System.Windows.Forms.ImageList
    Friend WithEvents btnsave As System.Windows.Forms.Button
    Friend WithEvents imglstcontrolbox As System.Windows.Forms.ImageList
    Friend WithEvents pnltitlebar As System.Windows.Forms.Panel
    Friend WithEvents lblformtitlebar As System.Windows.Forms.Label
    Friend WithEvents btnclose As System.Windows.Forms.Button
    Friend WithEvents imglstcrud As System.Windows.Forms.ImageList
    Friend WithEvents cbopaymentmethods As System.Windows.Forms.ComboBox
    Friend WithEvents txtamount As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtnoofshares As System.Windows.Forms.TextBox
    Friend WithEvents txtpricepershare As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtcharges As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
End Class
