' Stand-in for the resource loader that every form's InitializeComponent calls last.
' Whatever it loaded into the forms is not part of this project: it loads nothing, and
' the forms keep what their designers set.
Namespace Global.ldr
    Public Class ResourceLoader
        Public Shared Sub load_resources(ByVal form As Object)
        End Sub
    End Class
End Namespace
