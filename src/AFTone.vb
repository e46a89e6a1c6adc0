''' <summary>
''' Declares class AFTone with an empty body: no members, state or handlers.
''' </summary>
Public Class AFTone

End Class
