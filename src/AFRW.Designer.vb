<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AFRW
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

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.BNok = New System.Windows.Forms.Button()
        Me.BNcancel = New System.Windows.Forms.Button()
        Me.PG = New System.Windows.Forms.ProgressBar()
        Me.PanelBN = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PanelBN.SuspendLayout()
        Me.SuspendLayout()
        '
        'BNok
        '
        Me.BNok.Location = New System.Drawing.Point(10, 10)
        Me.BNok.Name = "BNok"
        Me.BNok.Size = New System.Drawing.Size(66, 24)
        Me.BNok.TabIndex = 1
        Me.BNok.Text = "确定"
        Me.BNok.UseVisualStyleBackColor = True
        '
        'BNcancel
        '
        Me.BNcancel.Location = New System.Drawing.Point(97, 10)
        Me.BNcancel.Name = "BNcancel"
        Me.BNcancel.Size = New System.Drawing.Size(66, 24)
        Me.BNcancel.TabIndex = 2
        Me.BNcancel.Text = "取消"
        Me.BNcancel.UseVisualStyleBackColor = True
        '
        'PG
        '
        Me.PG.Location = New System.Drawing.Point(9, 22)
        Me.PG.Maximum = 128
        Me.PG.Name = "PG"
        Me.PG.Size = New System.Drawing.Size(276, 25)
        Me.PG.TabIndex = 3
        '
        'PanelBN
        '
        Me.PanelBN.Controls.Add(Me.BNcancel)
        Me.PanelBN.Controls.Add(Me.BNok)
        Me.PanelBN.Location = New System.Drawing.Point(114, 80)
        Me.PanelBN.Name = "PanelBN"
        Me.PanelBN.Size = New System.Drawing.Size(171, 43)
        Me.PanelBN.TabIndex = 4
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(9, 52)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(276, 23)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Label1"
        '
        'AFRW
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(297, 138)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.PanelBN)
        Me.Controls.Add(Me.PG)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "AFRW"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Form2"
        Me.PanelBN.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BNok As Button
    Friend WithEvents BNcancel As Button
    Friend WithEvents PG As ProgressBar
    Friend WithEvents PanelBN As Panel
    Friend WithEvents Label1 As Label
End Class
