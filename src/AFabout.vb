''' <summary>
''' Sets the about window's title to ProgName and fills three labels with product name, version and
''' vendor, in Chinese when LSp is 1.
''' </summary>
Public Class AFabout

    Private Sub AFabout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Text = ProgName
        ' Any other LSp value falls through to the English text.
        If LSp = 1 Then
            LB1.Text = "H777D-PMR 系列编程软件"
            LB2.Text = "版本号 : VER001.01"
            LB3.Text = "示例设备公司"
        Else
            LB1.Text = "H777D-PMR USER PROGRAM SOFTWARE"
            LB2.Text = "Version : VER001.01"
            LB3.Text = "Sample Devices Inc."
        End If

    End Sub
End Class
