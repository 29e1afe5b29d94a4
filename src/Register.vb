''' <summary>
''' Holds a full name and user ID as two strings, neither starting as Nothing.
''' </summary>
Public Class Register
    Public Property FullName As String = ""
    Public Property UserId As String = ""
End Class
