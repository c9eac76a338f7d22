' Stand-in for Telerik.Web.UI, a commercial control library that no registry here serves.
' The page's script manager is ASP.NET's own ScriptManager.
Public Class RadScriptManager
    Inherits System.Web.UI.ScriptManager
End Class
