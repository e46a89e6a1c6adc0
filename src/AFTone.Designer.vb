<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AFTone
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
        Me.ToneFF1 = New System.Windows.Forms.Label()
        Me.CTC1 = New System.Windows.Forms.ListBox()
        Me.CTC2 = New System.Windows.Forms.ListBox()
        Me.CTC3 = New System.Windows.Forms.ListBox()
        Me.CTC4 = New System.Windows.Forms.ListBox()
        Me.CodeSync = New System.Windows.Forms.Label()
        Me.ToneFF2 = New System.Windows.Forms.Label()
        Me.DCSN1 = New System.Windows.Forms.ListBox()
        Me.DCSN2 = New System.Windows.Forms.ListBox()
        Me.DCSN3 = New System.Windows.Forms.ListBox()
        Me.DCSN4 = New System.Windows.Forms.ListBox()
        Me.DCSN5 = New System.Windows.Forms.ListBox()
        Me.DCSN6 = New System.Windows.Forms.ListBox()
        Me.ToneFF3 = New System.Windows.Forms.Label()
        Me.DCSI1 = New System.Windows.Forms.ListBox()
        Me.DCSI2 = New System.Windows.Forms.ListBox()
        Me.DCSI3 = New System.Windows.Forms.ListBox()
        Me.DCSI4 = New System.Windows.Forms.ListBox()
        Me.DCSI5 = New System.Windows.Forms.ListBox()
        Me.DCSI6 = New System.Windows.Forms.ListBox()
        Me.SuspendLayout()
        '
        'ToneFF1
        '
        Me.ToneFF1.Location = New System.Drawing.Point(12, 12)
        Me.ToneFF1.Name = "ToneFF1"
        Me.ToneFF1.Size = New System.Drawing.Size(300, 18)
        Me.ToneFF1.TabIndex = 0
        Me.ToneFF1.Text = "CTCSS"
        Me.ToneFF1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CTC1
        '
        Me.CTC1.FormattingEnabled = True
        Me.CTC1.ItemHeight = 12
        Me.CTC1.Items.AddRange(New Object() {"01 67.0", "02 69.3", "03 71.9", "04 74.4", "05 77.0", "06 79.7", "07 82.5", "08 85.4", "09 88.5", "10 91.5", "11 94.8", "12 97.4", "13 100.0", "14 103.5", "15 107.2", "16 110.9"})
        Me.CTC1.Location = New System.Drawing.Point(12, 34)
        Me.CTC1.Name = "CTC1"
        Me.CTC1.Size = New System.Drawing.Size(72, 196)
        Me.CTC1.TabIndex = 1
        '
        'CTC2
        '
        Me.CTC2.FormattingEnabled = True
        Me.CTC2.ItemHeight = 12
        Me.CTC2.Items.AddRange(New Object() {"01 114.8", "02 118.8", "03 123.0", "04 127.3", "05 131.8", "06 136.5", "07 141.3", "08 146.2", "09 151.4", "10 156.7", "11 159.8", "12 162.2", "13 165.5", "14 167.9", "15 171.3", "16 173.8"})
        Me.CTC2.Location = New System.Drawing.Point(88, 34)
        Me.CTC2.Name = "CTC2"
        Me.CTC2.Size = New System.Drawing.Size(72, 196)
        Me.CTC2.TabIndex = 2
        '
        'CTC3
        '
        Me.CTC3.FormattingEnabled = True
        Me.CTC3.ItemHeight = 12
        Me.CTC3.Items.AddRange(New Object() {"33 177.3", "34 179.9", "35 183.5", "36 186.2", "37 189.9", "38 192.8", "39 196.6", "40 199.5", "41 203.5", "42 206.5", "43 210.7", "44 218.1", "45 225.7", "46 229.1", "47 233.6", "48 241.8"})
        Me.CTC3.Location = New System.Drawing.Point(164, 34)
        Me.CTC3.Name = "CTC3"
        Me.CTC3.Size = New System.Drawing.Size(72, 196)
        Me.CTC3.TabIndex = 3
        '
        'CTC4
        '
        Me.CTC4.FormattingEnabled = True
        Me.CTC4.ItemHeight = 12
        Me.CTC4.Items.AddRange(New Object() {"49 250.3", "50 254.1"})
        Me.CTC4.Location = New System.Drawing.Point(240, 34)
        Me.CTC4.Name = "CTC4"
        Me.CTC4.Size = New System.Drawing.Size(72, 196)
        Me.CTC4.TabIndex = 4
        '
        'CodeSync
        '
        Me.CodeSync.Location = New System.Drawing.Point(12, 240)
        Me.CodeSync.Name = "CodeSync"
        Me.CodeSync.Size = New System.Drawing.Size(300, 60)
        Me.CodeSync.TabIndex = 5
        Me.CodeSync.Text = "Code"
        Me.CodeSync.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'ToneFF2
        '
        Me.ToneFF2.Location = New System.Drawing.Point(330, 12)
        Me.ToneFF2.Name = "ToneFF2"
        Me.ToneFF2.Size = New System.Drawing.Size(476, 18)
        Me.ToneFF2.TabIndex = 6
        Me.ToneFF2.Text = "DCS N"
        Me.ToneFF2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DCSN1
        '
        Me.DCSN1.FormattingEnabled = True
        Me.DCSN1.ItemHeight = 12
        Me.DCSN1.Items.AddRange(New Object() {"1  D023N", "2  D025N", "3  D026N", "4  D031N", "5  D032N", "6  D036N", "7  D043N", "8  D047N", "9  D051N", "10 D053N", "11 D054N", "12 D065N", "13 D071N", "14 D072N", "15 D073N", "16 D074N", "17 D114N", "18 D115N", "19 D116N", "20 D122N"})
        Me.DCSN1.Location = New System.Drawing.Point(330, 34)
        Me.DCSN1.Name = "DCSN1"
        Me.DCSN1.Size = New System.Drawing.Size(76, 244)
        Me.DCSN1.TabIndex = 7
        '
        'DCSN2
        '
        Me.DCSN2.FormattingEnabled = True
        Me.DCSN2.ItemHeight = 12
        Me.DCSN2.Items.AddRange(New Object() {"21 D125N", "22 D131N", "23 D132N", "24 D134N", "25 D143N", "26 D145N", "27 D152N", "28 D155N", "29 D156N", "30 D162N", "31 D165N", "32 D172N", "33 D174N", "34 D205N", "35 D212N", "36 D223N", "37 D225N", "38 D226N", "39 D243N", "40 D244N"})
        Me.DCSN2.Location = New System.Drawing.Point(410, 34)
        Me.DCSN2.Name = "DCSN2"
        Me.DCSN2.Size = New System.Drawing.Size(76, 244)
        Me.DCSN2.TabIndex = 8
        '
        'DCSN3
        '
        Me.DCSN3.FormattingEnabled = True
        Me.DCSN3.ItemHeight = 12
        Me.DCSN3.Items.AddRange(New Object() {"21 D245N", "22 D246N", "23 D251N", "24 D252N", "25 D255N", "26 D261N", "27 D263N", "28 D265N", "29 D266N", "30 D271N", "31 D274N", "32 D306N", "33 D311N", "34 D315N", "35 D325N", "36 D331N", "37 D332N", "38 D343N", "39 D346N", "40 D351N"})
        Me.DCSN3.Location = New System.Drawing.Point(490, 34)
        Me.DCSN3.Name = "DCSN3"
        Me.DCSN3.Size = New System.Drawing.Size(76, 244)
        Me.DCSN3.TabIndex = 9
        '
        'DCSN4
        '
        Me.DCSN4.FormattingEnabled = True
        Me.DCSN4.ItemHeight = 12
        Me.DCSN4.Items.AddRange(New Object() {"21 D356N", "22 D364N", "23 D365N", "24 D371N", "25 D411N", "26 D412N", "27 D413N", "28 D423N", "29 D431N", "30 D432N", "31 D445N", "32 D446N", "33 D452N", "34 D454N", "35 D455N", "36 D462N", "37 D464N", "38 D465N", "39 D466N", "40 D503N"})
        Me.DCSN4.Location = New System.Drawing.Point(570, 34)
        Me.DCSN4.Name = "DCSN4"
        Me.DCSN4.Size = New System.Drawing.Size(76, 244)
        Me.DCSN4.TabIndex = 10
        '
        'DCSN5
        '
        Me.DCSN5.FormattingEnabled = True
        Me.DCSN5.ItemHeight = 12
        Me.DCSN5.Items.AddRange(New Object() {"81 D506N", "82 D516N", "83 D523N", "84 D526N", "85 D532N", "86 D546N", "87 D565N", "88 D606N", "89 D612N", "90 D624N", "91 D627N", "92 D631N", "93 D632N", "94 D645N", "95 D654N", "96 D662N", "97 D664N", "98 D703N", "99 D712N", "100 D723N"})
        Me.DCSN5.Location = New System.Drawing.Point(650, 34)
        Me.DCSN5.Name = "DCSN5"
        Me.DCSN5.Size = New System.Drawing.Size(76, 244)
        Me.DCSN5.TabIndex = 11
        '
        'DCSN6
        '
        Me.DCSN6.FormattingEnabled = True
        Me.DCSN6.ItemHeight = 12
        Me.DCSN6.Items.AddRange(New Object() {"101 D731N", "102 D732N", "103 D734N", "104 D743N"})
        Me.DCSN6.Location = New System.Drawing.Point(730, 34)
        Me.DCSN6.Name = "DCSN6"
        Me.DCSN6.Size = New System.Drawing.Size(76, 244)
        Me.DCSN6.TabIndex = 12
        '
        'ToneFF3
        '
        Me.ToneFF3.Location = New System.Drawing.Point(330, 288)
        Me.ToneFF3.Name = "ToneFF3"
        Me.ToneFF3.Size = New System.Drawing.Size(476, 18)
        Me.ToneFF3.TabIndex = 13
        Me.ToneFF3.Text = "DCS I"
        Me.ToneFF3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DCSI1
        '
        Me.DCSI1.FormattingEnabled = True
        Me.DCSI1.ItemHeight = 12
        Me.DCSI1.Items.AddRange(New Object() {"1  D023I", "2  D025I", "3  D026I", "4  D031I", "5  D032I", "6  D036I", "7  D043I", "8  D047I", "9  D051I", "10 D053I", "11 D054I", "12 D065I", "13 D071I", "14 D072I", "15 D073I", "16 D074I", "17 D114I", "18 D115I", "19 D116I", "20 D122I"})
        Me.DCSI1.Location = New System.Drawing.Point(330, 310)
        Me.DCSI1.Name = "DCSI1"
        Me.DCSI1.Size = New System.Drawing.Size(76, 244)
        Me.DCSI1.TabIndex = 14
        '
        'DCSI2
        '
        Me.DCSI2.FormattingEnabled = True
        Me.DCSI2.ItemHeight = 12
        Me.DCSI2.Items.AddRange(New Object() {"21 D125I", "22 D131I", "23 D132I", "24 D134I", "25 D143I", "26 D145I", "27 D152I", "28 D155I", "29 D156I", "30 D162I", "31 D165I", "32 D172I", "33 D174I", "34 D205I", "35 D212I", "36 D223I", "37 D225I", "38 D226I", "39 D243I", "40 D244I"})
        Me.DCSI2.Location = New System.Drawing.Point(410, 310)
        Me.DCSI2.Name = "DCSI2"
        Me.DCSI2.Size = New System.Drawing.Size(76, 244)
        Me.DCSI2.TabIndex = 15
        '
        'DCSI3
        '
        Me.DCSI3.FormattingEnabled = True
        Me.DCSI3.ItemHeight = 12
        Me.DCSI3.Items.AddRange(New Object() {"21 D245I", "22 D246I", "23 D251I", "24 D252I", "25 D255I", "26 D261I", "27 D263I", "28 D265I", "29 D266I", "30 D271I", "31 D274I", "32 D306I", "33 D311I", "34 D315I", "35 D325I", "36 D331I", "37 D332I", "38 D343I", "39 D346I", "40 D351I"})
        Me.DCSI3.Location = New System.Drawing.Point(490, 310)
        Me.DCSI3.Name = "DCSI3"
        Me.DCSI3.Size = New System.Drawing.Size(76, 244)
        Me.DCSI3.TabIndex = 16
        '
        'DCSI4
        '
        Me.DCSI4.FormattingEnabled = True
        Me.DCSI4.ItemHeight = 12
        Me.DCSI4.Items.AddRange(New Object() {"21 D356I", "22 D364I", "23 D365I", "24 D371I", "25 D411I", "26 D412I", "27 D413I", "28 D423I", "29 D431I", "30 D432I", "31 D445I", "32 D446I", "33 D452I", "34 D454I", "35 D455I", "36 D462I", "37 D464I", "38 D465I", "39 D466I", "40 D503I"})
        Me.DCSI4.Location = New System.Drawing.Point(570, 310)
        Me.DCSI4.Name = "DCSI4"
        Me.DCSI4.Size = New System.Drawing.Size(76, 244)
        Me.DCSI4.TabIndex = 17
        '
        'DCSI5
        '
        Me.DCSI5.FormattingEnabled = True
        Me.DCSI5.ItemHeight = 12
        Me.DCSI5.Items.AddRange(New Object() {"81 D506I", "82 D516I", "83 D523I", "84 D526I", "85 D532I", "86 D546I", "87 D565I", "88 D606I", "89 D612I", "90 D624I", "91 D627I", "92 D631I", "93 D632I", "94 D645I", "95 D654I", "96 D662I", "97 D664I", "98 D703I", "99 D712I", "100 D723I"})
        Me.DCSI5.Location = New System.Drawing.Point(650, 310)
        Me.DCSI5.Name = "DCSI5"
        Me.DCSI5.Size = New System.Drawing.Size(76, 244)
        Me.DCSI5.TabIndex = 18
        '
        'DCSI6
        '
        Me.DCSI6.FormattingEnabled = True
        Me.DCSI6.ItemHeight = 12
        Me.DCSI6.Items.AddRange(New Object() {"101 D731I", "102 D732I", "103 D734I", "104 D743I"})
        Me.DCSI6.Location = New System.Drawing.Point(730, 310)
        Me.DCSI6.Name = "DCSI6"
        Me.DCSI6.Size = New System.Drawing.Size(76, 244)
        Me.DCSI6.TabIndex = 19
        '
        'AFTone
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(820, 566)
        Me.Controls.Add(Me.ToneFF1)
        Me.Controls.Add(Me.CTC1)
        Me.Controls.Add(Me.CTC2)
        Me.Controls.Add(Me.CTC3)
        Me.Controls.Add(Me.CTC4)
        Me.Controls.Add(Me.CodeSync)
        Me.Controls.Add(Me.ToneFF2)
        Me.Controls.Add(Me.DCSN1)
        Me.Controls.Add(Me.DCSN2)
        Me.Controls.Add(Me.DCSN3)
        Me.Controls.Add(Me.DCSN4)
        Me.Controls.Add(Me.DCSN5)
        Me.Controls.Add(Me.DCSN6)
        Me.Controls.Add(Me.ToneFF3)
        Me.Controls.Add(Me.DCSI1)
        Me.Controls.Add(Me.DCSI2)
        Me.Controls.Add(Me.DCSI3)
        Me.Controls.Add(Me.DCSI4)
        Me.Controls.Add(Me.DCSI5)
        Me.Controls.Add(Me.DCSI6)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "AFTone"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Tone"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToneFF1 As Label
    Friend WithEvents CTC1 As ListBox
    Friend WithEvents CTC2 As ListBox
    Friend WithEvents CTC3 As ListBox
    Friend WithEvents CTC4 As ListBox
    Friend WithEvents CodeSync As Label
    Friend WithEvents ToneFF2 As Label
    Friend WithEvents DCSN1 As ListBox
    Friend WithEvents DCSN2 As ListBox
    Friend WithEvents DCSN3 As ListBox
    Friend WithEvents DCSN4 As ListBox
    Friend WithEvents DCSN5 As ListBox
    Friend WithEvents DCSN6 As ListBox
    Friend WithEvents ToneFF3 As Label
    Friend WithEvents DCSI1 As ListBox
    Friend WithEvents DCSI2 As ListBox
    Friend WithEvents DCSI3 As ListBox
    Friend WithEvents DCSI4 As ListBox
    Friend WithEvents DCSI5 As ListBox
    Friend WithEvents DCSI6 As ListBox
End Class
