' Stand-in for Telerik.Web.UI, a commercial control library that no registry here serves.
' The tab strip renders each tab's text in a list, the tab at SelectedIndex marked as selected.
Imports System.Collections.Generic
Imports System.Web.UI
Imports System.Web.UI.WebControls

Public Enum TabStripOrientation
    HorizontalTop
End Enum

Public Class RadTabStrip
    Inherits WebControl

    Public Property Orientation As TabStripOrientation
    Public Property SelectedIndex As Integer
    Public Property MultiPageID As String
    Public Property Skin As String
    Public Property CausesValidation As Boolean
    Public ReadOnly Property Tabs As New RadTabCollection

    Public Sub New()
        MyBase.New(HtmlTextWriterTag.Div)
    End Sub

    Protected Overrides Sub AddAttributesToRender(ByVal writer As HtmlTextWriter)
        MyBase.AddAttributesToRender(writer)
        writer.AddAttribute(HtmlTextWriterAttribute.Class, "RadTabStrip RadTabStrip_" & Skin)
    End Sub

    Protected Overrides Sub RenderContents(ByVal writer As HtmlTextWriter)
        writer.RenderBeginTag(HtmlTextWriterTag.Ul)
        For i = 0 To Tabs.Count - 1
            If i = SelectedIndex Then writer.AddAttribute(HtmlTextWriterAttribute.Class, "rtsSelected")
            writer.RenderBeginTag(HtmlTextWriterTag.Li)
            writer.WriteEncodedText(Tabs(i).Text)
            writer.RenderEndTag()
        Next
        writer.RenderEndTag()
    End Sub
End Class

Public Class RadTabCollection
    Inherits List(Of RadTab)
End Class

Public Class RadTab
    Inherits Control

    Public Property Text As String
End Class
