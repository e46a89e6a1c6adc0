<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AFCHbatch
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.CBdecode = New System.Windows.Forms.ComboBox()
        Me.CBencode = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.CBwn = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.CBTXpower = New System.Windows.Forms.ComboBox()
        Me.CKscanadd = New System.Windows.Forms.CheckBox()
        Me.CKbeatshift = New System.Windows.Forms.CheckBox()
        Me.CKbusylockout = New System.Windows.Forms.CheckBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.UPCHno = New System.Windows.Forms.NumericUpDown()
        Me.UPCHNomax = New System.Windows.Forms.NumericUpDown()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.RadioButton4 = New System.Windows.Forms.RadioButton()
        Me.BNok = New System.Windows.Forms.Button()
        Me.BNcancel = New System.Windows.Forms.Button()
        Me.BNCHcls = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        CType(Me.UPCHno, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UPCHNomax, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(18, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(132, 14)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "起始接收频率(MHz)"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(18, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(130, 18)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "起始发射频率(MHz)"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(156, 20)
        Me.TextBox1.MaxLength = 9
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(87, 21)
        Me.TextBox1.TabIndex = 1
        Me.TextBox1.Text = "0"
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(156, 48)
        Me.TextBox2.MaxLength = 9
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(87, 21)
        Me.TextBox2.TabIndex = 2
        Me.TextBox2.Text = "0"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(291, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(87, 18)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "QT/DQT Decode"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(291, 51)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(87, 18)
        Me.Label4.TabIndex = 11
        Me.Label4.Text = "QT/DQT Encode"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CBdecode
        '
        Me.CBdecode.FormattingEnabled = True
        Me.CBdecode.Location = New System.Drawing.Point(384, 22)
        Me.CBdecode.Name = "CBdecode"
        Me.CBdecode.Size = New System.Drawing.Size(82, 20)
        Me.CBdecode.TabIndex = 6
        '
        'CBencode
        '
        Me.CBencode.FormattingEnabled = True
        Me.CBencode.Location = New System.Drawing.Point(384, 51)
        Me.CBencode.Name = "CBencode"
        Me.CBencode.Size = New System.Drawing.Size(82, 20)
        Me.CBencode.TabIndex = 7
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(63, 134)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(87, 18)
        Me.Label5.TabIndex = 14
        Me.Label5.Text = "Write/Narrow"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CBwn
        '
        Me.CBwn.FormattingEnabled = True
        Me.CBwn.Items.AddRange(New Object() {"1", "2"})
        Me.CBwn.Location = New System.Drawing.Point(156, 134)
        Me.CBwn.Name = "CBwn"
        Me.CBwn.Size = New System.Drawing.Size(70, 20)
        Me.CBwn.TabIndex = 5
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(61, 105)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(87, 18)
        Me.Label6.TabIndex = 16
        Me.Label6.Text = "TX Power"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CBTXpower
        '
        Me.CBTXpower.FormattingEnabled = True
        Me.CBTXpower.Items.AddRange(New Object() {"1", "2"})
        Me.CBTXpower.Location = New System.Drawing.Point(156, 105)
        Me.CBTXpower.Name = "CBTXpower"
        Me.CBTXpower.Size = New System.Drawing.Size(70, 20)
        Me.CBTXpower.TabIndex = 4
        '
        'CKscanadd
        '
        Me.CKscanadd.AutoSize = True
        Me.CKscanadd.Location = New System.Drawing.Point(306, 76)
        Me.CKscanadd.Name = "CKscanadd"
        Me.CKscanadd.Size = New System.Drawing.Size(72, 16)
        Me.CKscanadd.TabIndex = 8
        Me.CKscanadd.Text = "Scan Add"
        Me.CKscanadd.UseVisualStyleBackColor = True
        '
        'CKbeatshift
        '
        Me.CKbeatshift.AutoSize = True
        Me.CKbeatshift.Location = New System.Drawing.Point(306, 107)
        Me.CKbeatshift.Name = "CKbeatshift"
        Me.CKbeatshift.Size = New System.Drawing.Size(84, 16)
        Me.CKbeatshift.TabIndex = 9
        Me.CKbeatshift.Text = "Beat Shift"
        Me.CKbeatshift.UseVisualStyleBackColor = True
        '
        'CKbusylockout
        '
        Me.CKbusylockout.AutoSize = True
        Me.CKbusylockout.Location = New System.Drawing.Point(306, 136)
        Me.CKbusylockout.Name = "CKbusylockout"
        Me.CKbusylockout.Size = New System.Drawing.Size(96, 16)
        Me.CKbusylockout.TabIndex = 10
        Me.CKbusylockout.Text = "Busy Lockout"
        Me.CKbusylockout.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(21, 80)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(129, 12)
        Me.Label7.TabIndex = 21
        Me.Label7.Text = "频率间隔(KHz)"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"25.0", "12.6", "6.25", "5.00"})
        Me.ComboBox1.Location = New System.Drawing.Point(156, 77)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(70, 20)
        Me.ComboBox1.TabIndex = 3
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Checked = True
        Me.RadioButton1.Location = New System.Drawing.Point(11, 20)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(89, 16)
        Me.RadioButton1.TabIndex = 11
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "全部频道(&A)"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(11, 42)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(65, 16)
        Me.RadioButton2.TabIndex = 12
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Text = "频道(&G)"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(94, 44)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(35, 12)
        Me.Label8.TabIndex = 26
        Me.Label8.Text = "从(&F)"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(222, 44)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(35, 12)
        Me.Label9.TabIndex = 27
        Me.Label9.Text = "到(&T)"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'UPCHno
        '
        Me.UPCHno.Location = New System.Drawing.Point(135, 40)
        Me.UPCHno.Maximum = New Decimal(New Integer() {16, 0, 0, 0})
        Me.UPCHno.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.UPCHno.Name = "UPCHno"
        Me.UPCHno.Size = New System.Drawing.Size(62, 21)
        Me.UPCHno.TabIndex = 13
        Me.UPCHno.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'UPCHNomax
        '
        Me.UPCHNomax.Location = New System.Drawing.Point(263, 40)
        Me.UPCHNomax.Maximum = New Decimal(New Integer() {16, 0, 0, 0})
        Me.UPCHNomax.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.UPCHNomax.Name = "UPCHNomax"
        Me.UPCHNomax.Size = New System.Drawing.Size(62, 21)
        Me.UPCHNomax.TabIndex = 14
        Me.UPCHNomax.Value = New Decimal(New Integer() {16, 0, 0, 0})
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Checked = True
        Me.RadioButton3.Location = New System.Drawing.Point(15, 20)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton3.TabIndex = 15
        Me.RadioButton3.TabStop = True
        Me.RadioButton3.Text = "递增"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'RadioButton4
        '
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.Location = New System.Drawing.Point(15, 42)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton4.TabIndex = 16
        Me.RadioButton4.TabStop = True
        Me.RadioButton4.Text = "递减"
        Me.RadioButton4.UseVisualStyleBackColor = True
        '
        'BNok
        '
        Me.BNok.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.BNok.Location = New System.Drawing.Point(41, 272)
        Me.BNok.Name = "BNok"
        Me.BNok.Size = New System.Drawing.Size(66, 24)
        Me.BNok.TabIndex = 17
        Me.BNok.Text = "&OK"
        Me.BNok.UseVisualStyleBackColor = True
        '
        'BNcancel
        '
        Me.BNcancel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BNcancel.Location = New System.Drawing.Point(138, 272)
        Me.BNcancel.Name = "BNcancel"
        Me.BNcancel.Size = New System.Drawing.Size(66, 24)
        Me.BNcancel.TabIndex = 18
        Me.BNcancel.Text = "&Cancel"
        Me.BNcancel.UseVisualStyleBackColor = True
        '
        'BNCHcls
        '
        Me.BNCHcls.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.BNCHcls.Location = New System.Drawing.Point(247, 272)
        Me.BNCHcls.Name = "BNCHcls"
        Me.BNCHcls.Size = New System.Drawing.Size(162, 24)
        Me.BNCHcls.TabIndex = 19
        Me.BNCHcls.Text = "信道全清空"
        Me.BNCHcls.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.RadioButton4)
        Me.GroupBox1.Controls.Add(Me.RadioButton3)
        Me.GroupBox1.Location = New System.Drawing.Point(366, 177)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(124, 69)
        Me.GroupBox1.TabIndex = 37
        Me.GroupBox1.TabStop = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.RadioButton1)
        Me.GroupBox2.Controls.Add(Me.RadioButton2)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.UPCHno)
        Me.GroupBox2.Controls.Add(Me.UPCHNomax)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Location = New System.Drawing.Point(7, 177)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(343, 69)
        Me.GroupBox2.TabIndex = 38
        Me.GroupBox2.TabStop = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.CBTXpower)
        Me.GroupBox3.Controls.Add(Me.ComboBox1)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.CBencode)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.CKbusylockout)
        Me.GroupBox3.Controls.Add(Me.TextBox1)
        Me.GroupBox3.Controls.Add(Me.CKbeatshift)
        Me.GroupBox3.Controls.Add(Me.TextBox2)
        Me.GroupBox3.Controls.Add(Me.CKscanadd)
        Me.GroupBox3.Controls.Add(Me.CBdecode)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.CBwn)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Location = New System.Drawing.Point(7, 3)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(503, 168)
        Me.GroupBox3.TabIndex = 39
        Me.GroupBox3.TabStop = False
        '
        'AFCHbatch
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(526, 320)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.BNCHcls)
        Me.Controls.Add(Me.BNcancel)
        Me.Controls.Add(Me.BNok)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "AFCHbatch"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "AFCHbatch"
        CType(Me.UPCHno, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UPCHNomax, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents TextBox2 As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents CBdecode As ComboBox
    Friend WithEvents CBencode As ComboBox
    Friend WithEvents Label5 As Label
    Friend WithEvents CBwn As ComboBox
    Friend WithEvents Label6 As Label
    Friend WithEvents CBTXpower As ComboBox
    Friend WithEvents CKscanadd As CheckBox
    Friend WithEvents CKbeatshift As CheckBox
    Friend WithEvents CKbusylockout As CheckBox
    Friend WithEvents Label7 As Label
    Friend WithEvents ComboBox1 As ComboBox
    Friend WithEvents RadioButton1 As RadioButton
    Friend WithEvents RadioButton2 As RadioButton
    Friend WithEvents Label8 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents UPCHno As NumericUpDown
    Friend WithEvents UPCHNomax As NumericUpDown
    Friend WithEvents RadioButton3 As RadioButton
    Friend WithEvents RadioButton4 As RadioButton
    Friend WithEvents BNok As Button
    Friend WithEvents BNcancel As Button
    Friend WithEvents BNCHcls As Button
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents GroupBox3 As GroupBox
End Class
