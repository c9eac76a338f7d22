Imports System.Diagnostics
Imports System.IO
Imports System.Net
Imports System.Net.Http
Imports Xunit

''' <summary>
''' One test a job of the Configure Remote Session Gateway page, each on its own served copy of the site.
''' </summary>
Public Class ConfigureGatewayTests

    Private Shared Function Open(ByVal client As HttpClient) As String
        Return client.GetStringAsync(Site.PagePath).Result
    End Function

    <Fact>
    Public Sub SecurityAdministratorSeesTheStoredValues()
        Using site As New Site()
            Dim html = Open(site.SignIn(True))
            Dim boxes = Site.Inputs(html)
            Assert.Equal("443", boxes("GatewayPort"))
            Assert.Equal("0", boxes("PurgeSessionRecordings"))
            Assert.Equal("rec", boxes("RecordingFolder"))
            Assert.Matches("(?s)<head.*<style type=""text/css"">.*\.stLink2_Disabled.*</style>.*</head>", html)
            Assert.Matches("(?s)<li class=""rtsSelected"">Gateway Settings</li>.*<div id=""AccountDetailsPage"">.*id=""GatewayPort""", html)
        End Using
    End Sub

    <Fact>
    Public Sub SaveRewritesGatewayConfAndStoresTheSettings()
        Using site As New Site()
            Dim client = site.SignIn(True)
            Dim html = Open(client)
            Dim response = Site.PostBack(client, html, "SaveButton",
                "GatewayPort", "8443", "PurgeSessionRecordings", "30", "RecordingFolder", "d:\rec\x\")
            Assert.Equal(HttpStatusCode.Found, response.StatusCode)
            Assert.EndsWith("/default.aspx", response.Headers.Location.OriginalString)
            Assert.Equal("[gateway]" & vbLf & "port = 8443" & vbLf & "recdir = d:\\rec\\x" & vbLf & "html = d:\\rec\\x" & vbLf,
                         File.ReadAllText(site.FileOf("hosts/gateway/gateway.conf")))

            ' Saving again from the same page, as after the browser's Back, matches the file against
            ' the values just stored.
            Site.PostBack(client, html, "SaveButton", "GatewayPort", "9443", "PurgeSessionRecordings", "7", "RecordingFolder", "e:\r")
            Assert.Equal("[gateway]" & vbLf & "port = 9443" & vbLf & "recdir = e:\\r" & vbLf & "html = e:\\r" & vbLf,
                         File.ReadAllText(site.FileOf("hosts/gateway/gateway.conf")))
            Dim boxes = Site.Inputs(Open(client))
            Assert.Equal({"9443", "7", "e:\r"}, {boxes("GatewayPort"), boxes("PurgeSessionRecordings"), boxes("RecordingFolder")})
        End Using
    End Sub

    <Fact>
    Public Sub CancelRedirectsAndChangesNothing()
        Using site As New Site()
            Dim client = site.SignIn(True)
            Dim conf = File.ReadAllText(site.FileOf("hosts/gateway/gateway.conf"))
            Dim response = Site.PostBack(client, Open(client), "CancelButton", "GatewayPort", "8443", "RecordingFolder", "d:\x")
            Assert.Equal(HttpStatusCode.Found, response.StatusCode)
            Assert.EndsWith("/default.aspx", response.Headers.Location.OriginalString)
            Assert.Equal(conf, File.ReadAllText(site.FileOf("hosts/gateway/gateway.conf")))
            Assert.Equal({"443", "rec"}, {site.Setting("GatewayPort"), site.Setting("RecordingFolder")})
        End Using
    End Sub

    <Fact>
    Public Sub UserWithoutTheRoleIsRefusedAndNoCredentialsGet401()
        Using site As New Site()
            Dim response = site.SignIn(False).GetAsync(Site.PagePath).Result
            Assert.Equal(HttpStatusCode.Found, response.StatusCode)
            Assert.Equal("/error/nonsecurityadmin.aspx", response.Headers.Location.OriginalString)
            Assert.DoesNotContain("GatewayPort", response.Content.ReadAsStringAsync().Result)
            Assert.Equal(HttpStatusCode.Unauthorized, site.Anonymous().GetAsync(Site.PagePath).Result.StatusCode)

            ' A Save postback, made from the page as an administrator got it, is refused as well.
            Dim conf = File.ReadAllText(site.FileOf("hosts/gateway/gateway.conf"))
            response = Site.PostBack(site.SignIn(False), Open(site.SignIn(True)), "SaveButton", "GatewayPort", "8443")
            Assert.Equal("/error/nonsecurityadmin.aspx", response.Headers.Location.OriginalString)
            Assert.Equal(conf, File.ReadAllText(site.FileOf("hosts/gateway/gateway.conf")))
            Assert.Equal("443", site.Setting("GatewayPort"))
        End Using
    End Sub

    <Fact>
    Public Sub PassiveNodeDisablesSave()
        Using site As New Site(Sub(s)
                                   Dim config = s.FileOf("web.config")
                                   File.WriteAllText(config, File.ReadAllText(config).Replace(
                                       "key=""PassiveNode"" value=""False""", "key=""PassiveNode"" value=""True"""))
                               End Sub)
            Dim html = Open(site.SignIn(True))
            Assert.Matches("<a id=""SaveButton"" class=""(aspNetDisabled )?stLink2_Disabled"">Save</a>", html)
            Assert.Contains("<a id=""CancelButton"" class=""stLink2"" href=", html)
        End Using
    End Sub

    <Fact>
    Public Sub BrowserGetsTheValidatorsClientCheck()
        Using site As New Site()
            Dim html = Open(site.SignIn(True))
            Assert.Contains("if (!window.ValidatorOnSubmit()) return false;", html)
            Assert.Contains("<a id=""SaveButton"" class=""stLink2"" href=""javascript:WebForm_DoPostback(&quot;SaveButton&quot;,&quot;&quot;,null,false,true,", html)
            For Each message In {"Gateway Port is a required field", "Session Recording Folder is a required field",
                                 "Purge Recorded Sessions is a required field",
                                 "Please enter a positive integer value for the Purge Recorded Sessions setting"}
                Assert.Contains(".errormessage = """ & message & """;", html)
            Next
            Assert.Contains("RegularExpressionValidator49.validationexpression = ""\\b\\d+\\b"";", html)
        End Using
    End Sub

    <Theory>
    <InlineData(False)>
    <InlineData(True)>
    Public Sub GatewayConfThatCannotBeReadOrWrittenIsLoggedAndSettingsStillStored(ByVal readable As Boolean)
        ' Missing, the file fails to be read; linked to a kernel file, it is read but fails to be written.
        Using site As New Site(Sub(s)
                                   File.Delete(s.FileOf("hosts/gateway/gateway.conf"))
                                   If readable Then Process.Start("ln", "-s /proc/version " & s.FileOf("hosts/gateway/gateway.conf")).WaitForExit()
                               End Sub)
            Dim client = site.SignIn(True)
            Dim response = Site.PostBack(client, Open(client), "SaveButton", "GatewayPort", "8443")
            Assert.Equal(HttpStatusCode.Found, response.StatusCode)
            Assert.Matches("^\d{4}-\d\d-\d\d \d\d:\d\d:\d\d\tError\tGeneral Error\tError Code = ", File.ReadAllText(site.FileOf("App_Data/DebugInfo.log")))
            Assert.Equal("8443", site.Setting("GatewayPort"))
        End Using
    End Sub

End Class
