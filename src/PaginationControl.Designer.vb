<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class PaginationControl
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PaginationControl))
        Me.pnlpaging = New System.Windows.Forms.Panel()
        Me.btnrefresh = New System.Windows.Forms.Button()
        Me.imglstcontrolbox = New System.Windows.Forms.ImageList(Me.components)
        Me.btnlast = New System.Windows.Forms.Button()
        Me.lblnavigation = New System.Windows.Forms.Label()
        Me.btnnext = New System.Windows.Forms.Button()
        Me.btnprevious = New System.Windows.Forms.Button()
        Me.btnfirst = New System.Windows.Forms.Button()
        Me.pnlpaging.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlpaging
        '
        Me.pnlpaging.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.pnlpaging.Controls.Add(Me.btnrefresh)
        Me.pnlpaging.Controls.Add(Me.btnlast)
        Me.pnlpaging.Controls.Add(Me.lblnavigation)
        Me.pnlpaging.Controls.Add(Me.btnnext)
        Me.pnlpaging.Controls.Add(Me.btnprevious)
        Me.pnlpaging.Controls.Add(Me.btnfirst)
        Me.pnlpaging.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlpaging.Location = New System.Drawing.Point(0, 0)
        Me.pnlpaging.Name = "pnlpaging"
        Me.pnlpaging.Size = New System.Drawing.Size(352, 38)
        Me.pnlpaging.TabIndex = 149
        '
        'btnrefresh
        '
        Me.btnrefresh.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.btnrefresh.FlatAppearance.BorderSize = 0
        Me.btnrefresh.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnrefresh.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnrefresh.ForeColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.btnrefresh.ImageKey = "refresh.png"
        Me.btnrefresh.ImageList = Me.imglstcontrolbox
        Me.btnrefresh.Location = New System.Drawing.Point(5, 5)
        Me.btnrefresh.Margin = New System.Windows.Forms.Padding(0)
        Me.btnrefresh.Name = "btnrefresh"
        Me.btnrefresh.Size = New System.Drawing.Size(29, 29)
        Me.btnrefresh.TabIndex = 148
        Me.btnrefresh.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnrefresh.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnrefresh.UseVisualStyleBackColor = False
        '
        'imglstcontrolbox
        '
        Me.imglstcontrolbox.ImageStream = CType(resources.GetObject("imglstcontrolbox.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imglstcontrolbox.TransparentColor = System.Drawing.Color.Transparent
        Me.imglstcontrolbox.Images.SetKeyName(0, "refresh.png")
        '
        'btnlast
        '
        Me.btnlast.BackColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.btnlast.FlatAppearance.BorderSize = 0
        Me.btnlast.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnlast.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnlast.ForeColor = System.Drawing.Color.White
        Me.btnlast.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnlast.ImageKey = "(none)"
        Me.btnlast.Location = New System.Drawing.Point(295, 5)
        Me.btnlast.Margin = New System.Windows.Forms.Padding(0)
        Me.btnlast.Name = "btnlast"
        Me.btnlast.Size = New System.Drawing.Size(54, 29)
        Me.btnlast.TabIndex = 147
        Me.btnlast.Text = "Last>>"
        Me.btnlast.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnlast.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnlast.UseVisualStyleBackColor = False
        '
        'lblnavigation
        '
        Me.lblnavigation.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.lblnavigation.Font = New System.Drawing.Font("Century Gothic", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblnavigation.ForeColor = System.Drawing.Color.Gray
        Me.lblnavigation.Location = New System.Drawing.Point(147, 9)
        Me.lblnavigation.Name = "lblnavigation"
        Me.lblnavigation.Size = New System.Drawing.Size(90, 20)
        Me.lblnavigation.TabIndex = 147
        Me.lblnavigation.Text = "Page 1 of 1"
        Me.lblnavigation.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnnext
        '
        Me.btnnext.BackColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.btnnext.FlatAppearance.BorderSize = 0
        Me.btnnext.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnnext.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnnext.ForeColor = System.Drawing.Color.White
        Me.btnnext.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnnext.ImageKey = "(none)"
        Me.btnnext.Location = New System.Drawing.Point(239, 5)
        Me.btnnext.Margin = New System.Windows.Forms.Padding(0)
        Me.btnnext.Name = "btnnext"
        Me.btnnext.Size = New System.Drawing.Size(54, 29)
        Me.btnnext.TabIndex = 146
        Me.btnnext.Text = "Next>"
        Me.btnnext.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnnext.UseVisualStyleBackColor = False
        '
        'btnprevious
        '
        Me.btnprevious.BackColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.btnprevious.FlatAppearance.BorderSize = 0
        Me.btnprevious.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnprevious.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnprevious.ForeColor = System.Drawing.Color.White
        Me.btnprevious.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnprevious.ImageKey = "(none)"
        Me.btnprevious.Location = New System.Drawing.Point(93, 5)
        Me.btnprevious.Margin = New System.Windows.Forms.Padding(0)
        Me.btnprevious.Name = "btnprevious"
        Me.btnprevious.Size = New System.Drawing.Size(54, 29)
        Me.btnprevious.TabIndex = 145
        Me.btnprevious.Text = "<Prev"
        Me.btnprevious.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnprevious.UseVisualStyleBackColor = False
        '
        'btnfirst
        '
        Me.btnfirst.BackColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.btnfirst.FlatAppearance.BorderSize = 0
        Me.btnfirst.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnfirst.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnfirst.ForeColor = System.Drawing.Color.White
        Me.btnfirst.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnfirst.ImageKey = "(none)"
        Me.btnfirst.Location = New System.Drawing.Point(37, 5)
        Me.btnfirst.Margin = New System.Windows.Forms.Padding(0)
        Me.btnfirst.Name = "btnfirst"
        Me.btnfirst.Size = New System.Drawing.Size(54, 29)
        Me.btnfirst.TabIndex = 144
        Me.btnfirst.Text = "<<First"
        Me.btnfirst.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnfirst.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnfirst.UseVisualStyleBackColor = False
        '
        'PaginationControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.pnlpaging)
        Me.Name = "usrctrlpagination"
        Me.Size = New System.Drawing.Size(352, 38)
        Me.pnlpaging.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlpaging As Panel
    Friend WithEvents btnlast As Button
    Friend WithEvents lblnavigation As Label
    Friend WithEvents btnnext As Button
    Friend WithEvents btnprevious As Button
    Friend WithEvents btnfirst As Button
    Friend WithEvents btnrefresh As Button
    Friend WithEvents imglstcontrolbox As ImageList
End Class
