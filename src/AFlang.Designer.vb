<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AFlang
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
        Me.LBlang = New System.Windows.Forms.Label()
        Me.LangSelect = New System.Windows.Forms.ComboBox()
        Me.BNok = New System.Windows.Forms.Button()
        Me.BNcancel = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'LBlang
        '
        Me.LBlang.Location = New System.Drawing.Point(12, 15)
        Me.LBlang.Name = "LBlang"
        Me.LBlang.Size = New System.Drawing.Size(90, 20)
        Me.LBlang.TabIndex = 0
        Me.LBlang.Text = "Language:"
        Me.LBlang.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LangSelect
        '
        Me.LangSelect.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.LangSelect.FormattingEnabled = True
        Me.LangSelect.Items.AddRange(New Object() {"中文(Chinese)", "English"})
        Me.LangSelect.Location = New System.Drawing.Point(108, 15)
        Me.LangSelect.Name = "LangSelect"
        Me.LangSelect.Size = New System.Drawing.Size(150, 20)
        Me.LangSelect.TabIndex = 1
        '
        'BNok
        '
        Me.BNok.Location = New System.Drawing.Point(40, 54)
        Me.BNok.Name = "BNok"
        Me.BNok.Size = New System.Drawing.Size(75, 26)
        Me.BNok.TabIndex = 2
        Me.BNok.Text = "&OK"
        Me.BNok.UseVisualStyleBackColor = True
        '
        'BNcancel
        '
        Me.BNcancel.Location = New System.Drawing.Point(150, 54)
        Me.BNcancel.Name = "BNcancel"
        Me.BNcancel.Size = New System.Drawing.Size(75, 26)
        Me.BNcancel.TabIndex = 3
        Me.BNcancel.Text = "&Cancel"
        Me.BNcancel.UseVisualStyleBackColor = True
        '
        'AFlang
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(270, 92)
        Me.Controls.Add(Me.LBlang)
        Me.Controls.Add(Me.LangSelect)
        Me.Controls.Add(Me.BNok)
        Me.Controls.Add(Me.BNcancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "AFlang"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Language"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LBlang As Label
    Friend WithEvents LangSelect As ComboBox
    Friend WithEvents BNok As Button
    Friend WithEvents BNcancel As Button
End Class
