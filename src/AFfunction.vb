''' <summary>
''' Calls AFfunction_Asetup each time this class's base Load event is raised.
''' </summary>
Public Class AFfunction

    Private Sub AFfunction_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        AFfunction_Asetup()
    End Sub

End Class
