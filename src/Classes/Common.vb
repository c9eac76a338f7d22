Imports System.Configuration
Imports System.IO
Imports System.Web
Imports System.Xml.Linq

Namespace Passwordstate
Public Class Common

    ''' <summary>
    ''' Runs first on each page's first request. A session that has no PassiveNode value yet takes
    ''' it from this web server's setting in web.config.
    ''' </summary>
    Public Shared Sub QuerySessionStatus(ByVal PageURL As String)
        If HttpContext.Current.Session("PassiveNode") Is Nothing Then
            HttpContext.Current.Session("PassiveNode") = CBool(ConfigurationManager.AppSettings("PassiveNode"))
        End If
    End Sub

    ''' <summary>
    ''' The site's styling for a page's head: the CSS kept in the settings file, in a style element.
    ''' </summary>
    Public Shared Function ReturnCSSStyling() As String
        Dim CSS = XDocument.Load(SystemSetting.SettingsFile()).Root.Element("CSSStyling").Value
        Return "<style type=""text/css"">" & CSS & "</style>"
    End Function

    ''' <summary>
    ''' Value without TrimText at its end, so "d:\recordings\" gives "d:\recordings".
    ''' </summary>
    Public Shared Function TrimStringEnd(ByVal Value As String, ByVal TrimText As String) As String
        If Value.EndsWith(TrimText) Then Return Value.Substring(0, Value.Length - TrimText.Length)
        Return Value
    End Function

    ''' <summary>
    ''' Appends a dated line to the debug log in App_Data.
    ''' </summary>
    Public Shared Sub AddDebugInfoData(ByVal DebugType As String, ByVal DebugData As String, ByVal DebugLevel As String)
        Dim LogFile = HttpContext.Current.Server.MapPath("~/App_Data/DebugInfo.log")
        File.AppendAllText(LogFile, DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss") & vbTab & DebugLevel & vbTab & DebugType & vbTab & DebugData & Environment.NewLine)
    End Sub

End Class
End Namespace
