<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmcreateglaccount
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmcreateglaccount))
        Me.imglstcontrolbox = New System.Windows.Forms.ImageList(Me.components)
        Me.pnltitltlebar = New System.Windows.Forms.Panel()
        Me.bntclose = New System.Windows.Forms.Button()
        Me.lblformtitlebar = New System.Windows.Forms.Label()
        Me.btncancel = New System.Windows.Forms.Button()
        Me.btnsave = New System.Windows.Forms.Button()
        Me.txtsortorder = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.cboactive = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtaccountname = New System.Windows.Forms.TextBox()
        Me.cboaccounttype = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.pnlmain = New System.Windows.Forms.Panel()
        Me.cboparentaccount = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cboallowmanualentry = New System.Windows.Forms.ComboBox()
        Me.cbousagetype = New System.Windows.Forms.ComboBox()
        Me.pnltitltlebar.SuspendLayout()
        Me.pnlmain.SuspendLayout()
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
        'pnltitltlebar
        '
        Me.pnltitltlebar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnltitltlebar.BackColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.pnltitltlebar.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnltitltlebar.Controls.Add(Me.bntclose)
        Me.pnltitltlebar.Controls.Add(Me.lblformtitlebar)
        Me.pnltitltlebar.Location = New System.Drawing.Point(0, 0)
        Me.pnltitltlebar.Margin = New System.Windows.Forms.Padding(0)
        Me.pnltitltlebar.Name = "pnltitltlebar"
        Me.pnltitltlebar.Size = New System.Drawing.Size(363, 34)
        Me.pnltitltlebar.TabIndex = 152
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
        Me.bntclose.Location = New System.Drawing.Point(332, 2)
        Me.bntclose.Name = "bntclose"
        Me.bntclose.Size = New System.Drawing.Size(20, 27)
        Me.bntclose.TabIndex = 115
        Me.bntclose.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bntclose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bntclose.UseVisualStyleBackColor = False
        '
        'lblformtitlebar
        '
        Me.lblformtitlebar.BackColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.lblformtitlebar.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblformtitlebar.ForeColor = System.Drawing.Color.White
        Me.lblformtitlebar.Location = New System.Drawing.Point(6, 7)
        Me.lblformtitlebar.Name = "lblformtitlebar"
        Me.lblformtitlebar.Size = New System.Drawing.Size(238, 23)
        Me.lblformtitlebar.TabIndex = 1
        Me.lblformtitlebar.Text = " Create GL Account"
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
        Me.btncancel.Location = New System.Drawing.Point(248, 222)
        Me.btncancel.Margin = New System.Windows.Forms.Padding(10, 3, 3, 3)
        Me.btncancel.Name = "btncancel"
        Me.btncancel.Size = New System.Drawing.Size(102, 33)
        Me.btncancel.TabIndex = 8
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
        Me.btnsave.Location = New System.Drawing.Point(144, 222)
        Me.btnsave.Margin = New System.Windows.Forms.Padding(10, 3, 3, 3)
        Me.btnsave.Name = "btnsave"
        Me.btnsave.Size = New System.Drawing.Size(100, 33)
        Me.btnsave.TabIndex = 7
        Me.btnsave.Text = "&SAVE"
        Me.btnsave.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnsave.UseVisualStyleBackColor = False
        '
        'txtsortorder
        '
        Me.txtsortorder.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtsortorder.Location = New System.Drawing.Point(136, 185)
        Me.txtsortorder.Name = "txtsortorder"
        Me.txtsortorder.Size = New System.Drawing.Size(68, 23)
        Me.txtsortorder.TabIndex = 5
        Me.txtsortorder.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(209, 186)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(50, 23)
        Me.Label11.TabIndex = 38
        Me.Label11.Text = "Active"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboactive
        '
        Me.cboactive.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboactive.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboactive.FormattingEnabled = True
        Me.cboactive.Items.AddRange(New Object() {"SELECT TYPE", "YES", "NO"})
        Me.cboactive.Location = New System.Drawing.Point(263, 186)
        Me.cboactive.Name = "cboactive"
        Me.cboactive.Size = New System.Drawing.Size(87, 23)
        Me.cboactive.TabIndex = 6
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(3, 184)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(110, 23)
        Me.Label8.TabIndex = 28
        Me.Label8.Text = "Sort order"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(3, 148)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(144, 23)
        Me.Label7.TabIndex = 26
        Me.Label7.Text = "Allow Manual Entry"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(4, 112)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(89, 23)
        Me.Label4.TabIndex = 22
        Me.Label4.Text = "Usage type"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(3, 9)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(101, 23)
        Me.Label3.TabIndex = 21
        Me.Label3.Text = "Account Name"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtaccountname
        '
        Me.txtaccountname.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtaccountname.Location = New System.Drawing.Point(136, 10)
        Me.txtaccountname.Name = "txtaccountname"
        Me.txtaccountname.Size = New System.Drawing.Size(214, 23)
        Me.txtaccountname.TabIndex = 0
        '
        'cboaccounttype
        '
        Me.cboaccounttype.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboaccounttype.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboaccounttype.FormattingEnabled = True
        Me.cboaccounttype.Location = New System.Drawing.Point(136, 45)
        Me.cboaccounttype.Name = "cboaccounttype"
        Me.cboaccounttype.Size = New System.Drawing.Size(214, 23)
        Me.cboaccounttype.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(3, 46)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(110, 23)
        Me.Label2.TabIndex = 18
        Me.Label2.Text = "Account Type"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlmain
        '
        Me.pnlmain.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlmain.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlmain.Controls.Add(Me.cboparentaccount)
        Me.pnlmain.Controls.Add(Me.Label5)
        Me.pnlmain.Controls.Add(Me.cboallowmanualentry)
        Me.pnlmain.Controls.Add(Me.cbousagetype)
        Me.pnlmain.Controls.Add(Me.btncancel)
        Me.pnlmain.Controls.Add(Me.btnsave)
        Me.pnlmain.Controls.Add(Me.txtsortorder)
        Me.pnlmain.Controls.Add(Me.Label11)
        Me.pnlmain.Controls.Add(Me.cboactive)
        Me.pnlmain.Controls.Add(Me.Label8)
        Me.pnlmain.Controls.Add(Me.Label7)
        Me.pnlmain.Controls.Add(Me.Label4)
        Me.pnlmain.Controls.Add(Me.Label3)
        Me.pnlmain.Controls.Add(Me.txtaccountname)
        Me.pnlmain.Controls.Add(Me.cboaccounttype)
        Me.pnlmain.Controls.Add(Me.Label2)
        Me.pnlmain.Location = New System.Drawing.Point(0, 31)
        Me.pnlmain.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlmain.Name = "pnlmain"
        Me.pnlmain.Size = New System.Drawing.Size(363, 268)
        Me.pnlmain.TabIndex = 153
        '
        'cboparentaccount
        '
        Me.cboparentaccount.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboparentaccount.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboparentaccount.FormattingEnabled = True
        Me.cboparentaccount.Location = New System.Drawing.Point(136, 80)
        Me.cboparentaccount.Name = "cboparentaccount"
        Me.cboparentaccount.Size = New System.Drawing.Size(214, 23)
        Me.cboparentaccount.TabIndex = 2
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(6, 78)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(124, 23)
        Me.Label5.TabIndex = 39
        Me.Label5.Text = "Parent Account"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboallowmanualentry
        '
        Me.cboallowmanualentry.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboallowmanualentry.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboallowmanualentry.FormattingEnabled = True
        Me.cboallowmanualentry.Items.AddRange(New Object() {"SELECT TYPE", "YES", "NO"})
        Me.cboallowmanualentry.Location = New System.Drawing.Point(136, 150)
        Me.cboallowmanualentry.Name = "cboallowmanualentry"
        Me.cboallowmanualentry.Size = New System.Drawing.Size(214, 23)
        Me.cboallowmanualentry.TabIndex = 4
        '
        'cbousagetype
        '
        Me.cbousagetype.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbousagetype.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbousagetype.FormattingEnabled = True
        Me.cbousagetype.Items.AddRange(New Object() {"SELECT TYPE", "HEADER", "DETAIL"})
        Me.cbousagetype.Location = New System.Drawing.Point(136, 115)
        Me.cbousagetype.Name = "cbousagetype"
        Me.cbousagetype.Size = New System.Drawing.Size(214, 23)
        Me.cbousagetype.TabIndex = 3
        '
        'frmcreateglaccount
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(363, 308)
        Me.Controls.Add(Me.pnltitltlebar)
        Me.Controls.Add(Me.pnlmain)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmcreateglaccount"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "General Ledger Account"
        Me.pnltitltlebar.ResumeLayout(False)
        Me.pnlmain.ResumeLayout(False)
        Me.pnlmain.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents bntclose As Button
    Friend WithEvents imglstcontrolbox As ImageList
    Friend WithEvents pnltitltlebar As Panel
    Friend WithEvents lblformtitlebar As Label
    Friend WithEvents btncancel As Button
    Friend WithEvents btnsave As Button
    Friend WithEvents txtsortorder As TextBox
    Friend WithEvents Label11 As Label
    Friend WithEvents cboactive As ComboBox
    Friend WithEvents Label8 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents txtaccountname As TextBox
    Friend WithEvents cboaccounttype As ComboBox
    Friend WithEvents Label2 As Label
    Public ResourceId As Integer
    Friend WithEvents pnlmain As Panel
    Friend WithEvents cbousagetype As ComboBox
    Friend WithEvents cboallowmanualentry As ComboBox
    Friend WithEvents cboparentaccount As ComboBox
    Friend WithEvents Label5 As Label
End Class
