<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AFmodel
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
        Me.LBmodel = New System.Windows.Forms.Label()
        Me.LBFreq = New System.Windows.Forms.Label()
        Me.CBfreq = New System.Windows.Forms.ComboBox()
        Me.BNok = New System.Windows.Forms.Button()
        Me.BNcancel = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'LBmodel
        '
        Me.LBmodel.Location = New System.Drawing.Point(12, 15)
        Me.LBmodel.Name = "LBmodel"
        Me.LBmodel.Size = New System.Drawing.Size(266, 20)
        Me.LBmodel.TabIndex = 0
        Me.LBmodel.Text = "Model:"
        Me.LBmodel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LBFreq
        '
        Me.LBFreq.Location = New System.Drawing.Point(12, 46)
        Me.LBFreq.Name = "LBFreq"
        Me.LBFreq.Size = New System.Drawing.Size(90, 20)
        Me.LBFreq.TabIndex = 1
        Me.LBFreq.Text = "Frequency:"
        Me.LBFreq.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CBfreq
        '
        Me.CBfreq.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CBfreq.FormattingEnabled = True
        Me.CBfreq.Location = New System.Drawing.Point(108, 46)
        Me.CBfreq.Name = "CBfreq"
        Me.CBfreq.Size = New System.Drawing.Size(170, 20)
        Me.CBfreq.TabIndex = 2
        '
        'BNok
        '
        Me.BNok.Location = New System.Drawing.Point(60, 86)
        Me.BNok.Name = "BNok"
        Me.BNok.Size = New System.Drawing.Size(75, 26)
        Me.BNok.TabIndex = 3
        Me.BNok.Text = "&OK"
        Me.BNok.UseVisualStyleBackColor = True
        '
        'BNcancel
        '
        Me.BNcancel.Location = New System.Drawing.Point(155, 86)
        Me.BNcancel.Name = "BNcancel"
        Me.BNcancel.Size = New System.Drawing.Size(75, 26)
        Me.BNcancel.TabIndex = 4
        Me.BNcancel.Text = "&Cancel"
        Me.BNcancel.UseVisualStyleBackColor = True
        '
        'AFmodel
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(290, 126)
        Me.Controls.Add(Me.LBmodel)
        Me.Controls.Add(Me.LBFreq)
        Me.Controls.Add(Me.CBfreq)
        Me.Controls.Add(Me.BNok)
        Me.Controls.Add(Me.BNcancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "AFmodel"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Model"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LBmodel As Label
    Friend WithEvents LBFreq As Label
    Friend WithEvents CBfreq As ComboBox
    Friend WithEvents BNok As Button
    Friend WithEvents BNcancel As Button
End Class
