' Lets a security administrator edit the remote session gateway's port, recording folder and purge
' setting. On first load the page checks the role, loads the stored settings into Session and
' copies them into the text boxes. Save rewrites gateway.conf by swapping the old Session values
' for the new text, then stores the settings and reloads them. The order matters: the file edit
' finds the old lines through the Session values, so it must run before those values are
' refreshed.
Imports System.IO
Imports System.IO.File
Imports System.IO.StreamReader
Imports System.Web
Imports System.Web.UI
Imports Telerik.Web.UI
Imports System.Web.UI.WebControls
Imports Telerik.Web.UI.RadAjaxLoadingPanel
Imports Passwordstate

Partial Public Class admin_remotesessions_configuregateway
    Inherits System.Web.UI.Page
    Implements System.Web.SessionState.IRequiresSessionState

    '''<summary>
    '''RadCodeBlock1 control.
    '''</summary>
    Protected WithEvents RadCodeBlock1 As Global.Telerik.Web.UI.RadCodeBlock

    '''<summary>
    '''RadScriptManager1 control.
    '''</summary>
    Protected WithEvents RadScriptManager1 As Global.Telerik.Web.UI.RadScriptManager

    '''<summary>
    '''RadAjaxManager1 control.
    '''</summary>
    Protected WithEvents RadAjaxManager1 As Global.Telerik.Web.UI.RadAjaxManager

    '''<summary>
    '''RadTabStrip1 control.
    '''</summary>
    Protected WithEvents RadTabStrip1 As Global.Telerik.Web.UI.RadTabStrip

    '''<summary>
    '''AccountDetailsPage control.
    '''</summary>
    Protected WithEvents AccountDetailsPage As Global.Telerik.Web.UI.RadPageView

    '''<summary>
    '''RadMultiPage1 control.
    '''</summary>
    Protected WithEvents RadMultiPage1 As Global.Telerik.Web.UI.RadMultiPage

    '''<summary>
    '''RadAjaxPanel1 control.
    '''</summary>
    Protected WithEvents RadAjaxPanel1 As Global.Telerik.Web.UI.RadAjaxPanel

    '''<summary>
    '''MainPanel control.
    '''</summary>
    Protected WithEvents MainPanel As Global.Telerik.Web.UI.RadAjaxPanel

    '''<summary>
    '''Profile property.
    '''</summary>
    Protected ReadOnly Property Profile() As Global.System.Web.Profile.DefaultProfile
        Get
            Return CType(Me.Context.Profile, Global.System.Web.Profile.DefaultProfile)
        End Get
    End Property

    '''<summary>
    '''ApplicationInstance property.
    '''</summary>
    Protected ReadOnly Property ApplicationInstance() As Global.ASP.global_asax
        Get
            Return CType(Me.Context.ApplicationInstance, Global.ASP.global_asax)
        End Get
    End Property

#Region " Page Events "
    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Redirect with True ends the response, so fields are never filled and no postback event
        ' is raised for a non security administrator.
        If Not SecurityAdmin.QueryIfSecurityAdminRole("PS Emergency Access") Then Response.Redirect("/error/nonsecurityadmin.aspx", True)

        ' Only on the first request; on postback the text boxes keep the posted edits, and
        ' refilling them would overwrite what the user typed.
        If Not Page.IsPostBack Then
            Common.QuerySessionStatus(Page.Request.Url.AbsolutePath)
            litHead.Text = Environment.NewLine + Common.ReturnCSSStyling()


            ' we populate the fields and then disable saving on a passive node.
            PopulateFields()

            ' On a passive node the button is disabled, its client click script is removed and it
            ' gets the disabled style.
            If Session("PassiveNode") = True Then
                SaveButton.Enabled = False
                SaveButton.OnClientClick = Nothing
                SaveButton.CssClass = "stLink2_Disabled"
            End If
        End If
    End Sub
#End Region

