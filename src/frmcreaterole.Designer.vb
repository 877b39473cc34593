<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmcreaterole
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmcreaterole))
        Me.imglstcontrolbox = New System.Windows.Forms.ImageList(Me.components)
        Me.txtrolename = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.imglststatus = New System.Windows.Forms.ImageList(Me.components)
        Me.lblformtitlebar = New System.Windows.Forms.Label()
        Me.pnltitlebar = New System.Windows.Forms.Panel()
        Me.btnclose = New System.Windows.Forms.Button()
        Me.imglstcrud = New System.Windows.Forms.ImageList(Me.components)
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.lstpermissions = New System.Windows.Forms.ListView()
        Me.Permission_Name = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Label7 = New System.Windows.Forms.Label()
        Me.btnsave = New System.Windows.Forms.Button()
        Me.btncancel = New System.Windows.Forms.Button()
        Me.pnltitlebar.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'imglstcontrolbox
        '
        Me.imglstcontrolbox.ImageStream = CType(resources.GetObject("imglstcontrolbox.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imglstcontrolbox.TransparentColor = System.Drawing.Color.Transparent
        Me.imglstcontrolbox.Images.SetKeyName(0, "close.png")
        Me.imglstcontrolbox.Images.SetKeyName(1, "minimize.png")
        '
        'txtrolename
        '
        Me.txtrolename.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtrolename.Location = New System.Drawing.Point(94, 50)
        Me.txtrolename.Name = "txtrolename"
        Me.txtrolename.Size = New System.Drawing.Size(261, 23)
        Me.txtrolename.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.DimGray
        Me.Label1.Location = New System.Drawing.Point(8, 47)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(82, 23)
        Me.Label1.TabIndex = 116
        Me.Label1.Text = "Role Name"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        'lblformtitlebar
        '
        Me.lblformtitlebar.BackColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.lblformtitlebar.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblformtitlebar.ForeColor = System.Drawing.Color.White
        Me.lblformtitlebar.Location = New System.Drawing.Point(-1, 7)
        Me.lblformtitlebar.Name = "lblformtitlebar"
        Me.lblformtitlebar.Size = New System.Drawing.Size(266, 23)
        Me.lblformtitlebar.TabIndex = 7
        Me.lblformtitlebar.Text = "Create System Role"
        '
        'pnltitlebar
        '
        Me.pnltitlebar.BackColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.pnltitlebar.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnltitlebar.Controls.Add(Me.lblformtitlebar)
        Me.pnltitlebar.Controls.Add(Me.btnclose)
        Me.pnltitlebar.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnltitlebar.Location = New System.Drawing.Point(0, 0)
        Me.pnltitlebar.Name = "pnltitlebar"
        Me.pnltitlebar.Size = New System.Drawing.Size(368, 33)
        Me.pnltitlebar.TabIndex = 4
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
        Me.btnclose.Location = New System.Drawing.Point(336, -1)
        Me.btnclose.Name = "btnclose"
        Me.btnclose.Size = New System.Drawing.Size(22, 34)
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
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.lstpermissions)
        Me.Panel2.Controls.Add(Me.Label7)
        Me.Panel2.Controls.Add(Me.txtrolename)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.btnsave)
        Me.Panel2.Controls.Add(Me.btncancel)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(368, 382)
        Me.Panel2.TabIndex = 5
        '
        'lstpermissions
        '
        Me.lstpermissions.CheckBoxes = True
        Me.lstpermissions.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.Permission_Name})
        Me.lstpermissions.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstpermissions.FullRowSelect = True
        Me.lstpermissions.GridLines = True
        Me.lstpermissions.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lstpermissions.HideSelection = False
        Me.lstpermissions.Location = New System.Drawing.Point(97, 87)
        Me.lstpermissions.Margin = New System.Windows.Forms.Padding(4)
        Me.lstpermissions.MultiSelect = False
        Me.lstpermissions.Name = "lstpermissions"
        Me.lstpermissions.Size = New System.Drawing.Size(257, 243)
        Me.lstpermissions.TabIndex = 130
        Me.lstpermissions.UseCompatibleStateImageBehavior = False
        Me.lstpermissions.View = System.Windows.Forms.View.Details
        '
        'Permission_Name
        '
        Me.Permission_Name.Text = "Permission Name"
        Me.Permission_Name.Width = 232
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.DimGray
        Me.Label7.Location = New System.Drawing.Point(5, 87)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(85, 23)
        Me.Label7.TabIndex = 119
        Me.Label7.Text = "Permissions"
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
        Me.btnsave.Location = New System.Drawing.Point(169, 337)
        Me.btnsave.Name = "btnsave"
        Me.btnsave.Size = New System.Drawing.Size(90, 32)
        Me.btnsave.TabIndex = 2
        Me.btnsave.Text = "&SAVE"
        Me.btnsave.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnsave.UseVisualStyleBackColor = False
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
        Me.btncancel.Location = New System.Drawing.Point(265, 337)
        Me.btncancel.Name = "btncancel"
        Me.btncancel.Size = New System.Drawing.Size(90, 32)
        Me.btncancel.TabIndex = 3
        Me.btncancel.Text = "&CANCEL"
        Me.btncancel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btncancel.UseVisualStyleBackColor = False
        '
        'frmcreaterole
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(368, 382)
        Me.Controls.Add(Me.pnltitlebar)
        Me.Controls.Add(Me.Panel2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmcreaterole"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "System Role Details"
        Me.pnltitlebar.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents btnclose As Button
    Friend WithEvents imglstcontrolbox As ImageList
    Friend WithEvents txtrolename As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents imglststatus As ImageList
    Friend WithEvents lblformtitlebar As Label
    Friend WithEvents pnltitlebar As Panel
    Friend WithEvents imglstcrud As ImageList
    Friend WithEvents btnsave As Button
    Friend WithEvents btncancel As Button
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Label7 As Label
    Friend WithEvents lstpermissions As ListView
    Friend WithEvents Permission_Name As ColumnHeader
End Class
