''' <summary>
''' The assembly's information (Title and the rest) of this program.
''' </summary>
Public Class AssemblyInfo
    Inherits Microsoft.VisualBasic.ApplicationServices.AssemblyInfo

    Public Sub New()
        MyBase.New(GetType(AssemblyInfo).Assembly)
    End Sub

End Class
