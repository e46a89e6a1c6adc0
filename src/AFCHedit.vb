''' <summary>
''' Declares class AFCHedit with an empty body: no members, state or handlers.
''' </summary>
Public Class AFCHedit

End Class
