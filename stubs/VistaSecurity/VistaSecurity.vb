' Stand-in for the small outside VistaSecurity snippet that RegisterationChecker imports: it
' answers whether the program runs with the Administrator role.
Imports System.Security.Principal

Namespace cyroVel.CodeProject.VistaSecurity.ElevateWithButton

    Public NotInheritable Class VistaSecurity

        Public Shared Function IsAdmin() As Boolean
            Return New WindowsPrincipal(WindowsIdentity.GetCurrent()).IsInRole(WindowsBuiltInRole.Administrator)
        End Function

    End Class

End Namespace
