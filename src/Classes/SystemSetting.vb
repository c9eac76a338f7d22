Imports System.Web
Imports System.Xml.Linq

Namespace Passwordstate
Public Class SystemSetting

    ''' <summary>
    ''' The system settings are kept in one XML file in App_Data.
    ''' </summary>
    Friend Shared Function SettingsFile() As String
        Return HttpContext.Current.Server.MapPath("~/App_Data/SystemSettings.xml")
    End Function

    ''' <summary>
    ''' Loads the stored gateway settings into Session under their own names.
    ''' </summary>
    Public Shared Sub QueryRemoteSessionLauncherGatewaySettings()
        Dim Settings = XDocument.Load(SettingsFile()).Root
        For Each Name In {"GatewayPort", "PurgeSessionRecordings", "RecordingFolder"}
            HttpContext.Current.Session(Name) = Settings.Element(Name).Value
        Next
    End Sub

    ''' <summary>
    ''' Stores the three gateway settings.
    ''' </summary>
    Public Shared Sub UpdateRemoteSessionLauncherGatewaySettings(ByVal GatewayPort As String, ByVal PurgeSessionRecordings As String, ByVal RecordingFolder As String)
        Dim Document = XDocument.Load(SettingsFile())
        Document.Root.SetElementValue("GatewayPort", GatewayPort)
        Document.Root.SetElementValue("PurgeSessionRecordings", PurgeSessionRecordings)
        Document.Root.SetElementValue("RecordingFolder", RecordingFolder)
        Document.Save(SettingsFile())
    End Sub

End Class
End Namespace
