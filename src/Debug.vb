''' <summary>
''' Declares an empty Debug class with no members.
''' </summary>
Public Class Debug

End Class
