Imports System.Web

Namespace Passwordstate
Public Class SecurityAdmin

    ''' <summary>
    ''' Whether the signed-in user holds the given security administrator role. The sign-in hands
    ''' the user's roles on with HttpContext.Current.User.
    ''' </summary>
    Public Shared Function QueryIfSecurityAdminRole(ByVal RoleName As String) As Boolean
        Return HttpContext.Current.User.IsInRole(RoleName)
    End Function

End Class
End Namespace
