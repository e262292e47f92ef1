''' <summary>
''' Type of the User setting; no member of it is used.
''' </summary>
Public Class User
End Class
