<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AFabout
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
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

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意:  以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AFabout))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.LB6 = New System.Windows.Forms.Label()
        Me.LB5 = New System.Windows.Forms.Label()
        Me.LB3 = New System.Windows.Forms.Label()
        Me.LB2 = New System.Windows.Forms.Label()
        Me.LB4 = New System.Windows.Forms.Label()
        Me.LB1 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.TextBox1)
        Me.Panel1.Controls.Add(Me.LB6)
        Me.Panel1.Controls.Add(Me.LB5)
        Me.Panel1.Controls.Add(Me.LB3)
        Me.Panel1.Controls.Add(Me.LB2)
        Me.Panel1.Controls.Add(Me.LB4)
        Me.Panel1.Controls.Add(Me.LB1)
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(423, 282)
        Me.Panel1.TabIndex = 9
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox1.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(8, 133)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(407, 139)
        Me.TextBox1.TabIndex = 7
        Me.TextBox1.TabStop = False
        Me.TextBox1.Text = resources.GetString("TextBox1.Text")
        Me.TextBox1.Visible = False
        '
        'LB6
        '
        Me.LB6.AutoSize = True
        Me.LB6.Font = New System.Drawing.Font("新宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LB6.Location = New System.Drawing.Point(141, 116)
        Me.LB6.Name = "LB6"
        Me.LB6.Size = New System.Drawing.Size(140, 14)
        Me.LB6.TabIndex = 6
        Me.LB6.Text = "ALL RIGHTS RESERVED"
        Me.LB6.Visible = False
        '
        'LB5
        '
        Me.LB5.AutoSize = True
        Me.LB5.Font = New System.Drawing.Font("新宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LB5.Location = New System.Drawing.Point(141, 96)
        Me.LB5.Name = "LB5"
        Me.LB5.Size = New System.Drawing.Size(133, 14)
        Me.LB5.TabIndex = 5
        Me.LB5.Text = "GARNOVO CORPORATION"
        Me.LB5.Visible = False
        '
        'LB3
        '
        Me.LB3.AutoSize = True
        Me.LB3.Font = New System.Drawing.Font("新宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LB3.Location = New System.Drawing.Point(141, 56)
        Me.LB3.Name = "LB3"
        Me.LB3.Size = New System.Drawing.Size(119, 14)
        Me.LB3.TabIndex = 4
        Me.LB3.Text = "DATE: 18/05/2007"
        Me.LB3.Visible = False
        '
        'LB2
        '
        Me.LB2.AutoSize = True
        Me.LB2.Font = New System.Drawing.Font("新宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LB2.Location = New System.Drawing.Point(141, 36)
        Me.LB2.Name = "LB2"
        Me.LB2.Size = New System.Drawing.Size(119, 14)
        Me.LB2.TabIndex = 3
        Me.LB2.Text = "VERSION:VER07.01"
        '
        'LB4
        '
        Me.LB4.AutoSize = True
        Me.LB4.Font = New System.Drawing.Font("新宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LB4.Location = New System.Drawing.Point(141, 76)
        Me.LB4.Name = "LB4"
        Me.LB4.Size = New System.Drawing.Size(133, 14)
        Me.LB4.TabIndex = 2
        Me.LB4.Text = "COPYRIGHT  (c)2007"
        Me.LB4.Visible = False
        '
        'LB1
        '
        Me.LB1.AutoSize = True
        Me.LB1.Font = New System.Drawing.Font("新宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LB1.Location = New System.Drawing.Point(141, 16)
        Me.LB1.Name = "LB1"
        Me.LB1.Size = New System.Drawing.Size(203, 14)
        Me.LB1.TabIndex = 1
        Me.LB1.Text = "GARNOVO USER PROGRAM SOFTWARE"
        '
        'PictureBox1
        '
        Me.PictureBox1.ErrorImage = CType(resources.GetObject("PictureBox1.ErrorImage"), System.Drawing.Image)
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.InitialImage = CType(resources.GetObject("PictureBox1.InitialImage"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(30, 15)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(64, 64)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'AFabout
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(424, 136)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "AFabout"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "GARNOVO"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents LB6 As System.Windows.Forms.Label
    Friend WithEvents LB5 As System.Windows.Forms.Label
    Friend WithEvents LB3 As System.Windows.Forms.Label
    Friend WithEvents LB2 As System.Windows.Forms.Label
    Friend WithEvents LB4 As System.Windows.Forms.Label
    Friend WithEvents LB1 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
End Class
