<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AFMsg
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PanelMSG3 = New System.Windows.Forms.Panel()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button1ng = New System.Windows.Forms.Button()
        Me.BNyes = New System.Windows.Forms.Button()
        Me.BNno = New System.Windows.Forms.Button()
        Me.BNReTry = New System.Windows.Forms.Button()
        Me.BNcancel4 = New System.Windows.Forms.Button()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(14, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(270, 50)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = ""
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(60, 20)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(300, 57)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = ""
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(14, 15)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox1.TabIndex = 2
        Me.PictureBox1.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Location = New System.Drawing.Point(14, 300)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox2.TabIndex = 3
        Me.PictureBox2.TabStop = False
        '
        'PanelMSG3
        '
        Me.PanelMSG3.Location = New System.Drawing.Point(14, 80)
        Me.PanelMSG3.Name = "PanelMSG3"
        Me.PanelMSG3.Size = New System.Drawing.Size(280, 30)
        Me.PanelMSG3.TabIndex = 4
        Me.PanelMSG3.Visible = False
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(110, 300)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 25)
        Me.Button1.TabIndex = 5
        Me.Button1.Text = "OK"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button1ng
        '
        Me.Button1ng.Location = New System.Drawing.Point(110, 300)
        Me.Button1ng.Name = "Button1ng"
        Me.Button1ng.Size = New System.Drawing.Size(75, 25)
        Me.Button1ng.TabIndex = 6
        Me.Button1ng.Text = "OK"
        Me.Button1ng.UseVisualStyleBackColor = True
        '
        'BNyes
        '
        Me.BNyes.Location = New System.Drawing.Point(85, 300)
        Me.BNyes.Name = "BNyes"
        Me.BNyes.Size = New System.Drawing.Size(75, 25)
        Me.BNyes.TabIndex = 7
        Me.BNyes.Text = "Yes"
        Me.BNyes.UseVisualStyleBackColor = True
        '
        'BNno
        '
        Me.BNno.Location = New System.Drawing.Point(180, 300)
        Me.BNno.Name = "BNno"
        Me.BNno.Size = New System.Drawing.Size(75, 25)
        Me.BNno.TabIndex = 8
        Me.BNno.Text = "No"
        Me.BNno.UseVisualStyleBackColor = True
        '
        'BNReTry
        '
        Me.BNReTry.Location = New System.Drawing.Point(85, 300)
        Me.BNReTry.Name = "BNReTry"
        Me.BNReTry.Size = New System.Drawing.Size(75, 25)
        Me.BNReTry.TabIndex = 9
        Me.BNReTry.Text = "Retry"
        Me.BNReTry.UseVisualStyleBackColor = True
        '
        'BNcancel4
        '
        Me.BNcancel4.Location = New System.Drawing.Point(180, 300)
        Me.BNcancel4.Name = "BNcancel4"
        Me.BNcancel4.Size = New System.Drawing.Size(75, 25)
        Me.BNcancel4.TabIndex = 10
        Me.BNcancel4.Text = "Cancel"
        Me.BNcancel4.UseVisualStyleBackColor = True
        '
        'AFMsg
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(294, 131)
        Me.Controls.Add(Me.BNcancel4)
        Me.Controls.Add(Me.BNReTry)
        Me.Controls.Add(Me.BNno)
        Me.Controls.Add(Me.BNyes)
        Me.Controls.Add(Me.Button1ng)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.PanelMSG3)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "AFMsg"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "AFMsg"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PanelMSG3 As System.Windows.Forms.Panel
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button1ng As System.Windows.Forms.Button
    Friend WithEvents BNyes As System.Windows.Forms.Button
    Friend WithEvents BNno As System.Windows.Forms.Button
    Friend WithEvents BNReTry As System.Windows.Forms.Button
    Friend WithEvents BNcancel4 As System.Windows.Forms.Button
End Class
