' Stand-in for Telerik.Web.UI, a commercial control library that no registry here serves.
' The multi-page renders the page view at SelectedIndex and no other page view.
Imports System.Web.UI
Imports System.Web.UI.WebControls

Public Class RadMultiPage
    Inherits Panel

    Public Property SelectedIndex As Integer

    Protected Overrides Sub RenderContents(ByVal writer As HtmlTextWriter)
        Dim pageIndex = 0
        For Each child As Control In Controls
            If TypeOf child Is RadPageView Then
                If pageIndex = SelectedIndex Then child.RenderControl(writer)
                pageIndex += 1
            Else
                child.RenderControl(writer)
            End If
        Next
    End Sub
End Class
