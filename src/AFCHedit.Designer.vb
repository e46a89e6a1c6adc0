<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AFCHedit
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
        Me.LBCHNO = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.CBdecode = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.CBencode = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.CBwn = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.CBTXpower = New System.Windows.Forms.ComboBox()
        Me.CKscanadd = New System.Windows.Forms.CheckBox()
        Me.CKbeatshift = New System.Windows.Forms.CheckBox()
        Me.CKbusylockout = New System.Windows.Forms.CheckBox()
        Me.SuspendLayout()
        '
        'LBCHNO
        '
        Me.LBCHNO.Location = New System.Drawing.Point(12, 12)
        Me.LBCHNO.Name = "LBCHNO"
        Me.LBCHNO.Size = New System.Drawing.Size(200, 20)
        Me.LBCHNO.TabIndex = 0
        Me.LBCHNO.Text = "CH No."
        Me.LBCHNO.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 38)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(200, 20)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "TX Freq (MHz)"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(12, 62)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(200, 20)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Power"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(12, 90)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(100, 20)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Decode"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CBdecode
        '
        Me.CBdecode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CBdecode.FormattingEnabled = True
        Me.CBdecode.Location = New System.Drawing.Point(118, 90)
        Me.CBdecode.Name = "CBdecode"
        Me.CBdecode.Size = New System.Drawing.Size(110, 20)
        Me.CBdecode.TabIndex = 4
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(12, 116)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(100, 20)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "Encode"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CBencode
        '
        Me.CBencode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CBencode.FormattingEnabled = True
        Me.CBencode.Location = New System.Drawing.Point(118, 116)
        Me.CBencode.Name = "CBencode"
        Me.CBencode.Size = New System.Drawing.Size(110, 20)
        Me.CBencode.TabIndex = 6
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(12, 142)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(100, 20)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "W/N"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CBwn
        '
        Me.CBwn.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CBwn.FormattingEnabled = True
        Me.CBwn.Items.AddRange(New Object() {"Simplex", "Duplex"})
        Me.CBwn.Location = New System.Drawing.Point(118, 142)
        Me.CBwn.Name = "CBwn"
        Me.CBwn.Size = New System.Drawing.Size(110, 20)
        Me.CBwn.TabIndex = 8
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(12, 168)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(100, 20)
        Me.Label6.TabIndex = 9
        Me.Label6.Text = "TX Power"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CBTXpower
        '
        Me.CBTXpower.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CBTXpower.FormattingEnabled = True
        Me.CBTXpower.Items.AddRange(New Object() {"Mid", "Low"})
        Me.CBTXpower.Location = New System.Drawing.Point(118, 168)
        Me.CBTXpower.Name = "CBTXpower"
        Me.CBTXpower.Size = New System.Drawing.Size(110, 20)
        Me.CBTXpower.TabIndex = 10
        '
        'CKscanadd
        '
        Me.CKscanadd.Location = New System.Drawing.Point(250, 92)
        Me.CKscanadd.Name = "CKscanadd"
        Me.CKscanadd.Size = New System.Drawing.Size(170, 18)
        Me.CKscanadd.TabIndex = 11
        Me.CKscanadd.Text = "Scan Add"
        Me.CKscanadd.UseVisualStyleBackColor = True
        '
        'CKbeatshift
        '
        Me.CKbeatshift.Location = New System.Drawing.Point(250, 118)
        Me.CKbeatshift.Name = "CKbeatshift"
        Me.CKbeatshift.Size = New System.Drawing.Size(170, 18)
        Me.CKbeatshift.TabIndex = 12
        Me.CKbeatshift.Text = "Beat Shift"
        Me.CKbeatshift.UseVisualStyleBackColor = True
        '
        'CKbusylockout
        '
        Me.CKbusylockout.Location = New System.Drawing.Point(250, 144)
        Me.CKbusylockout.Name = "CKbusylockout"
        Me.CKbusylockout.Size = New System.Drawing.Size(170, 18)
        Me.CKbusylockout.TabIndex = 13
        Me.CKbusylockout.Text = "Busy Lockout"
        Me.CKbusylockout.UseVisualStyleBackColor = True
        '
        'AFCHedit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(430, 200)
        Me.Controls.Add(Me.LBCHNO)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.CBdecode)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.CBencode)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.CBwn)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.CBTXpower)
        Me.Controls.Add(Me.CKscanadd)
        Me.Controls.Add(Me.CKbeatshift)
        Me.Controls.Add(Me.CKbusylockout)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "AFCHedit"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Channel Edit"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LBCHNO As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents CBdecode As ComboBox
    Friend WithEvents Label4 As Label
    Friend WithEvents CBencode As ComboBox
    Friend WithEvents Label5 As Label
    Friend WithEvents CBwn As ComboBox
    Friend WithEvents Label6 As Label
    Friend WithEvents CBTXpower As ComboBox
    Friend WithEvents CKscanadd As CheckBox
    Friend WithEvents CKbeatshift As CheckBox
    Friend WithEvents CKbusylockout As CheckBox
End Class
