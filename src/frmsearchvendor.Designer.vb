<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmsearchvendor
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmsearchvendor))
        Me.pnlmain = New System.Windows.Forms.Panel()
        Me.pnlsearchbar = New System.Windows.Forms.Panel()
        Me.txtsearchplaceholder = New System.Windows.Forms.TextBox()
        Me.txtsearch = New System.Windows.Forms.TextBox()
        Me.btnsearch = New System.Windows.Forms.Button()
        Me.imglstcrud = New System.Windows.Forms.ImageList(Me.components)
        Me.pnltitlebar = New System.Windows.Forms.Panel()
        Me.lblformtitlebar = New System.Windows.Forms.Label()
        Me.btnclose = New System.Windows.Forms.Button()
        Me.imglstcontrolbox = New System.Windows.Forms.ImageList(Me.components)
        Me.lstrecords = New System.Windows.Forms.ListView()
        Me.vendor_id = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.vendor_name = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.address = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.phone = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.btncancel = New System.Windows.Forms.Button()
        Me.btnselect = New System.Windows.Forms.Button()
        Me.pnlmain.SuspendLayout()
        Me.pnlsearchbar.SuspendLayout()
        Me.pnltitlebar.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlmain
        '
        Me.pnlmain.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlmain.Controls.Add(Me.pnlsearchbar)
        Me.pnlmain.Controls.Add(Me.pnltitlebar)
        Me.pnlmain.Controls.Add(Me.lstrecords)
        Me.pnlmain.Controls.Add(Me.btncancel)
        Me.pnlmain.Controls.Add(Me.btnselect)
        Me.pnlmain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlmain.Location = New System.Drawing.Point(0, 0)
        Me.pnlmain.Name = "pnlmain"
        Me.pnlmain.Size = New System.Drawing.Size(569, 366)
        Me.pnlmain.TabIndex = 0
        '
        'pnlsearchbar
        '
        Me.pnlsearchbar.Controls.Add(Me.txtsearchplaceholder)
        Me.pnlsearchbar.Controls.Add(Me.txtsearch)
        Me.pnlsearchbar.Controls.Add(Me.btnsearch)
        Me.pnlsearchbar.Location = New System.Drawing.Point(14, 40)
        Me.pnlsearchbar.Name = "pnlsearchbar"
        Me.pnlsearchbar.Size = New System.Drawing.Size(548, 32)
        Me.pnlsearchbar.TabIndex = 141
        '
        'txtsearchplaceholder
        '
        Me.txtsearchplaceholder.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtsearchplaceholder.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtsearchplaceholder.ForeColor = System.Drawing.Color.Gray
        Me.txtsearchplaceholder.Location = New System.Drawing.Point(42, 10)
        Me.txtsearchplaceholder.Name = "txtsearchplaceholder"
        Me.txtsearchplaceholder.Size = New System.Drawing.Size(147, 15)
        Me.txtsearchplaceholder.TabIndex = 143
        Me.txtsearchplaceholder.Text = "Enter text to search"
        '
        'txtsearch
        '
        Me.txtsearch.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtsearch.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtsearch.Location = New System.Drawing.Point(34, 5)
        Me.txtsearch.Name = "txtsearch"
        Me.txtsearch.Size = New System.Drawing.Size(508, 23)
        Me.txtsearch.TabIndex = 145
        '
        'btnsearch
        '
        Me.btnsearch.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnsearch.BackColor = System.Drawing.Color.White
        Me.btnsearch.FlatAppearance.BorderSize = 0
        Me.btnsearch.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnsearch.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnsearch.ForeColor = System.Drawing.Color.White
        Me.btnsearch.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnsearch.ImageKey = "search-magnifier-symbol-of-interface.png"
        Me.btnsearch.ImageList = Me.imglstcrud
        Me.btnsearch.Location = New System.Drawing.Point(6, 6)
        Me.btnsearch.Name = "btnsearch"
        Me.btnsearch.Size = New System.Drawing.Size(22, 22)
        Me.btnsearch.TabIndex = 144
        Me.btnsearch.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnsearch.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnsearch.UseVisualStyleBackColor = False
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
        'pnltitlebar
        '
        Me.pnltitlebar.BackColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.pnltitlebar.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnltitlebar.Controls.Add(Me.lblformtitlebar)
        Me.pnltitlebar.Controls.Add(Me.btnclose)
        Me.pnltitlebar.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnltitlebar.Location = New System.Drawing.Point(0, 0)
        Me.pnltitlebar.Name = "pnltitlebar"
        Me.pnltitlebar.Size = New System.Drawing.Size(567, 33)
        Me.pnltitlebar.TabIndex = 140
        '
        'lblformtitlebar
        '
        Me.lblformtitlebar.BackColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.lblformtitlebar.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblformtitlebar.ForeColor = System.Drawing.Color.White
        Me.lblformtitlebar.Location = New System.Drawing.Point(4, 7)
        Me.lblformtitlebar.Name = "lblformtitlebar"
        Me.lblformtitlebar.Size = New System.Drawing.Size(244, 23)
        Me.lblformtitlebar.TabIndex = 7
        Me.lblformtitlebar.Text = "Search Vendor"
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
        Me.btnclose.Location = New System.Drawing.Point(538, -1)
        Me.btnclose.Name = "btnclose"
        Me.btnclose.Size = New System.Drawing.Size(22, 34)
        Me.btnclose.TabIndex = 6
        Me.btnclose.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnclose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnclose.UseVisualStyleBackColor = False
        '
        'imglstcontrolbox
        '
        Me.imglstcontrolbox.ImageStream = CType(resources.GetObject("imglstcontrolbox.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imglstcontrolbox.TransparentColor = System.Drawing.Color.Transparent
        Me.imglstcontrolbox.Images.SetKeyName(0, "close.png")
        Me.imglstcontrolbox.Images.SetKeyName(1, "minimize.png")
        '
        'lstrecords
        '
        Me.lstrecords.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lstrecords.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lstrecords.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.vendor_id, Me.vendor_name, Me.address, Me.phone})
        Me.lstrecords.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstrecords.FullRowSelect = True
        Me.lstrecords.GridLines = True
        Me.lstrecords.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lstrecords.HideSelection = False
        Me.lstrecords.Location = New System.Drawing.Point(14, 87)
        Me.lstrecords.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.lstrecords.MultiSelect = False
        Me.lstrecords.Name = "lstrecords"
        Me.lstrecords.Size = New System.Drawing.Size(548, 224)
        Me.lstrecords.TabIndex = 137
        Me.lstrecords.UseCompatibleStateImageBehavior = False
        Me.lstrecords.View = System.Windows.Forms.View.Details
        '
        'vendor_id
        '
        Me.vendor_id.Text = "VENDOR ID."
        Me.vendor_id.Width = 84
        '
        'vendor_name
        '
        Me.vendor_name.Text = "VENDOR NAME"
        Me.vendor_name.Width = 190
        '
        'address
        '
        Me.address.Text = "ADDRESS"
        Me.address.Width = 163
        '
        'phone
        '
        Me.phone.Text = "PHONE"
        Me.phone.Width = 86
        '
        'btncancel
        '
        Me.btncancel.BackColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.btncancel.FlatAppearance.BorderSize = 0
        Me.btncancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btncancel.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btncancel.ForeColor = System.Drawing.Color.White
        Me.btncancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btncancel.ImageKey = "save.png"
        Me.btncancel.Location = New System.Drawing.Point(472, 321)
        Me.btncancel.Name = "btncancel"
        Me.btncancel.Size = New System.Drawing.Size(90, 32)
        Me.btncancel.TabIndex = 139
        Me.btncancel.Text = "&CANCEL"
        Me.btncancel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btncancel.UseVisualStyleBackColor = False
        '
        'btnselect
        '
        Me.btnselect.BackColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.btnselect.FlatAppearance.BorderSize = 0
        Me.btnselect.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnselect.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnselect.ForeColor = System.Drawing.Color.White
        Me.btnselect.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnselect.ImageKey = "save.png"
        Me.btnselect.Location = New System.Drawing.Point(376, 321)
        Me.btnselect.Name = "btnselect"
        Me.btnselect.Size = New System.Drawing.Size(90, 32)
        Me.btnselect.TabIndex = 138
        Me.btnselect.Text = "&SELECT"
        Me.btnselect.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnselect.UseVisualStyleBackColor = False
        '
        'frmsearchvendor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(569, 366)
        Me.Controls.Add(Me.pnlmain)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmsearchvendor"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmsearchvendor"
        Me.pnlmain.ResumeLayout(False)
        Me.pnlsearchbar.ResumeLayout(False)
        Me.pnlsearchbar.PerformLayout()
        Me.pnltitlebar.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlmain As Panel
    Friend WithEvents lstrecords As ListView
    Friend WithEvents vendor_id As ColumnHeader
    Friend WithEvents vendor_name As ColumnHeader
    Friend WithEvents address As ColumnHeader
    Friend WithEvents btncancel As Button
    Friend WithEvents btnselect As Button
    Friend WithEvents pnltitlebar As Panel
    Friend WithEvents lblformtitlebar As Label
    Friend WithEvents btnclose As Button
    Friend WithEvents imglstcontrolbox As ImageList
    Friend WithEvents pnlsearchbar As Panel
    Friend WithEvents imglstcrud As ImageList
    Friend WithEvents btnsearch As Button
    Friend WithEvents txtsearchplaceholder As TextBox
    Friend WithEvents phone As ColumnHeader
    Friend WithEvents txtsearch As TextBox
End Class
