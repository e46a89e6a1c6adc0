<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AFoptional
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
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ComboBox3 = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.ComboBox4 = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.ComboBox5 = New System.Windows.Forms.ComboBox()
        Me.CheckBox10 = New System.Windows.Forms.CheckBox()
        Me.CheckBox11 = New System.Windows.Forms.CheckBox()
        Me.CheckBox12 = New System.Windows.Forms.CheckBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.ComboBox13 = New System.Windows.Forms.ComboBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.ComboBox14 = New System.Windows.Forms.ComboBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.ComboBox15 = New System.Windows.Forms.ComboBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.ComboBox16 = New System.Windows.Forms.ComboBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.ComboBox17 = New System.Windows.Forms.ComboBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.ComboBox18 = New System.Windows.Forms.ComboBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.ComboBox19 = New System.Windows.Forms.ComboBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.ComboBox20 = New System.Windows.Forms.ComboBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.ComboBox21 = New System.Windows.Forms.ComboBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.ComboBox6 = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.ComboBox7 = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.ComboBox8 = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.ComboBox9 = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.ComboBox10 = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.ComboBox11 = New System.Windows.Forms.ComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.ComboBox12 = New System.Windows.Forms.ComboBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.CheckBox5 = New System.Windows.Forms.CheckBox()
        Me.CheckBox6 = New System.Windows.Forms.CheckBox()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.ComboBox29 = New System.Windows.Forms.ComboBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.ComboBox30 = New System.Windows.Forms.ComboBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.ComboBox31 = New System.Windows.Forms.ComboBox()
        Me.CheckBox7 = New System.Windows.Forms.CheckBox()
        Me.CheckBox8 = New System.Windows.Forms.CheckBox()
        Me.CheckBox9 = New System.Windows.Forms.CheckBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.ComboBox22 = New System.Windows.Forms.ComboBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.ComboBox23 = New System.Windows.Forms.ComboBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.ComboBox24 = New System.Windows.Forms.ComboBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.ComboBox28 = New System.Windows.Forms.ComboBox()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.ComboBox25 = New System.Windows.Forms.ComboBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.ComboBox26 = New System.Windows.Forms.ComboBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.ComboBox27 = New System.Windows.Forms.ComboBox()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.ComboBox40 = New System.Windows.Forms.ComboBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.ComboBox39 = New System.Windows.Forms.ComboBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.ComboBox38 = New System.Windows.Forms.ComboBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.ComboBox37 = New System.Windows.Forms.ComboBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.ComboBox36 = New System.Windows.Forms.ComboBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.ComboBox35 = New System.Windows.Forms.ComboBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.ComboBox34 = New System.Windows.Forms.ComboBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.ComboBox33 = New System.Windows.Forms.ComboBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.ComboBox32 = New System.Windows.Forms.ComboBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(10, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(150, 20)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Setting 1"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16"})
        Me.ComboBox1.Location = New System.Drawing.Point(166, 12)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(150, 20)
        Me.ComboBox1.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(10, 38)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(150, 20)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Setting 2"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ComboBox2
        '
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Items.AddRange(New Object() {"0", "1", "2", "3", "4"})
        Me.ComboBox2.Location = New System.Drawing.Point(166, 38)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(150, 20)
        Me.ComboBox2.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(10, 64)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(150, 20)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Setting 3"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ComboBox3
        '
        Me.ComboBox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5"})
        Me.ComboBox3.Location = New System.Drawing.Point(166, 64)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(150, 20)
        Me.ComboBox3.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(10, 90)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(150, 20)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Setting 4"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ComboBox4
        '
        Me.ComboBox4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox4.FormattingEnabled = True
        Me.ComboBox4.Items.AddRange(New Object() {"OFF", "ON"})
        Me.ComboBox4.Location = New System.Drawing.Point(166, 90)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(150, 20)
        Me.ComboBox4.TabIndex = 7
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(10, 116)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(150, 20)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Setting 5"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ComboBox5
        '
        Me.ComboBox5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox5.FormattingEnabled = True
        Me.ComboBox5.Items.AddRange(New Object() {"OFF", "1s", "2s", "3s", "4s", "5s", "6s", "7s", "8s", "9s", "10s"})
        Me.ComboBox5.Location = New System.Drawing.Point(166, 116)
        Me.ComboBox5.Name = "ComboBox5"
        Me.ComboBox5.Size = New System.Drawing.Size(150, 20)
        Me.ComboBox5.TabIndex = 9
        '
        'CheckBox10
        '
        Me.CheckBox10.Location = New System.Drawing.Point(18, 144)
        Me.CheckBox10.Name = "CheckBox10"
        Me.CheckBox10.Size = New System.Drawing.Size(300, 18)
        Me.CheckBox10.TabIndex = 10
        Me.CheckBox10.Text = "Option 10"
        Me.CheckBox10.UseVisualStyleBackColor = True
        '
        'CheckBox11
        '
        Me.CheckBox11.Location = New System.Drawing.Point(18, 166)
        Me.CheckBox11.Name = "CheckBox11"
        Me.CheckBox11.Size = New System.Drawing.Size(300, 18)
        Me.CheckBox11.TabIndex = 11
        Me.CheckBox11.Text = "Option 11"
        Me.CheckBox11.UseVisualStyleBackColor = True
        '
        'CheckBox12
        '
        Me.CheckBox12.Location = New System.Drawing.Point(18, 188)
        Me.CheckBox12.Name = "CheckBox12"
        Me.CheckBox12.Size = New System.Drawing.Size(300, 18)
        Me.CheckBox12.TabIndex = 12
        Me.CheckBox12.Text = "Option 12"
        Me.CheckBox12.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(10, 212)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(150, 20)
        Me.Label6.TabIndex = 13
        Me.Label6.Text = "Channels"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(166, 212)
        Me.TextBox1.MaxLength = 3
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(60, 21)
        Me.TextBox1.TabIndex = 14
        Me.TextBox1.Text = "16"
        '
        'Label39
        '
        Me.Label39.Location = New System.Drawing.Point(230, 212)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(80, 20)
        Me.Label39.TabIndex = 15
        Me.Label39.Text = "(1-128)"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.RadioButton1)
        Me.GroupBox2.Controls.Add(Me.RadioButton2)
        Me.GroupBox2.Location = New System.Drawing.Point(10, 240)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(318, 72)
        Me.GroupBox2.TabIndex = 16
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Group 2"
        '
        'RadioButton1
        '
        Me.RadioButton1.Location = New System.Drawing.Point(14, 20)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(290, 18)
        Me.RadioButton1.TabIndex = 0
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "Option 1"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.Location = New System.Drawing.Point(14, 44)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(290, 18)
        Me.RadioButton2.TabIndex = 1
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Text = "Option 2"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label14)
        Me.GroupBox5.Controls.Add(Me.ComboBox13)
        Me.GroupBox5.Controls.Add(Me.Label15)
        Me.GroupBox5.Controls.Add(Me.TextBox3)
        Me.GroupBox5.Controls.Add(Me.Label36)
        Me.GroupBox5.Controls.Add(Me.Label16)
        Me.GroupBox5.Controls.Add(Me.TextBox2)
        Me.GroupBox5.Controls.Add(Me.Label37)
        Me.GroupBox5.Controls.Add(Me.Label17)
        Me.GroupBox5.Controls.Add(Me.ComboBox14)
        Me.GroupBox5.Controls.Add(Me.Label18)
        Me.GroupBox5.Controls.Add(Me.ComboBox15)
        Me.GroupBox5.Controls.Add(Me.Label19)
        Me.GroupBox5.Controls.Add(Me.ComboBox16)
        Me.GroupBox5.Controls.Add(Me.Label20)
        Me.GroupBox5.Controls.Add(Me.ComboBox17)
        Me.GroupBox5.Controls.Add(Me.Label21)
        Me.GroupBox5.Controls.Add(Me.ComboBox18)
        Me.GroupBox5.Controls.Add(Me.Label22)
        Me.GroupBox5.Controls.Add(Me.ComboBox19)
        Me.GroupBox5.Controls.Add(Me.Label23)
        Me.GroupBox5.Controls.Add(Me.ComboBox20)
        Me.GroupBox5.Controls.Add(Me.Label24)
        Me.GroupBox5.Controls.Add(Me.ComboBox21)
        Me.GroupBox5.Location = New System.Drawing.Point(10, 320)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(318, 312)
        Me.GroupBox5.TabIndex = 17
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "A"
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(10, 20)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(150, 20)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "Band"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ComboBox13
        '
        Me.ComboBox13.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox13.FormattingEnabled = True
        Me.ComboBox13.Items.AddRange(New Object() {"VHF", "UHF"})
        Me.ComboBox13.Location = New System.Drawing.Point(166, 20)
        Me.ComboBox13.Name = "ComboBox13"
        Me.ComboBox13.Size = New System.Drawing.Size(140, 20)
        Me.ComboBox13.TabIndex = 1
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(10, 46)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(150, 20)
        Me.Label15.TabIndex = 2
        Me.Label15.Text = "Range"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(166, 46)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.ReadOnly = True
        Me.TextBox3.Size = New System.Drawing.Size(110, 21)
        Me.TextBox3.TabIndex = 3
        Me.TextBox3.Text = "136 - 173.99750"
        '
        'Label36
        '
        Me.Label36.Location = New System.Drawing.Point(280, 46)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(32, 20)
        Me.Label36.TabIndex = 4
        Me.Label36.Text = "MHz"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(10, 72)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(150, 20)
        Me.Label16.TabIndex = 5
        Me.Label16.Text = "Frequency"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(166, 72)
        Me.TextBox2.MaxLength = 9
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(90, 21)
        Me.TextBox2.TabIndex = 6
        Me.TextBox2.Text = "150.12500"
        '
        'Label37
        '
        Me.Label37.Location = New System.Drawing.Point(260, 72)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(40, 20)
        Me.Label37.TabIndex = 7
        Me.Label37.Text = "MHz"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(10, 98)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(150, 20)
        Me.Label17.TabIndex = 8
        Me.Label17.Text = "Power"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ComboBox14
        '
        Me.ComboBox14.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox14.FormattingEnabled = True
        Me.ComboBox14.Items.AddRange(New Object() {"Low", "Mid"})
        Me.ComboBox14.Location = New System.Drawing.Point(166, 98)
        Me.ComboBox14.Name = "ComboBox14"
        Me.ComboBox14.Size = New System.Drawing.Size(140, 20)
        Me.ComboBox14.TabIndex = 9
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(10, 124)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(150, 20)
        Me.Label18.TabIndex = 10
        Me.Label18.Text = "Decode"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ComboBox15
        '
        Me.ComboBox15.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox15.FormattingEnabled = True
        Me.ComboBox15.Location = New System.Drawing.Point(166, 124)
        Me.ComboBox15.Name = "ComboBox15"
        Me.ComboBox15.Size = New System.Drawing.Size(140, 20)
        Me.ComboBox15.TabIndex = 11
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(10, 150)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(150, 20)
        Me.Label19.TabIndex = 12
        Me.Label19.Text = "Encode"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ComboBox16
        '
        Me.ComboBox16.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox16.FormattingEnabled = True
        Me.ComboBox16.Location = New System.Drawing.Point(166, 150)
        Me.ComboBox16.Name = "ComboBox16"
        Me.ComboBox16.Size = New System.Drawing.Size(140, 20)
        Me.ComboBox16.TabIndex = 13
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(10, 176)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(150, 20)
        Me.Label20.TabIndex = 14
        Me.Label20.Text = "W/N"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ComboBox17
        '
        Me.ComboBox17.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox17.FormattingEnabled = True
        Me.ComboBox17.Items.AddRange(New Object() {"Simplex", "Duplex"})
        Me.ComboBox17.Location = New System.Drawing.Point(166, 176)
        Me.ComboBox17.Name = "ComboBox17"
        Me.ComboBox17.Size = New System.Drawing.Size(140, 20)
        Me.ComboBox17.TabIndex = 15
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(10, 202)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(150, 20)
        Me.Label21.TabIndex = 16
        Me.Label21.Text = "Setting"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ComboBox18
        '
        Me.ComboBox18.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox18.FormattingEnabled = True
        Me.ComboBox18.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15"})
        Me.ComboBox18.Location = New System.Drawing.Point(166, 202)
        Me.ComboBox18.Name = "ComboBox18"
        Me.ComboBox18.Size = New System.Drawing.Size(140, 20)
        Me.ComboBox18.TabIndex = 17
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(10, 228)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(150, 20)
        Me.Label22.TabIndex = 18
        Me.Label22.Text = "Setting"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ComboBox19
        '
        Me.ComboBox19.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox19.FormattingEnabled = True
        Me.ComboBox19.Items.AddRange(New Object() {"0", "1", "2", "3"})
        Me.ComboBox19.Location = New System.Drawing.Point(166, 228)
        Me.ComboBox19.Name = "ComboBox19"
        Me.ComboBox19.Size = New System.Drawing.Size(140, 20)
        Me.ComboBox19.TabIndex = 19
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(10, 254)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(150, 20)
        Me.Label23.TabIndex = 20
        Me.Label23.Text = "Offset"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ComboBox20
        '
        Me.ComboBox20.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox20.FormattingEnabled = True
        Me.ComboBox20.Location = New System.Drawing.Point(166, 254)
        Me.ComboBox20.Name = "ComboBox20"
        Me.ComboBox20.Size = New System.Drawing.Size(140, 20)
        Me.ComboBox20.TabIndex = 21
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(10, 280)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(150, 20)
        Me.Label24.TabIndex = 22
        Me.Label24.Text = "Setting"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ComboBox21
        '
        Me.ComboBox21.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox21.FormattingEnabled = True
        Me.ComboBox21.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15"})
        Me.ComboBox21.Location = New System.Drawing.Point(166, 280)
        Me.ComboBox21.Name = "ComboBox21"
        Me.ComboBox21.Size = New System.Drawing.Size(140, 20)
        Me.ComboBox21.TabIndex = 23
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.CheckBox1)
        Me.GroupBox3.Controls.Add(Me.CheckBox2)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Controls.Add(Me.ComboBox6)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.ComboBox7)
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Controls.Add(Me.ComboBox8)
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Controls.Add(Me.ComboBox9)
        Me.GroupBox3.Controls.Add(Me.Label11)
        Me.GroupBox3.Controls.Add(Me.ComboBox10)
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Controls.Add(Me.ComboBox11)
        Me.GroupBox3.Controls.Add(Me.Label13)
        Me.GroupBox3.Controls.Add(Me.ComboBox12)
        Me.GroupBox3.Location = New System.Drawing.Point(336, 8)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(318, 254)
        Me.GroupBox3.TabIndex = 18
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Group 3"
        '
        'CheckBox1
        '
        Me.CheckBox1.Location = New System.Drawing.Point(14, 20)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(290, 18)
        Me.CheckBox1.TabIndex = 0
        Me.CheckBox1.Text = "Option 1"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'CheckBox2
        '
        Me.CheckBox2.Location = New System.Drawing.Point(14, 42)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(290, 18)
        Me.CheckBox2.TabIndex = 1
        Me.CheckBox2.Text = "Option 2"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(10, 66)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(150, 20)
        Me.Label7.TabIndex = 2
        Me.Label7.Text = "Setting 7"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ComboBox6
        '
        Me.ComboBox6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox6.FormattingEnabled = True
        Me.ComboBox6.Items.AddRange(New Object() {"BER 10%", "BER 5%", "OFF"})
        Me.ComboBox6.Location = New System.Drawing.Point(166, 66)
        Me.ComboBox6.Name = "ComboBox6"
        Me.ComboBox6.Size = New System.Drawing.Size(140, 20)
        Me.ComboBox6.TabIndex = 3
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(10, 92)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(150, 20)
        Me.Label8.TabIndex = 4
        Me.Label8.Text = "Setting 8"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ComboBox7
        '
        Me.ComboBox7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox7.FormattingEnabled = True
        Me.ComboBox7.Items.AddRange(New Object() {"BER 10%", "BER 5%", "OFF"})
        Me.ComboBox7.Location = New System.Drawing.Point(166, 92)
        Me.ComboBox7.Name = "ComboBox7"
        Me.ComboBox7.Size = New System.Drawing.Size(140, 20)
        Me.ComboBox7.TabIndex = 5
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(10, 118)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(150, 20)
        Me.Label9.TabIndex = 6
        Me.Label9.Text = "Setting 9"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ComboBox8
        '
        Me.ComboBox8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox8.FormattingEnabled = True
        Me.ComboBox8.Items.AddRange(New Object() {"-113dBm", "-75dBm", "-65dBm", "-105dBm"})
        Me.ComboBox8.Location = New System.Drawing.Point(166, 118)
        Me.ComboBox8.Name = "ComboBox8"
        Me.ComboBox8.Size = New System.Drawing.Size(140, 20)
        Me.ComboBox8.TabIndex = 7
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(10, 144)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(150, 20)
        Me.Label10.TabIndex = 8
        Me.Label10.Text = "Setting 10"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ComboBox9
        '
        Me.ComboBox9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox9.FormattingEnabled = True
        Me.ComboBox9.Items.AddRange(New Object() {"OFF", "ON"})
        Me.ComboBox9.Location = New System.Drawing.Point(166, 144)
        Me.ComboBox9.Name = "ComboBox9"
        Me.ComboBox9.Size = New System.Drawing.Size(140, 20)
        Me.ComboBox9.TabIndex = 9
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(10, 170)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(150, 20)
        Me.Label11.TabIndex = 10
        Me.Label11.Text = "Setting 11"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ComboBox10
        '
        Me.ComboBox10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox10.FormattingEnabled = True
        Me.ComboBox10.Items.AddRange(New Object() {"60ms", "30ms", "20ms"})
        Me.ComboBox10.Location = New System.Drawing.Point(166, 170)
        Me.ComboBox10.Name = "ComboBox10"
        Me.ComboBox10.Size = New System.Drawing.Size(140, 20)
        Me.ComboBox10.TabIndex = 11
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(10, 196)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(150, 20)
        Me.Label12.TabIndex = 12
        Me.Label12.Text = "Setting 12"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ComboBox11
        '
        Me.ComboBox11.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox11.FormattingEnabled = True
        Me.ComboBox11.Items.AddRange(New Object() {"OFF", "0.5s - 15s", "0.5s - 7.5s", "0.5s - 60s"})
        Me.ComboBox11.Location = New System.Drawing.Point(166, 196)
        Me.ComboBox11.Name = "ComboBox11"
        Me.ComboBox11.Size = New System.Drawing.Size(140, 20)
        Me.ComboBox11.TabIndex = 13
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(10, 222)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(150, 20)
        Me.Label13.TabIndex = 14
        Me.Label13.Text = "Setting 13"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ComboBox12
        '
        Me.ComboBox12.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox12.FormattingEnabled = True
        Me.ComboBox12.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7"})
        Me.ComboBox12.Location = New System.Drawing.Point(166, 222)
        Me.ComboBox12.Name = "ComboBox12"
        Me.ComboBox12.Size = New System.Drawing.Size(140, 20)
        Me.ComboBox12.TabIndex = 15
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.CheckBox3)
        Me.GroupBox4.Controls.Add(Me.CheckBox4)
        Me.GroupBox4.Controls.Add(Me.CheckBox5)
        Me.GroupBox4.Controls.Add(Me.CheckBox6)
        Me.GroupBox4.Location = New System.Drawing.Point(336, 270)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(318, 112)
        Me.GroupBox4.TabIndex = 19
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Options"
        '
        'CheckBox3
        '
        Me.CheckBox3.Location = New System.Drawing.Point(14, 20)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(290, 18)
        Me.CheckBox3.TabIndex = 0
        Me.CheckBox3.Text = "Option 3"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'CheckBox4
        '
        Me.CheckBox4.Location = New System.Drawing.Point(14, 42)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(290, 18)
        Me.CheckBox4.TabIndex = 1
        Me.CheckBox4.Text = "Option 4"
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'CheckBox5
        '
        Me.CheckBox5.Location = New System.Drawing.Point(14, 64)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(290, 18)
        Me.CheckBox5.TabIndex = 2
        Me.CheckBox5.Text = "Option 5"
        Me.CheckBox5.UseVisualStyleBackColor = True
        '
        'CheckBox6
        '
        Me.CheckBox6.Location = New System.Drawing.Point(14, 86)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(290, 18)
        Me.CheckBox6.TabIndex = 3
        Me.CheckBox6.Text = "Option 6"
        Me.CheckBox6.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Label33)
        Me.GroupBox7.Controls.Add(Me.ComboBox29)
        Me.GroupBox7.Controls.Add(Me.Label35)
        Me.GroupBox7.Controls.Add(Me.ComboBox30)
        Me.GroupBox7.Controls.Add(Me.Label34)
        Me.GroupBox7.Controls.Add(Me.ComboBox31)
        Me.GroupBox7.Controls.Add(Me.CheckBox7)
        Me.GroupBox7.Controls.Add(Me.CheckBox8)
        Me.GroupBox7.Controls.Add(Me.CheckBox9)
        Me.GroupBox7.Controls.Add(Me.Label32)
        Me.GroupBox7.Location = New System.Drawing.Point(336, 390)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(318, 198)
        Me.GroupBox7.TabIndex = 20
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Prompt"
        '
        'Label33
        '
        Me.Label33.Location = New System.Drawing.Point(10, 20)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(150, 20)
        Me.Label33.TabIndex = 0
        Me.Label33.Text = "Prompt"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ComboBox29
        '
        Me.ComboBox29.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox29.FormattingEnabled = True
        Me.ComboBox29.Items.AddRange(New Object() {"Voice", "Tone", "OFF"})
        Me.ComboBox29.Location = New System.Drawing.Point(166, 20)
        Me.ComboBox29.Name = "ComboBox29"
        Me.ComboBox29.Size = New System.Drawing.Size(140, 20)
        Me.ComboBox29.TabIndex = 1
        '
        'Label35
        '
        Me.Label35.Location = New System.Drawing.Point(10, 46)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(150, 20)
        Me.Label35.TabIndex = 2
        Me.Label35.Text = "Setting"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ComboBox30
        '
        Me.ComboBox30.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox30.FormattingEnabled = True
        Me.ComboBox30.Items.AddRange(New Object() {"OFF", "ON"})
        Me.ComboBox30.Location = New System.Drawing.Point(166, 46)
        Me.ComboBox30.Name = "ComboBox30"
        Me.ComboBox30.Size = New System.Drawing.Size(140, 20)
        Me.ComboBox30.TabIndex = 3
        '
        'Label34
        '
        Me.Label34.Location = New System.Drawing.Point(10, 72)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(150, 20)
        Me.Label34.TabIndex = 4
        Me.Label34.Text = "Accuracy"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ComboBox31
        '
        Me.ComboBox31.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox31.FormattingEnabled = True
        Me.ComboBox31.Items.AddRange(New Object() {"OFF", "1", "2"})
        Me.ComboBox31.Location = New System.Drawing.Point(166, 72)
        Me.ComboBox31.Name = "ComboBox31"
        Me.ComboBox31.Size = New System.Drawing.Size(140, 20)
        Me.ComboBox31.TabIndex = 5
        '
        'CheckBox7
        '
        Me.CheckBox7.Location = New System.Drawing.Point(14, 100)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Size = New System.Drawing.Size(290, 18)
        Me.CheckBox7.TabIndex = 6
        Me.CheckBox7.Text = "Option 7"
        Me.CheckBox7.UseVisualStyleBackColor = True
        '
        'CheckBox8
        '
        Me.CheckBox8.Location = New System.Drawing.Point(14, 122)
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.Size = New System.Drawing.Size(290, 18)
        Me.CheckBox8.TabIndex = 7
        Me.CheckBox8.Text = "Option 8"
        Me.CheckBox8.UseVisualStyleBackColor = True
        '
        'CheckBox9
        '
        Me.CheckBox9.Location = New System.Drawing.Point(14, 144)
        Me.CheckBox9.Name = "CheckBox9"
        Me.CheckBox9.Size = New System.Drawing.Size(290, 18)
        Me.CheckBox9.TabIndex = 8
        Me.CheckBox9.Text = "Option 9"
        Me.CheckBox9.UseVisualStyleBackColor = True
        '
        'Label32
        '
        Me.Label32.Location = New System.Drawing.Point(14, 168)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(290, 20)
        Me.Label32.TabIndex = 9
        Me.Label32.Text = "EX.AP/CH010"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Label25)
        Me.GroupBox6.Controls.Add(Me.ComboBox22)
        Me.GroupBox6.Controls.Add(Me.Label26)
        Me.GroupBox6.Controls.Add(Me.ComboBox23)
        Me.GroupBox6.Controls.Add(Me.Label27)
        Me.GroupBox6.Controls.Add(Me.ComboBox24)
        Me.GroupBox6.Controls.Add(Me.Label31)
        Me.GroupBox6.Controls.Add(Me.ComboBox28)
        Me.GroupBox6.Controls.Add(Me.GroupBox8)
        Me.GroupBox6.Location = New System.Drawing.Point(662, 8)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(318, 236)
        Me.GroupBox6.TabIndex = 21
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Group 6"
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(10, 20)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(150, 20)
        Me.Label25.TabIndex = 0
        Me.Label25.Text = "Setting"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ComboBox22
        '
        Me.ComboBox22.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox22.FormattingEnabled = True
        Me.ComboBox22.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7"})
        Me.ComboBox22.Location = New System.Drawing.Point(166, 20)
        Me.ComboBox22.Name = "ComboBox22"
        Me.ComboBox22.Size = New System.Drawing.Size(140, 20)
        Me.ComboBox22.TabIndex = 1
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(10, 46)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(150, 20)
        Me.Label26.TabIndex = 2
        Me.Label26.Text = "Setting"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ComboBox23
        '
        Me.ComboBox23.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox23.FormattingEnabled = True
        Me.ComboBox23.Items.AddRange(New Object() {"OFF", "2-4s", "2-8s", "2-12s"})
        Me.ComboBox23.Location = New System.Drawing.Point(166, 46)
        Me.ComboBox23.Name = "ComboBox23"
        Me.ComboBox23.Size = New System.Drawing.Size(140, 20)
        Me.ComboBox23.TabIndex = 3
        '
        'Label27
        '
        Me.Label27.Location = New System.Drawing.Point(10, 72)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(150, 20)
        Me.Label27.TabIndex = 4
        Me.Label27.Text = "Setting"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ComboBox24
        '
        Me.ComboBox24.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox24.FormattingEnabled = True
        Me.ComboBox24.Items.AddRange(New Object() {"OFF", "2-4s", "2-8s", "2-12s"})
        Me.ComboBox24.Location = New System.Drawing.Point(166, 72)
        Me.ComboBox24.Name = "ComboBox24"
        Me.ComboBox24.Size = New System.Drawing.Size(140, 20)
        Me.ComboBox24.TabIndex = 5
        '
        'Label31
        '
        Me.Label31.Location = New System.Drawing.Point(10, 98)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(150, 20)
        Me.Label31.TabIndex = 6
        Me.Label31.Text = "Setting"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ComboBox28
        '
        Me.ComboBox28.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox28.FormattingEnabled = True
        Me.ComboBox28.Items.AddRange(New Object() {"OFF", "2-4s", "2-8s", "2-12s"})
        Me.ComboBox28.Location = New System.Drawing.Point(166, 98)
        Me.ComboBox28.Name = "ComboBox28"
        Me.ComboBox28.Size = New System.Drawing.Size(140, 20)
        Me.ComboBox28.TabIndex = 7
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.Label28)
        Me.GroupBox8.Controls.Add(Me.ComboBox25)
        Me.GroupBox8.Controls.Add(Me.Label29)
        Me.GroupBox8.Controls.Add(Me.ComboBox26)
        Me.GroupBox8.Controls.Add(Me.Label30)
        Me.GroupBox8.Controls.Add(Me.ComboBox27)
        Me.GroupBox8.Location = New System.Drawing.Point(8, 126)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(302, 100)
        Me.GroupBox8.TabIndex = 8
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Group 8"
        '
        'Label28
        '
        Me.Label28.Location = New System.Drawing.Point(8, 20)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(140, 20)
        Me.Label28.TabIndex = 0
        Me.Label28.Text = "Setting"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ComboBox25
        '
        Me.ComboBox25.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox25.FormattingEnabled = True
        Me.ComboBox25.Items.AddRange(New Object() {"Disable", "Enable"})
        Me.ComboBox25.Location = New System.Drawing.Point(152, 20)
        Me.ComboBox25.Name = "ComboBox25"
        Me.ComboBox25.Size = New System.Drawing.Size(140, 20)
        Me.ComboBox25.TabIndex = 1
        '
        'Label29
        '
        Me.Label29.Location = New System.Drawing.Point(8, 46)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(140, 20)
        Me.Label29.TabIndex = 2
        Me.Label29.Text = "Setting"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ComboBox26
        '
        Me.ComboBox26.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox26.FormattingEnabled = True
        Me.ComboBox26.Items.AddRange(New Object() {"Disable", "1", "2", "3", "4", "5", "6", "7"})
        Me.ComboBox26.Location = New System.Drawing.Point(152, 46)
        Me.ComboBox26.Name = "ComboBox26"
        Me.ComboBox26.Size = New System.Drawing.Size(140, 20)
        Me.ComboBox26.TabIndex = 3
        '
        'Label30
        '
        Me.Label30.Location = New System.Drawing.Point(8, 72)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(140, 20)
        Me.Label30.TabIndex = 4
        Me.Label30.Text = "Setting"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ComboBox27
        '
        Me.ComboBox27.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox27.FormattingEnabled = True
        Me.ComboBox27.Items.AddRange(New Object() {"Disable", "Enable"})
        Me.ComboBox27.Location = New System.Drawing.Point(152, 72)
        Me.ComboBox27.Name = "ComboBox27"
        Me.ComboBox27.Size = New System.Drawing.Size(140, 20)
        Me.ComboBox27.TabIndex = 5
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.Label51)
        Me.GroupBox9.Controls.Add(Me.ComboBox40)
        Me.GroupBox9.Controls.Add(Me.Label50)
        Me.GroupBox9.Controls.Add(Me.TextBox4)
        Me.GroupBox9.Controls.Add(Me.Label38)
        Me.GroupBox9.Controls.Add(Me.Label49)
        Me.GroupBox9.Controls.Add(Me.TextBox5)
        Me.GroupBox9.Controls.Add(Me.Label40)
        Me.GroupBox9.Controls.Add(Me.Label48)
        Me.GroupBox9.Controls.Add(Me.ComboBox39)
        Me.GroupBox9.Controls.Add(Me.Label47)
        Me.GroupBox9.Controls.Add(Me.ComboBox38)
        Me.GroupBox9.Controls.Add(Me.Label46)
        Me.GroupBox9.Controls.Add(Me.ComboBox37)
        Me.GroupBox9.Controls.Add(Me.Label45)
        Me.GroupBox9.Controls.Add(Me.ComboBox36)
        Me.GroupBox9.Controls.Add(Me.Label44)
        Me.GroupBox9.Controls.Add(Me.ComboBox35)
        Me.GroupBox9.Controls.Add(Me.Label43)
        Me.GroupBox9.Controls.Add(Me.ComboBox34)
        Me.GroupBox9.Controls.Add(Me.Label42)
        Me.GroupBox9.Controls.Add(Me.ComboBox33)
        Me.GroupBox9.Controls.Add(Me.Label41)
        Me.GroupBox9.Controls.Add(Me.ComboBox32)
        Me.GroupBox9.Location = New System.Drawing.Point(662, 252)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(318, 312)
        Me.GroupBox9.TabIndex = 22
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "B"
        '
        'Label51
        '
        Me.Label51.Location = New System.Drawing.Point(10, 20)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(150, 20)
        Me.Label51.TabIndex = 0
        Me.Label51.Text = "Band"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ComboBox40
        '
        Me.ComboBox40.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox40.FormattingEnabled = True
        Me.ComboBox40.Items.AddRange(New Object() {"VHF", "UHF"})
        Me.ComboBox40.Location = New System.Drawing.Point(166, 20)
        Me.ComboBox40.Name = "ComboBox40"
        Me.ComboBox40.Size = New System.Drawing.Size(140, 20)
        Me.ComboBox40.TabIndex = 1
        '
        'Label50
        '
        Me.Label50.Location = New System.Drawing.Point(10, 46)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(150, 20)
        Me.Label50.TabIndex = 2
        Me.Label50.Text = "Range"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(166, 46)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.ReadOnly = True
        Me.TextBox4.Size = New System.Drawing.Size(110, 21)
        Me.TextBox4.TabIndex = 3
        Me.TextBox4.Text = "136 - 173.99750"
        '
        'Label38
        '
        Me.Label38.Location = New System.Drawing.Point(280, 46)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(32, 20)
        Me.Label38.TabIndex = 4
        Me.Label38.Text = "MHz"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label49
        '
        Me.Label49.Location = New System.Drawing.Point(10, 72)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(150, 20)
        Me.Label49.TabIndex = 5
        Me.Label49.Text = "Frequency"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBox5
        '
        Me.TextBox5.Location = New System.Drawing.Point(166, 72)
        Me.TextBox5.MaxLength = 9
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(90, 21)
        Me.TextBox5.TabIndex = 6
        Me.TextBox5.Text = "137.00000"
        '
        'Label40
        '
        Me.Label40.Location = New System.Drawing.Point(260, 72)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(40, 20)
        Me.Label40.TabIndex = 7
        Me.Label40.Text = "MHz"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label48
        '
        Me.Label48.Location = New System.Drawing.Point(10, 98)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(150, 20)
        Me.Label48.TabIndex = 8
        Me.Label48.Text = "Setting"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ComboBox39
        '
        Me.ComboBox39.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox39.FormattingEnabled = True
        Me.ComboBox39.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6"})
        Me.ComboBox39.Location = New System.Drawing.Point(166, 98)
        Me.ComboBox39.Name = "ComboBox39"
        Me.ComboBox39.Size = New System.Drawing.Size(140, 20)
        Me.ComboBox39.TabIndex = 9
        '
        'Label47
        '
        Me.Label47.Location = New System.Drawing.Point(10, 124)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(150, 20)
        Me.Label47.TabIndex = 10
        Me.Label47.Text = "Setting"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ComboBox38
        '
        Me.ComboBox38.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox38.FormattingEnabled = True
        Me.ComboBox38.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6"})
        Me.ComboBox38.Location = New System.Drawing.Point(166, 124)
        Me.ComboBox38.Name = "ComboBox38"
        Me.ComboBox38.Size = New System.Drawing.Size(140, 20)
        Me.ComboBox38.TabIndex = 11
        '
        'Label46
        '
        Me.Label46.Location = New System.Drawing.Point(10, 150)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(150, 20)
        Me.Label46.TabIndex = 12
        Me.Label46.Text = "Setting"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ComboBox37
        '
        Me.ComboBox37.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox37.FormattingEnabled = True
        Me.ComboBox37.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5"})
        Me.ComboBox37.Location = New System.Drawing.Point(166, 150)
        Me.ComboBox37.Name = "ComboBox37"
        Me.ComboBox37.Size = New System.Drawing.Size(140, 20)
        Me.ComboBox37.TabIndex = 13
        '
        'Label45
        '
        Me.Label45.Location = New System.Drawing.Point(10, 176)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(150, 20)
        Me.Label45.TabIndex = 14
        Me.Label45.Text = "Setting"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ComboBox36
        '
        Me.ComboBox36.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox36.FormattingEnabled = True
        Me.ComboBox36.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5"})
        Me.ComboBox36.Location = New System.Drawing.Point(166, 176)
        Me.ComboBox36.Name = "ComboBox36"
        Me.ComboBox36.Size = New System.Drawing.Size(140, 20)
        Me.ComboBox36.TabIndex = 15
        '
        'Label44
        '
        Me.Label44.Location = New System.Drawing.Point(10, 202)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(150, 20)
        Me.Label44.TabIndex = 16
        Me.Label44.Text = "Setting"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ComboBox35
        '
        Me.ComboBox35.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox35.FormattingEnabled = True
        Me.ComboBox35.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6"})
        Me.ComboBox35.Location = New System.Drawing.Point(166, 202)
        Me.ComboBox35.Name = "ComboBox35"
        Me.ComboBox35.Size = New System.Drawing.Size(140, 20)
        Me.ComboBox35.TabIndex = 17
        '
        'Label43
        '
        Me.Label43.Location = New System.Drawing.Point(10, 228)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(150, 20)
        Me.Label43.TabIndex = 18
        Me.Label43.Text = "Setting"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ComboBox34
        '
        Me.ComboBox34.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox34.FormattingEnabled = True
        Me.ComboBox34.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6"})
        Me.ComboBox34.Location = New System.Drawing.Point(166, 228)
        Me.ComboBox34.Name = "ComboBox34"
        Me.ComboBox34.Size = New System.Drawing.Size(140, 20)
        Me.ComboBox34.TabIndex = 19
        '
        'Label42
        '
        Me.Label42.Location = New System.Drawing.Point(10, 254)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(150, 20)
        Me.Label42.TabIndex = 20
        Me.Label42.Text = "Setting"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ComboBox33
        '
        Me.ComboBox33.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox33.FormattingEnabled = True
        Me.ComboBox33.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5"})
        Me.ComboBox33.Location = New System.Drawing.Point(166, 254)
        Me.ComboBox33.Name = "ComboBox33"
        Me.ComboBox33.Size = New System.Drawing.Size(140, 20)
        Me.ComboBox33.TabIndex = 21
        '
        'Label41
        '
        Me.Label41.Location = New System.Drawing.Point(10, 280)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(150, 20)
        Me.Label41.TabIndex = 22
        Me.Label41.Text = "Setting"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ComboBox32
        '
        Me.ComboBox32.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox32.FormattingEnabled = True
        Me.ComboBox32.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5"})
        Me.ComboBox32.Location = New System.Drawing.Point(166, 280)
        Me.ComboBox32.Name = "ComboBox32"
        Me.ComboBox32.Size = New System.Drawing.Size(140, 20)
        Me.ComboBox32.TabIndex = 23
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(770, 578)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(100, 28)
        Me.Button1.TabIndex = 23
        Me.Button1.Text = "Default"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(880, 578)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(100, 28)
        Me.Button2.TabIndex = 24
        Me.Button2.Text = "Save"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'AFoptional
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(1000, 700)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.ComboBox2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.ComboBox3)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.ComboBox4)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.ComboBox5)
        Me.Controls.Add(Me.CheckBox10)
        Me.Controls.Add(Me.CheckBox11)
        Me.Controls.Add(Me.CheckBox12)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Label39)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox7)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.GroupBox9)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Button2)
        Me.Name = "AFoptional"
        Me.Text = "Optional"
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ComboBox14 As ComboBox
    Friend WithEvents TextBox3 As TextBox
    Friend WithEvents ComboBox13 As ComboBox
    Friend WithEvents GroupBox6 As GroupBox
    Friend WithEvents ComboBox28 As ComboBox
    Friend WithEvents ComboBox27 As ComboBox
    Friend WithEvents ComboBox26 As ComboBox
    Friend WithEvents ComboBox25 As ComboBox
    Friend WithEvents ComboBox24 As ComboBox
    Friend WithEvents ComboBox23 As ComboBox
    Friend WithEvents ComboBox22 As ComboBox
    Friend WithEvents Label31 As Label
    Friend WithEvents Label30 As Label
    Friend WithEvents Label29 As Label
    Friend WithEvents Label28 As Label
    Friend WithEvents Label27 As Label
    Friend WithEvents Label26 As Label
    Friend WithEvents Label25 As Label
    Friend WithEvents GroupBox7 As GroupBox
    Friend WithEvents ComboBox29 As ComboBox
    Friend WithEvents Label33 As Label
    Friend WithEvents Label32 As Label
    Friend WithEvents CheckBox8 As CheckBox
    Friend WithEvents CheckBox7 As CheckBox
    Friend WithEvents CheckBox9 As CheckBox
    Friend WithEvents ComboBox31 As ComboBox
    Friend WithEvents ComboBox30 As ComboBox
    Friend WithEvents Label34 As Label
    Friend WithEvents Label35 As Label
    Friend WithEvents Button1 As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents Label13 As Label
    Friend WithEvents Label37 As Label
    Friend WithEvents Label36 As Label
    Friend WithEvents GroupBox8 As GroupBox
    Friend WithEvents GroupBox9 As GroupBox
    Friend WithEvents Label40 As Label
    Friend WithEvents ComboBox32 As ComboBox
    Friend WithEvents ComboBox33 As ComboBox
    Friend WithEvents ComboBox34 As ComboBox
    Friend WithEvents ComboBox35 As ComboBox
    Friend WithEvents ComboBox36 As ComboBox
    Friend WithEvents ComboBox37 As ComboBox
    Friend WithEvents ComboBox38 As ComboBox
    Friend WithEvents ComboBox39 As ComboBox
    Friend WithEvents TextBox4 As TextBox
    Friend WithEvents ComboBox40 As ComboBox
    Friend WithEvents Label41 As Label
    Friend WithEvents Label42 As Label
    Friend WithEvents Label43 As Label
    Friend WithEvents Label44 As Label
    Friend WithEvents Label45 As Label
    Friend WithEvents Label46 As Label
    Friend WithEvents TextBox5 As TextBox
    Friend WithEvents Label47 As Label
    Friend WithEvents Label48 As Label
    Friend WithEvents Label49 As Label
    Friend WithEvents Label50 As Label
    Friend WithEvents Label51 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label39 As Label
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents RadioButton1 As RadioButton
    Friend WithEvents RadioButton2 As RadioButton
    Friend WithEvents GroupBox5 As GroupBox
    Friend WithEvents Label14 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents Label17 As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents ComboBox15 As ComboBox
    Friend WithEvents Label19 As Label
    Friend WithEvents ComboBox16 As ComboBox
    Friend WithEvents Label20 As Label
    Friend WithEvents ComboBox17 As ComboBox
    Friend WithEvents Label21 As Label
    Friend WithEvents ComboBox18 As ComboBox
    Friend WithEvents Label22 As Label
    Friend WithEvents ComboBox19 As ComboBox
    Friend WithEvents Label23 As Label
    Friend WithEvents ComboBox20 As ComboBox
    Friend WithEvents Label24 As Label
    Friend WithEvents ComboBox21 As ComboBox
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents CheckBox1 As CheckBox
    Friend WithEvents CheckBox2 As CheckBox
    Friend WithEvents Label7 As Label
    Friend WithEvents ComboBox6 As ComboBox
    Friend WithEvents Label8 As Label
    Friend WithEvents ComboBox7 As ComboBox
    Friend WithEvents Label9 As Label
    Friend WithEvents ComboBox8 As ComboBox
    Friend WithEvents Label10 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents ComboBox11 As ComboBox
    Friend WithEvents ComboBox12 As ComboBox
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents CheckBox3 As CheckBox
    Friend WithEvents CheckBox5 As CheckBox
    Friend WithEvents Label38 As Label
End Class
