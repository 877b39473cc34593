<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ServerResourcesControl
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ServerResourcesControl))
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.pnlbody = New System.Windows.Forms.Panel()
        Me.lblipaddress = New System.Windows.Forms.Label()
        Me.btnrefresh = New System.Windows.Forms.Button()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.lblramusage = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtlinuxedition = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtdiskparameters = New System.Windows.Forms.TextBox()
        Me.prgdisk = New System.Windows.Forms.ProgressBar()
        Me.lblcompanydetails = New System.Windows.Forms.Label()
        Me.piccompanydetails = New System.Windows.Forms.PictureBox()
        Me.picoffices = New System.Windows.Forms.PictureBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.lbloffices = New System.Windows.Forms.Label()
        Me.lblsystemroles = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.LineShape3 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape2 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape1 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.RectangleShape1 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.pnlbody.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.piccompanydetails, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picoffices, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(18, 46)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(356, 35)
        Me.Label2.TabIndex = 128
        Me.Label2.Text = "View basic information about your server"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox5
        '
        Me.TextBox5.BackColor = System.Drawing.Color.White
        Me.TextBox5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox5.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.TextBox5.Location = New System.Drawing.Point(132, 390)
        Me.TextBox5.Multiline = True
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.ReadOnly = True
        Me.TextBox5.Size = New System.Drawing.Size(186, 86)
        Me.TextBox5.TabIndex = 129
        Me.TextBox5.Text = "Review current CPU usage here" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'pnlbody
        '
        Me.pnlbody.Controls.Add(Me.lblipaddress)
        Me.pnlbody.Controls.Add(Me.btnrefresh)
        Me.pnlbody.Controls.Add(Me.PictureBox2)
        Me.pnlbody.Controls.Add(Me.lblramusage)
        Me.pnlbody.Controls.Add(Me.Label5)
        Me.pnlbody.Controls.Add(Me.PictureBox1)
        Me.pnlbody.Controls.Add(Me.Label4)
        Me.pnlbody.Controls.Add(Me.txtlinuxedition)
        Me.pnlbody.Controls.Add(Me.Label3)
        Me.pnlbody.Controls.Add(Me.txtdiskparameters)
        Me.pnlbody.Controls.Add(Me.prgdisk)
        Me.pnlbody.Controls.Add(Me.Label2)
        Me.pnlbody.Controls.Add(Me.TextBox5)
        Me.pnlbody.Controls.Add(Me.lblcompanydetails)
        Me.pnlbody.Controls.Add(Me.piccompanydetails)
        Me.pnlbody.Controls.Add(Me.picoffices)
        Me.pnlbody.Controls.Add(Me.TextBox2)
        Me.pnlbody.Controls.Add(Me.TextBox1)
        Me.pnlbody.Controls.Add(Me.lbloffices)
        Me.pnlbody.Controls.Add(Me.lblsystemroles)
        Me.pnlbody.Controls.Add(Me.Label1)
        Me.pnlbody.Controls.Add(Me.ShapeContainer1)
        Me.pnlbody.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlbody.Location = New System.Drawing.Point(0, 0)
        Me.pnlbody.Name = "pnlbody"
        Me.pnlbody.Size = New System.Drawing.Size(800, 600)
        Me.pnlbody.TabIndex = 7
        '
        'lblipaddress
        '
        Me.lblipaddress.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblipaddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblipaddress.ForeColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(23, Byte), Integer))
        Me.lblipaddress.Location = New System.Drawing.Point(656, 81)
        Me.lblipaddress.Margin = New System.Windows.Forms.Padding(3, 0, 10, 0)
        Me.lblipaddress.Name = "lblipaddress"
        Me.lblipaddress.Size = New System.Drawing.Size(136, 16)
        Me.lblipaddress.TabIndex = 116
        Me.lblipaddress.Text = "192.168.0.1"
        Me.lblipaddress.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnrefresh
        '
        Me.btnrefresh.BackColor = System.Drawing.Color.White
        Me.btnrefresh.FlatAppearance.BorderSize = 0
        Me.btnrefresh.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnrefresh.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnrefresh.ForeColor = System.Drawing.Color.White
        Me.btnrefresh.ImageKey = "refresh.jpg"
        Me.btnrefresh.Location = New System.Drawing.Point(779, 601)
        Me.btnrefresh.Name = "btnrefresh"
        Me.btnrefresh.Size = New System.Drawing.Size(30, 30)
        Me.btnrefresh.TabIndex = 125
        Me.btnrefresh.Text = "&"
        Me.btnrefresh.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnrefresh.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnrefresh.UseVisualStyleBackColor = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(389, 375)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(60, 60)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 129
        Me.PictureBox2.TabStop = False
        '
        'lblramusage
        '
        Me.lblramusage.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblramusage.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblramusage.Location = New System.Drawing.Point(454, 420)
        Me.lblramusage.Name = "lblramusage"
        Me.lblramusage.Size = New System.Drawing.Size(206, 35)
        Me.lblramusage.TabIndex = 133
        Me.lblramusage.Text = "0"
        Me.lblramusage.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(67, 324)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(131, 35)
        Me.Label5.TabIndex = 120
        Me.Label5.Text = "CPU and Memory"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(672, 106)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(111, 62)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 132
        Me.PictureBox1.TabStop = False
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(67, 153)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(59, 35)
        Me.Label4.TabIndex = 119
        Me.Label4.Text = "Disks"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtlinuxedition
        '
        Me.txtlinuxedition.BackColor = System.Drawing.Color.White
        Me.txtlinuxedition.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtlinuxedition.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtlinuxedition.ForeColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(23, Byte), Integer))
        Me.txtlinuxedition.Location = New System.Drawing.Point(68, 119)
        Me.txtlinuxedition.Multiline = True
        Me.txtlinuxedition.Name = "txtlinuxedition"
        Me.txtlinuxedition.ReadOnly = True
        Me.txtlinuxedition.Size = New System.Drawing.Size(449, 43)
        Me.txtlinuxedition.TabIndex = 129
        Me.txtlinuxedition.Text = "Ubuntu xxx"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(65, 81)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(103, 35)
        Me.Label3.TabIndex = 118
        Me.Label3.Text = "Linux Edition"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtdiskparameters
        '
        Me.txtdiskparameters.BackColor = System.Drawing.Color.White
        Me.txtdiskparameters.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtdiskparameters.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtdiskparameters.ForeColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.txtdiskparameters.Location = New System.Drawing.Point(138, 273)
        Me.txtdiskparameters.Multiline = True
        Me.txtdiskparameters.Name = "txtdiskparameters"
        Me.txtdiskparameters.ReadOnly = True
        Me.txtdiskparameters.Size = New System.Drawing.Size(449, 22)
        Me.txtdiskparameters.TabIndex = 128
        Me.txtdiskparameters.Text = "10 GB free of 45.0 GB"
        '
        'prgdisk
        '
        Me.prgdisk.Location = New System.Drawing.Point(137, 246)
        Me.prgdisk.Name = "prgdisk"
        Me.prgdisk.Size = New System.Drawing.Size(479, 23)
        Me.prgdisk.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.prgdisk.TabIndex = 130
        Me.prgdisk.Value = 2
        '
        'lblcompanydetails
        '
        Me.lblcompanydetails.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblcompanydetails.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblcompanydetails.Location = New System.Drawing.Point(132, 361)
        Me.lblcompanydetails.Name = "lblcompanydetails"
        Me.lblcompanydetails.Size = New System.Drawing.Size(136, 35)
        Me.lblcompanydetails.TabIndex = 127
        Me.lblcompanydetails.Text = "CPU Usage"
        Me.lblcompanydetails.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'piccompanydetails
        '
        Me.piccompanydetails.Image = CType(resources.GetObject("piccompanydetails.Image"), System.Drawing.Image)
        Me.piccompanydetails.Location = New System.Drawing.Point(68, 374)
        Me.piccompanydetails.Name = "piccompanydetails"
        Me.piccompanydetails.Size = New System.Drawing.Size(60, 60)
        Me.piccompanydetails.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.piccompanydetails.TabIndex = 128
        Me.piccompanydetails.TabStop = False
        '
        'picoffices
        '
        Me.picoffices.Image = CType(resources.GetObject("picoffices.Image"), System.Drawing.Image)
        Me.picoffices.Location = New System.Drawing.Point(70, 203)
        Me.picoffices.Name = "picoffices"
        Me.picoffices.Size = New System.Drawing.Size(60, 60)
        Me.picoffices.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picoffices.TabIndex = 126
        Me.picoffices.TabStop = False
        '
        'TextBox2
        '
        Me.TextBox2.BackColor = System.Drawing.Color.White
        Me.TextBox2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.TextBox2.Location = New System.Drawing.Point(134, 222)
        Me.TextBox2.Multiline = True
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.ReadOnly = True
        Me.TextBox2.Size = New System.Drawing.Size(186, 22)
        Me.TextBox2.TabIndex = 127
        Me.TextBox2.Text = "View available disk space"
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.Color.White
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.TextBox1.Location = New System.Drawing.Point(455, 391)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(186, 86)
        Me.TextBox1.TabIndex = 126
        Me.TextBox1.Text = "See the available RAM on your server"
        '
        'lbloffices
        '
        Me.lbloffices.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbloffices.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbloffices.Location = New System.Drawing.Point(134, 188)
        Me.lbloffices.Name = "lbloffices"
        Me.lbloffices.Size = New System.Drawing.Size(136, 35)
        Me.lbloffices.TabIndex = 117
        Me.lbloffices.Text = "Disk Usage"
        Me.lbloffices.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblsystemroles
        '
        Me.lblsystemroles.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblsystemroles.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblsystemroles.Location = New System.Drawing.Point(455, 362)
        Me.lblsystemroles.Name = "lblsystemroles"
        Me.lblsystemroles.Size = New System.Drawing.Size(136, 35)
        Me.lblsystemroles.TabIndex = 116
        Me.lblsystemroles.Text = "RAM Usage"
        Me.lblsystemroles.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(23, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(9, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(136, 16)
        Me.Label1.TabIndex = 115
        Me.Label1.Text = "Server Resources"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape3, Me.LineShape2, Me.LineShape1, Me.RectangleShape1})
        Me.ShapeContainer1.Size = New System.Drawing.Size(800, 600)
        Me.ShapeContainer1.TabIndex = 124
        Me.ShapeContainer1.TabStop = False
        '
        'LineShape3
        '
        Me.LineShape3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LineShape3.Name = "LineShape3"
        Me.LineShape3.X1 = 200
        Me.LineShape3.X2 = 789
        Me.LineShape3.Y1 = 342
        Me.LineShape3.Y2 = 341
        '
        'LineShape2
        '
        Me.LineShape2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LineShape2.Name = "LineShape2"
        Me.LineShape2.X1 = 125
        Me.LineShape2.X2 = 789
        Me.LineShape2.Y1 = 172
        Me.LineShape2.Y2 = 175
        '
        'LineShape1
        '
        Me.LineShape1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LineShape1.Name = "LineShape1"
        Me.LineShape1.X1 = 159
        Me.LineShape1.X2 = 789
        Me.LineShape1.Y1 = 100
        Me.LineShape1.Y2 = 99
        '
        'RectangleShape1
        '
        Me.RectangleShape1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RectangleShape1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.RectangleShape1.BorderColor = System.Drawing.Color.Silver
        Me.RectangleShape1.CornerRadius = 5
        Me.RectangleShape1.Enabled = False
        Me.RectangleShape1.Location = New System.Drawing.Point(4, 2)
        Me.RectangleShape1.Name = "RectangleShape1"
        Me.RectangleShape1.Size = New System.Drawing.Size(790, 588)
        '
        'ServerResourcesControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.pnlbody)
        Me.Name = "ServerResourcesControl"
        Me.Size = New System.Drawing.Size(800, 600)
        Me.pnlbody.ResumeLayout(False)
        Me.pnlbody.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.piccompanydetails, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picoffices, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label2 As Label
    Friend WithEvents TextBox5 As TextBox
    Friend WithEvents pnlbody As Panel
    Friend WithEvents prgdisk As ProgressBar
    Friend WithEvents lblcompanydetails As Label
    Friend WithEvents piccompanydetails As PictureBox
    Friend WithEvents picoffices As PictureBox
    Friend WithEvents TextBox2 As TextBox
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents lbloffices As Label
    Friend WithEvents lblsystemroles As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents ShapeContainer1 As PowerPacks.ShapeContainer
    Friend WithEvents RectangleShape1 As PowerPacks.RectangleShape
    Friend WithEvents txtdiskparameters As TextBox
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents Label4 As Label
    Friend WithEvents txtlinuxedition As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents LineShape2 As PowerPacks.LineShape
    Friend WithEvents LineShape1 As PowerPacks.LineShape
    Friend WithEvents lblramusage As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents LineShape3 As PowerPacks.LineShape
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents btnrefresh As Button
    Friend WithEvents lblipaddress As Label
End Class
