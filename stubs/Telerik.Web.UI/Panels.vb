' Stand-in for Telerik.Web.UI, a commercial control library that no registry here serves.
' These panels render their children in a div, as ASP.NET's own Panel does. Postbacks here are
' full ones, so an AJAX panel redraws with the whole page.
Public Class RadAjaxPanel
    Inherits System.Web.UI.WebControls.Panel
End Class

Public Class RadPageView
    Inherits System.Web.UI.WebControls.Panel
End Class

Public Class RadAjaxLoadingPanel
    Inherits System.Web.UI.WebControls.Panel
End Class