#Region " Button Events "
    Protected Sub SaveButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SaveButton.Click
        ' If any validator on the page fails, neither the file nor the stored settings change.
        If Not Page.IsValid Then Exit Sub

        ' Must come before the settings are stored and requeried, because it still needs Session
        ' to hold the old port and folder.
        UpdateGatewayFile()
        ' The folder is trimmed the same way as in UpdateGatewayFile, so the stored value matches
        ' the one written to the file.
        SystemSetting.UpdateRemoteSessionLauncherGatewaySettings(GatewayPort.Text, PurgeSessionRecordings.Text, Common.TrimStringEnd(RecordingFolder.Text, "\"))

        ' Reloads the settings into Session, the same source PopulateFields reads.
        SystemSetting.QueryRemoteSessionLauncherGatewaySettings()

        Response.Redirect("default.aspx")
    End Sub
    Private Sub CancelButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CancelButton.Click
        Response.Redirect("default.aspx")
    End Sub
#End Region

#Region " External Functions and Routines "
    ''' <summary>
    ''' Assumes the query call fills the GatewayPort, PurgeSessionRecordings and RecordingFolder
    ''' Session keys.
    ''' </summary>
    Sub PopulateFields()
        SystemSetting.QueryRemoteSessionLauncherGatewaySettings()

        GatewayPort.Text = Session("GatewayPort")
        PurgeSessionRecordings.Text = Session("PurgeSessionRecordings")
        RecordingFolder.Text = Session("RecordingFolder")
    End Sub
    ''' <summary>
    ''' Edits the config by plain text replacement. With port 7273 in Session and 8443 typed, "port
    ''' = 7273" becomes "port = 8443". If the old text is not found exactly, that setting is left
    ''' unchanged without any error.
    ''' </summary>
    Sub UpdateGatewayFile()

        Dim StrOut = ""
        Dim Config_File = ""
        Dim ConfigFileContents = ""
        Dim CurrentConfigValue = ""
        Dim NewConfigValue = ""
        Dim RecordingFolder = ""

        RecordingFolder = Me.RecordingFolder.Text
        ' Drops a trailing backslash, so "D:\Rec\" becomes "D:\Rec".
        RecordingFolder = Common.TrimStringEnd(RecordingFolder, "\")


        Try

            Config_File = HttpContext.Current.Server.MapPath("/hosts/gateway/gateway.conf")
            Using fs As StreamReader = OpenText(Config_File)
                ConfigFileContents = fs.ReadToEnd()

                ' replace gateway port
                CurrentConfigValue = "port = " & Session("GatewayPort")
                NewConfigValue = "port = " & Me.GatewayPort.Text
                StrOut = ConfigFileContents.Replace(CurrentConfigValue, NewConfigValue)

                ' replace recording directory (folder)
                CurrentConfigValue = "recdir = " & Session("RecordingFolder").Replace("\", "\\")
                NewConfigValue = "recdir = " & RecordingFolder.Replace("\", "\\")
                StrOut = StrOut.Replace(CurrentConfigValue, NewConfigValue)

                ' replace html directory (folder)
                CurrentConfigValue = "html = " & Session("RecordingFolder").Replace("\", "\\")
                NewConfigValue = "html = " & RecordingFolder.Replace("\", "\\")
                StrOut = StrOut.Replace(CurrentConfigValue, NewConfigValue)

                ' Closes the reader so that File.CreateText can reopen the same file for writing.
                fs.Close()

                WriteTextFile("/hosts/gateway/gateway.conf", StrOut)

            End Using

        Catch ex As Exception
            ' The exception is logged and not rethrown, so SaveButton_Click still stores the
            ' settings and redirects even if the file was not changed.
            HttpContext.Current.Session("ErrorCode") = ex.Message.ToString
            HttpContext.Current.Session("stacktrace") = ex.StackTrace.ToString
            Common.AddDebugInfoData("General Error", "Error Code = " & ex.Message.ToString & ", StackTrace = " & ex.StackTrace.ToString, "Error")
        End Try

    End Sub
    ''' <summary>
    ''' Takes a virtual path and maps it to disk. File.CreateText creates the file or truncates an
    ''' existing one, so the whole file is replaced with strContents.
    ''' </summary>
    Public Shared Sub WriteTextFile(ByVal strFileNameAndPath As String, ByVal strContents As String)
        Try

            Dim objFile As String
            objFile = HttpContext.Current.Server.MapPath(strFileNameAndPath)


            Using objSW As StreamWriter = File.CreateText(objFile)
                objSW.Write(strContents)
                objSW.Flush()
                objSW.Close()
            End Using

        Catch ex As Exception
            ' A failure is recorded in Session and the debug log only, so the caller has no way to
            ' detect it.
            HttpContext.Current.Session("ErrorCode") = ex.Message.ToString
            HttpContext.Current.Session("stacktrace") = ex.StackTrace.ToString
            Common.AddDebugInfoData("General Error", "Error Code = " & ex.Message.ToString & ", StackTrace = " & ex.StackTrace.ToString, "Error")
        End Try

    End Sub
#End Region

End Class
