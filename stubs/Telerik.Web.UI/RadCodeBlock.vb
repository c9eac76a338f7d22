' Stand-in for Telerik.Web.UI, a commercial control library that no registry here serves.
' A code block renders its children as they are.
Public Class RadCodeBlock
    Inherits System.Web.UI.Control
End Class
