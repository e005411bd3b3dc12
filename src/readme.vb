''' <summary>
''' Declares the readme class, adding no members of its own.
''' </summary>
Public Class readme

End Class
