''' <summary>
''' Declares class AFlang with an empty body: no members, state or handlers.
''' </summary>
Public Class AFlang

End Class
