''' <summary>
''' Declares class AFmodel with an empty body: no members, state or handlers.
''' </summary>
Public Class AFmodel

End Class
