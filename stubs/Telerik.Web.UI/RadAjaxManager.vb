' Stand-in for Telerik.Web.UI, a commercial control library that no registry here serves.
' The manager holds its AJAX settings and untyped attributes; postbacks here are full ones, so the
' settings name the controls that a full postback redraws anyway.
Imports System.Collections.Generic
Imports System.Web.UI

Public Class RadAjaxManager
    Inherits Control
    Implements IAttributeAccessor

    Private ReadOnly _attributes As New Dictionary(Of String, String)

    Public ReadOnly Property AjaxSettings As New AjaxSettingsCollection

    Public Function GetAttribute(ByVal key As String) As String Implements IAttributeAccessor.GetAttribute
        Dim value As String = Nothing
        _attributes.TryGetValue(key, value)
        Return value
    End Function

    Public Sub SetAttribute(ByVal key As String, ByVal value As String) Implements IAttributeAccessor.SetAttribute
        _attributes(key) = value
    End Sub
End Class

Public Class AjaxSettingsCollection
    Inherits List(Of AjaxSetting)
End Class

Public Class AjaxSetting
    Public Property AjaxControlID As String
    Public ReadOnly Property UpdatedControls As New AjaxUpdatedControlsCollection
End Class

Public Class AjaxUpdatedControlsCollection
    Inherits List(Of AjaxUpdatedControl)
End Class

Public Class AjaxUpdatedControl
    Public Property ControlID As String
    Public Property UpdatePanelRenderMode As UpdatePanelRenderMode
End Class
