''' <summary>
''' Empty class with no members.
''' </summary>
Public Class ImportemCall

End Class
