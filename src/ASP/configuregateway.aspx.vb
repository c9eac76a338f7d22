' Builds the whole control tree of the remote session gateway settings page in code. Static markup
' pieces become LiteralControl objects, and server controls are created, configured and attached
' to their parents in document order. __BuildControlTree is the root and is called from
' FrameworkInitialize. It calls one builder per child element, each builder calls the builders for
' its own children, and results are attached through IParserAccessor.AddParsedSubObject, so the
' order of calls fixes the rendered order. Builders for named controls also store the instance in
' the matching page field, and most builders report their control to an optional tracing helper
' that is looked up once by reflection and skipped when it is absent.
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports System.Web.UI.HtmlControls

Namespace ASP
<System.Runtime.CompilerServices.CompilerGlobalScope()> _
Partial Public Class admin_remotesessions_configuregateway_aspx
    Inherits Global.admin_remotesessions_configuregateway

    ''' <summary>
    ''' Shared across every instance in the application domain: False until the first constructor
    ''' has computed __fileDependencies, after which later constructors skip that work.
    ''' </summary>
    Private Shared __initialized As Boolean

    ''' <summary>
    ''' Holds the wrapped dependency list built once by the first constructor; FrameworkInitialize
    ''' hands it to AddWrappedFileDependencies on every request, so it must be set before any
    ''' instance reaches FrameworkInitialize.
    ''' </summary>
    Private Shared __fileDependencies As Object

    ''' <summary>
    ''' Resolved once when the class is first used. It is Nothing whenever the tracing helper type
    ''' or its SetTraceData method cannot be found, and __PageInspector_SetTraceData checks for that
    ''' before each call.
    ''' </summary>
    Private Shared __PageInspector_SetTraceDataMethod As Global.System.Reflection.MethodInfo = __PageInspector_LoadHelper("SetTraceData")

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
        ' The app-relative path identifies this page to the framework; it matches the first entry
        ' of the dependency list below.
        Me.AppRelativeVirtualPath = "~/admin/remotesessions/configuregateway.aspx"
        ' Only the first instance computes the dependency list; the shared flag is set after the
        ' list is stored so later instances reuse it.
        If (admin_remotesessions_configuregateway_aspx.__initialized = False) Then
            Dim dependencies() As String
            ' ReDim with an upper bound of 1 gives two slots, indices 0 and 1, one for the markup
            ' file and one for its code file.
            ReDim dependencies(1)
            dependencies(0) = "~/admin/remotesessions/configuregateway.aspx"
            dependencies(1) = "~/admin/remotesessions/configuregateway.aspx.vb"
            ' The wrapped form is what AddWrappedFileDependencies expects later, so a change to
            ' either listed file can mark the page as stale.
            admin_remotesessions_configuregateway_aspx.__fileDependencies = Me.GetWrappedFileDependencies(dependencies)
            admin_remotesessions_configuregateway_aspx.__initialized = True
        End If
        ' ScriptTimeout is measured in seconds, so this allows a request to run for 30,000,000
        ' seconds, roughly 347 days, before the server may end it.
        Me.Server.ScriptTimeout = 30000000
    End Sub

    ''' <summary>
    ''' Returning False means page events such as Load are not bound to handlers by method name; any
    ''' handler must be attached explicitly or it will not run.
    ''' </summary>
    Protected Overrides ReadOnly Property SupportAutoEvents() As Boolean
        Get
            Return False
        End Get
    End Property

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control2() As LiteralControl
        ' Emits the leading line breaks, the doctype and the opening html tag ahead of the head
        ' control; it is the first child added to the page, so it renders first.
        Dim __ctrl As LiteralControl = New LiteralControl(vbCrLf & vbCrLf & "<!DOCTYPE html>" & vbCrLf & vbCrLf & "<html xmlns=""http://www.w3.org/1999/xhtml"">" & vbCrLf)
        ' Passes the control and four fixed values to the optional tracing helper; this has no
        ' effect on rendering and does nothing when the helper was not found.
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 226, 68, True})
        Return __ctrl
    End Function

    ''' <summary>
    ''' Looks up a public method on the tracing helper type by name. A missing assembly or type
    ''' yields Nothing instead of an exception because the type lookup is told not to throw.
    ''' </summary>
    Private Shared Function __PageInspector_LoadHelper(ByVal helperName As String) As Global.System.Reflection.MethodInfo
        ' The second argument False stops GetType from throwing when the assembly cannot be
        ' loaded, and the third False keeps the name match case-sensitive.
        Dim helperClass As Global.System.Type = Global.System.Type.GetType("Microsoft.VisualStudio.Web.PageInspector.Runtime.WebForms.TraceHelpers, Microsoft.VisualStudio.Web.PageInspector.Tracing, Version=15.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a", False, False)
        If (Not (helperClass) Is Nothing) Then
            ' GetMethod also returns Nothing if no public method has that name, so callers must
            ' still check the result.
            Return helperClass.GetMethod(helperName)
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' The single gate every builder uses for tracing, so a missing helper never affects page
    ''' construction.
    ''' </summary>
    Private Sub __PageInspector_SetTraceData(ByVal parameters() As Object)
        If (Not (__PageInspector_SetTraceDataMethod) Is Nothing) Then
            ' The helper method is invoked with Nothing as the target, as a static method, and the
            ' array supplies its arguments in order.
            __PageInspector_SetTraceDataMethod.Invoke(Nothing, parameters)
        End If
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control3() As HtmlLink
        Dim __ctrl As HtmlLink = New HtmlLink()
        ' The "~/" prefix is resolved against the application root when the link renders, so the
        ' stylesheet is found wherever the application is mounted.
        __ctrl.Href = "~/App_Themes/stylesheet-8000.css"
        ' rel and type are set as plain attributes through IAttributeAccessor because HtmlLink has
        ' no typed properties for them.
        CType(__ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text/css")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 330, 81, False})
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control4() As LiteralControl
        ' jQuery is emitted before the second script so that script can use jQuery as it loads;
        ' reversing the two tags would break that order.
        Dim __ctrl As LiteralControl = New LiteralControl(vbCrLf & "<script type=""text/javascript"" src=""/App_JScript/jquery-1.9.1.min.js""></script>" & vbCrLf & "<script type=""text/javascript"" src=""/App_JScript/cs_library-8136.min.js""></script>" & vbCrLf & "    ")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 411, 171, True})
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control5() As HtmlTitle
        ' The title starts empty; any text must be set by other code of the page before it
        ' renders.
        Dim __ctrl As HtmlTitle = New HtmlTitle()
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 582, 15, False})
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControllitHead() As Literal
        Dim __ctrl As Literal = New Literal()
        ' Storing the instance in litHead lets other page code write content into the head at run
        ' time.
        Me.litHead = __ctrl
        __ctrl.ID = "litHead"
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 599, 43, False})
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control6() As LiteralControl
        ' An empty inline script block, placed inside RadCodeBlock1 by the next builder.
        Dim __ctrl As LiteralControl = New LiteralControl(vbCrLf & "<script type=""text/javascript"">" & vbCrLf & vbCrLf & "</script>" & vbCrLf)
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 704, 48, True})
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlRadCodeBlock1() As Telerik.Web.UI.RadCodeBlock
        Dim __ctrl As Telerik.Web.UI.RadCodeBlock = New Telerik.Web.UI.RadCodeBlock()
        ' A RadCodeBlock wraps inline script markup so that it can sit inside a head that is
        ' updated by AJAX.
        Me.RadCodeBlock1 = __ctrl
        __ctrl.ID = "RadCodeBlock1"
        Dim __ctrl1 As LiteralControl = Me.__BuildControl__control6()
        Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
        __parser.AddParsedSubObject(__ctrl1)
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 648, 127, False})
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlHead1() As HtmlHead
        ' The head is constructed with the tag name "head"; its children are added in stylesheet,
        ' scripts, title, litHead, code block order, which is the order they render.
        Dim __ctrl As HtmlHead = New HtmlHead("head")
        Me.Head1 = __ctrl
        __ctrl.ID = "Head1"
        ' The stylesheet link goes in before the script literal, so styles are declared ahead of
        ' the scripts.
        Dim __ctrl1 As HtmlLink = Me.__BuildControl__control3()
        Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
        __parser.AddParsedSubObject(__ctrl1)
        Dim __ctrl2 As LiteralControl = Me.__BuildControl__control4()
        __parser.AddParsedSubObject(__ctrl2)
        Dim __ctrl3 As HtmlTitle = Me.__BuildControl__control5()
        __parser.AddParsedSubObject(__ctrl3)
        Dim __ctrl4 As Literal = Me.__BuildControllitHead()
        __parser.AddParsedSubObject(__ctrl4)
        ' The code block is the last child of the head, so its script renders after litHead's
        ' content.
        Dim __ctrl5 As Telerik.Web.UI.RadCodeBlock = Me.__BuildControlRadCodeBlock1()
        __parser.AddParsedSubObject(__ctrl5)
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 294, 490, False})
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control7() As LiteralControl
        ' Closes the head markup and opens the body before the form is added.
        Dim __ctrl As LiteralControl = New LiteralControl(vbCrLf & "<body>" & vbCrLf & "    ")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 784, 14, True})
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control8() As LiteralControl
        Dim __ctrl As LiteralControl = New LiteralControl(vbCrLf & "    ")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 830, 6, True})
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlRadScriptManager1() As Telerik.Web.UI.RadScriptManager
        ' The script manager has to be in the form before the AJAX manager that depends on it,
        ' which is why form1 adds it first.
        Dim __ctrl As Telerik.Web.UI.RadScriptManager = New Telerik.Web.UI.RadScriptManager()
        Me.RadScriptManager1 = __ctrl
        __ctrl.ID = "RadScriptManager1"
        ' The asynchronous postback timeout is in seconds, so 3600 allows an AJAX request up to
        ' one hour.
        __ctrl.AsyncPostBackTimeout = 3600
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 836, 119, False})
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control9() As LiteralControl
        Dim __ctrl As LiteralControl = New LiteralControl(vbCrLf & "      ")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 955, 8, True})
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control13() As Telerik.Web.UI.AjaxUpdatedControl
        Dim __ctrl As Telerik.Web.UI.AjaxUpdatedControl = New Telerik.Web.UI.AjaxUpdatedControl()
        __ctrl.ControlID = "RadAjaxPanel1"
        ' Inline render mode keeps the update wrapper as an inline element, so refreshing the
        ' panel does not add a block-level break around it.
        __ctrl.UpdatePanelRenderMode = UpdatePanelRenderMode.Inline
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Sub __BuildControl__control12(ByVal __ctrl As Telerik.Web.UI.AjaxUpdatedControlsCollection)
        Dim __ctrl1 As Telerik.Web.UI.AjaxUpdatedControl = Me.__BuildControl__control13()
        __ctrl.Add(__ctrl1)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control11() As Telerik.Web.UI.AjaxSetting
        Dim __ctrl As Telerik.Web.UI.AjaxSetting = New Telerik.Web.UI.AjaxSetting()
        ' The ID is matched by name when the AJAX manager wires up its settings, so renaming the
        ' control without changing this string silently drops the setting.
        __ctrl.AjaxControlID = "VisibilityButton"
        Me.__BuildControl__control12(__ctrl.UpdatedControls)
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control16() As Telerik.Web.UI.AjaxUpdatedControl
        Dim __ctrl As Telerik.Web.UI.AjaxUpdatedControl = New Telerik.Web.UI.AjaxUpdatedControl()
        __ctrl.ControlID = "RadAjaxPanel1"
        __ctrl.UpdatePanelRenderMode = UpdatePanelRenderMode.Inline
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Sub __BuildControl__control15(ByVal __ctrl As Telerik.Web.UI.AjaxUpdatedControlsCollection)
        Dim __ctrl1 As Telerik.Web.UI.AjaxUpdatedControl = Me.__BuildControl__control16()
        __ctrl.Add(__ctrl1)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control14() As Telerik.Web.UI.AjaxSetting
        Dim __ctrl As Telerik.Web.UI.AjaxSetting = New Telerik.Web.UI.AjaxSetting()
        ' A second trigger with the same target panel; only the ID and the builder chain differ
        ' from the VisibilityButton setting.
        __ctrl.AjaxControlID = "GeneratePasswordButton"
        Me.__BuildControl__control15(__ctrl.UpdatedControls)
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control19() As Telerik.Web.UI.AjaxUpdatedControl
        Dim __ctrl As Telerik.Web.UI.AjaxUpdatedControl = New Telerik.Web.UI.AjaxUpdatedControl()
        ' The Save setting updates the SaveButton itself, not the whole panel, so a Save request
        ' refreshes only the button.
        __ctrl.ControlID = "SaveButton"
        __ctrl.UpdatePanelRenderMode = UpdatePanelRenderMode.Inline
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Sub __BuildControl__control18(ByVal __ctrl As Telerik.Web.UI.AjaxUpdatedControlsCollection)
        Dim __ctrl1 As Telerik.Web.UI.AjaxUpdatedControl = Me.__BuildControl__control19()
        __ctrl.Add(__ctrl1)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control17() As Telerik.Web.UI.AjaxSetting
        Dim __ctrl As Telerik.Web.UI.AjaxSetting = New Telerik.Web.UI.AjaxSetting()
        ' SaveButton is both the trigger and the updated control of this setting.
        __ctrl.AjaxControlID = "SaveButton"
        Me.__BuildControl__control18(__ctrl.UpdatedControls)
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Sub __BuildControl__control10(ByVal __ctrl As Telerik.Web.UI.AjaxSettingsCollection)
        Dim __ctrl1 As Telerik.Web.UI.AjaxSetting = Me.__BuildControl__control11()
        __ctrl.Add(__ctrl1)
        Dim __ctrl2 As Telerik.Web.UI.AjaxSetting = Me.__BuildControl__control14()
        __ctrl.Add(__ctrl2)
        Dim __ctrl3 As Telerik.Web.UI.AjaxSetting = Me.__BuildControl__control17()
        __ctrl.Add(__ctrl3)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlRadAjaxManager1() As Telerik.Web.UI.RadAjaxManager
        ' The AJAX manager keeps the trigger-to-target rules built below; form1 adds it after the
        ' script manager.
        Dim __ctrl As Telerik.Web.UI.RadAjaxManager = New Telerik.Web.UI.RadAjaxManager()
        Me.RadAjaxManager1 = __ctrl
        ' The theme skin is applied before the properties below are set, so any property set here
        ' overrides the skin value.
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "RadAjaxManager1"
        ' The timeout is written as a raw string attribute, not as a typed property, so the value
        ' "3600" is passed on as given.
        CType(__ctrl, IAttributeAccessor).SetAttribute("AsyncPostBackTimeout", "3600")
        ' The settings are filled directly into the manager's own AjaxSettings collection.
        Me.__BuildControl__control10(__ctrl.AjaxSettings)
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 963, 1012, False})
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control20() As LiteralControl
        ' Opens the outer page container div; matching closing tags come from later literals, so
        ' adding or removing a div here means adjusting those literals too.
        Dim __ctrl As LiteralControl = New LiteralControl(vbCrLf & "    <div id=""outerPageContainer"" class=""outerPageContainer"">" & vbCrLf & "        ")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 1975, 72, True})
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control21() As LiteralControl
        Dim __ctrl As LiteralControl = New LiteralControl(vbCrLf & "        <div id=""innerPageContainer"" class=""innerPageContainer"" style=""overflow: visible;"">" & vbCrLf & "        <div id=""paddingContainer"" class=""paddingContainer"">" & vbCrLf & "         <div class=""title"">")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 2147, 185, True})
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlImage2() As Image
        Dim __ctrl As Image = New Image()
        Me.Image2 = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "Image2"
        __ctrl.ImageUrl = "~/images/black-internet-16.png"
        ' Baseline alignment lines the icon up with the title text that follows in the next
        ' literal.
        __ctrl.ImageAlign = ImageAlign.Baseline
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 2332, 104, False})
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control22() As LiteralControl
        ' Holds the rest of the title, which closes the title div opened by control21, along with
        ' the notice that a gateway service restart is required after changes.
        Dim __ctrl As LiteralControl = New LiteralControl("&nbsp;Configure Remote Session Gateway</div> " & vbCrLf & "    <div class=""line"" style=""width: 340px;""></div>  " & vbCrLf & "    " & vbCrLf & "    Please make changes to the Gateway Settings below as appropriate. <br /><br />" & vbCrLf & "            <img src=""/images/red-info-16.png"" /> If making any changes below, you need to restart the Passwordstate-Gateway Windows Service manually to pick up the change." & vbCrLf & "            <br /><br />" & vbCrLf & "    ")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 2436, 395, True})
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control23() As LiteralControl
        Dim __ctrl As LiteralControl = New LiteralControl(vbCrLf & vbCrLf & "         ")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 2887, 13, True})
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control25() As Telerik.Web.UI.RadTab
        Dim __ctrl As Telerik.Web.UI.RadTab = New Telerik.Web.UI.RadTab()
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.Text = "Gateway Settings"
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 3133, 57, False})
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Sub __BuildControl__control24(ByVal __ctrl As Telerik.Web.UI.RadTabCollection)
        Dim __ctrl1 As Telerik.Web.UI.RadTab = Me.__BuildControl__control25()
        __ctrl.Add(__ctrl1)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlRadTabStrip1() As Telerik.Web.UI.RadTabStrip
        Dim __ctrl As Telerik.Web.UI.RadTabStrip = New Telerik.Web.UI.RadTabStrip()
        Me.RadTabStrip1 = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "RadTabStrip1"
        __ctrl.Orientation = Telerik.Web.UI.TabStripOrientation.HorizontalTop
        ' The width matches the multipage width so the tabs and the page body line up.
        __ctrl.Width = New Unit(1024, UnitType.Pixel)
        __ctrl.SelectedIndex = 0
        ' This ID must match RadMultiPage1's ID, or clicking a tab will not switch the page view.
        __ctrl.MultiPageID = "RadMultiPage1"
        __ctrl.Skin = "Metro"
        ' Switching tabs does not run the validators, so empty required fields do not block
        ' navigation.
        __ctrl.CausesValidation = False
        Me.__BuildControl__control24(__ctrl.Tabs)
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 2900, 359, False})
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control26() As LiteralControl
        ' The tab strip and the multipage are added as adjacent children with only this literal
        ' between them, so this text is the only whitespace rendered between them.
        Dim __ctrl As LiteralControl = New LiteralControl(vbCrLf & "                <!-- no spaces between the tabstrip and multipage, in order to remove unnecessary whitespace -->" & vbCrLf & "                ")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 3259, 132, True})
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control27() As LiteralControl
        Dim __ctrl As LiteralControl = New LiteralControl(vbCrLf & vbCrLf & "                <!-- Beginning of Emergency Access Details Tab -->" & vbCrLf & "                ")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 3501, 88, True})
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control28() As LiteralControl
        ' Opens the padded div that holds all three input fields; control31 closes it.
        Dim __ctrl As LiteralControl = New LiteralControl(vbCrLf & "                    <div style=""padding: 15px;"">" & vbCrLf & "                        Please specify settings for the Remote Session Gateway as appropriate." & vbCrLf & "                        <br /><br />" & vbCrLf & "                        " & vbCrLf & "                        <strong>Specify the Port the Gateway will listen on:</strong><br />" & vbCrLf & "                        ")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 3649, 329, True})
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlGatewayPort() As TextBox
        Dim __ctrl As TextBox = New TextBox()
        Me.GatewayPort = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "GatewayPort"
        __ctrl.Width = New Unit(400, UnitType.Pixel)
        ' MaxLength limits input in the browser to 100 characters; it does not check that the text
        ' is a number.
        __ctrl.MaxLength = 100
        ' Setting autocomplete to off asks the browser not to offer earlier entries for the field.
        CType(__ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 3978, 108, False})
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control29() As LiteralControl
        ' The label asks for 0 to disable purging; the regular expression validator below accepts
        ' 0 since it is a string of digits.
        Dim __ctrl As LiteralControl = New LiteralControl(vbCrLf & vbCrLf & "                        <br /><br /><br />" & vbCrLf & "                                               " & vbCrLf & "                        <strong>Purge Recorded Sessions older than the following number of days: </strong> (leave 0 to disable purging)<br />" & vbCrLf & "                        ")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 4086, 264, True})
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlPurgeSessionRecordings() As TextBox
        Dim __ctrl As TextBox = New TextBox()
        Me.PurgeSessionRecordings = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "PurgeSessionRecordings"
        __ctrl.Width = New Unit(400, UnitType.Pixel)
        __ctrl.MaxLength = 100
        CType(__ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 4350, 119, False})
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control30() As LiteralControl
        Dim __ctrl As LiteralControl = New LiteralControl(vbCrLf & "                        <br /><br /><br />" & vbCrLf & "                                                                 " & vbCrLf & "                         <strong>Specify the Folder where all recorded sessions will be stored:</strong><br />" & vbCrLf & "                        ")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 4469, 249, True})
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlRecordingFolder() As TextBox
        Dim __ctrl As TextBox = New TextBox()
        Me.RecordingFolder = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "RecordingFolder"
        __ctrl.Width = New Unit(400, UnitType.Pixel)
        __ctrl.MaxLength = 100
        CType(__ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 4718, 112, False})
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control31() As LiteralControl
        ' Explains the default relative value and the local-drive path format, and closes the
        ' padded div opened by control28.
        Dim __ctrl As LiteralControl = New LiteralControl(vbCrLf & "                        <br />" & vbCrLf & "                        Leaving the path as 'rec' will result in recordings being saved in the default folder of 'c:\inetpub\passwordstate\hosts\gateway\rec'. This may not be ideal as the size of this folder will increase over time, and you may wish to store the session recordings on a different disk on your web server. To do this, you can specify in the format of 'd:\recordings' (Network Shares are not supported)." & vbCrLf & "                        <br /><br />" & vbCrLf & vbCrLf & "                    </div>" & vbCrLf & "                ")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 4830, 538, True})
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlAccountDetailsPage() As Telerik.Web.UI.RadPageView
        Dim __ctrl As Telerik.Web.UI.RadPageView = New Telerik.Web.UI.RadPageView()
        Me.AccountDetailsPage = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "AccountDetailsPage"
        Dim __ctrl1 As LiteralControl = Me.__BuildControl__control28()
        Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
        __parser.AddParsedSubObject(__ctrl1)
        Dim __ctrl2 As TextBox = Me.__BuildControlGatewayPort()
        __parser.AddParsedSubObject(__ctrl2)
        Dim __ctrl3 As LiteralControl = Me.__BuildControl__control29()
        __parser.AddParsedSubObject(__ctrl3)
        Dim __ctrl4 As TextBox = Me.__BuildControlPurgeSessionRecordings()
        __parser.AddParsedSubObject(__ctrl4)
        Dim __ctrl5 As LiteralControl = Me.__BuildControl__control30()
        __parser.AddParsedSubObject(__ctrl5)
        Dim __ctrl6 As TextBox = Me.__BuildControlRecordingFolder()
        __parser.AddParsedSubObject(__ctrl6)
        Dim __ctrl7 As LiteralControl = Me.__BuildControl__control31()
        __parser.AddParsedSubObject(__ctrl7)
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 3589, 1801, False})
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control32() As LiteralControl
        Dim __ctrl As LiteralControl = New LiteralControl(vbCrLf & "                <!-- End of Emergency Access Details Tab -->" & vbCrLf & vbCrLf & "                ")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 5390, 82, True})
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlRadMultiPage1() As Telerik.Web.UI.RadMultiPage
        Dim __ctrl As Telerik.Web.UI.RadMultiPage = New Telerik.Web.UI.RadMultiPage()
        Me.RadMultiPage1 = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "RadMultiPage1"
        __ctrl.SelectedIndex = 0
        __ctrl.Width = New Unit(1024, UnitType.Pixel)
        __ctrl.CssClass = "multiPage"
        Dim __ctrl1 As LiteralControl = Me.__BuildControl__control27()
        Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
        __parser.AddParsedSubObject(__ctrl1)
        ' The only page view is placed between two comment literals.
        Dim __ctrl2 As Telerik.Web.UI.RadPageView = Me.__BuildControlAccountDetailsPage()
        __parser.AddParsedSubObject(__ctrl2)
        Dim __ctrl3 As LiteralControl = Me.__BuildControl__control32()
        __parser.AddParsedSubObject(__ctrl3)
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 3391, 2104, False})
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control33() As LiteralControl
        Dim __ctrl As LiteralControl = New LiteralControl(vbCrLf & "                " & vbCrLf & vbCrLf & "        <div style=""width: 1024px; text-align: right; margin-top: 8px;"">" & vbCrLf & "            ")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 5495, 108, True})
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control34() As LiteralControl
        ' The link text of the Cancel button.
        Dim __ctrl As LiteralControl = New LiteralControl("Cancel")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 5696, 6, True})
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlCancelButton() As LinkButton
        Dim __ctrl As LinkButton = New LinkButton()
        Me.CancelButton = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "CancelButton"
        __ctrl.CssClass = "stLink2"
        ' Cancel posts back without running the validators, so it still works while required
        ' fields are empty.
        __ctrl.CausesValidation = False
        Dim __ctrl1 As LiteralControl = Me.__BuildControl__control34()
        Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
        __parser.AddParsedSubObject(__ctrl1)
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 5603, 116, False})
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control35() As LiteralControl
        Dim __ctrl As LiteralControl = New LiteralControl(vbCrLf & "            ")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 5719, 14, True})
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control36() As LiteralControl
        Dim __ctrl As LiteralControl = New LiteralControl("Save")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 5823, 4, True})
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlSaveButton() As LinkButton
        Dim __ctrl As LinkButton = New LinkButton()
        ' Stored in SaveButton; its ID is also used as both trigger and target in the AJAX
        ' manager's third setting.
        Me.SaveButton = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "SaveButton"
        __ctrl.CssClass = "stLink2"
        ' Save runs every validator on the page, because none of them sets a ValidationGroup, and
        ' a save should go ahead only when Page.IsValid is true.
        __ctrl.CausesValidation = True
        Dim __ctrl1 As LiteralControl = Me.__BuildControl__control36()
        Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
        __parser.AddParsedSubObject(__ctrl1)
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 5733, 111, False})
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control37() As LiteralControl
        Dim __ctrl As LiteralControl = New LiteralControl(vbCrLf & "        </div>" & vbCrLf & "        " & vbCrLf & "        ")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 5844, 36, True})
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlRequiredFieldValidator1() As RequiredFieldValidator
        Dim __ctrl As RequiredFieldValidator = New RequiredFieldValidator()
        ' Rejects an empty or whitespace-only port on Save.
        Me.RequiredFieldValidator1 = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "RequiredFieldValidator1"
        __ctrl.ControlToValidate = "GatewayPort"
        ' Display None hides the inline message; the text shows up only through
        ' ValidationSummary1.
        __ctrl.Display = ValidatorDisplay.None
        __ctrl.ErrorMessage = "Gateway Port is a required field"
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 5880, 196, False})
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control38() As LiteralControl
        Dim __ctrl As LiteralControl = New LiteralControl(vbCrLf & "        ")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 6076, 10, True})
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlRequiredFieldValidator2() As RequiredFieldValidator
        Dim __ctrl As RequiredFieldValidator = New RequiredFieldValidator()
        Me.RequiredFieldValidator2 = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "RequiredFieldValidator2"
        ' The validator looks up its target by this ID string, so renaming the text box needs the
        ' same change here.
        __ctrl.ControlToValidate = "RecordingFolder"
        __ctrl.Display = ValidatorDisplay.None
        __ctrl.ErrorMessage = "Session Recording Folder is a required field"
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 6086, 212, False})
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control39() As LiteralControl
        Dim __ctrl As LiteralControl = New LiteralControl(vbCrLf & "        ")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 6298, 10, True})
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlRequiredFieldValidator3() As RequiredFieldValidator
        Dim __ctrl As RequiredFieldValidator = New RequiredFieldValidator()
        Me.RequiredFieldValidator3 = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "RequiredFieldValidator3"
        ' Catches an empty value, which the regular expression validator skips because it does not
        ' check empty input.
        __ctrl.ControlToValidate = "PurgeSessionRecordings"
        __ctrl.Display = ValidatorDisplay.None
        __ctrl.ErrorMessage = "Purge Recorded Sessions is a required field"
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 6308, 218, False})
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control40() As LiteralControl
        Dim __ctrl As LiteralControl = New LiteralControl(vbCrLf & "        ")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 6526, 10, True})
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlRegularExpressionValidator49() As RegularExpressionValidator
        Dim __ctrl As RegularExpressionValidator = New RegularExpressionValidator()
        Me.RegularExpressionValidator49 = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "RegularExpressionValidator49"
        ' Targets the same field as RequiredFieldValidator3; between them, empty input and
        ' non-digit input are both rejected.
        __ctrl.ControlToValidate = "PurgeSessionRecordings"
        __ctrl.Display = ValidatorDisplay.None
        ' The match must cover the whole text, so "30" and "0" pass, while "-5", "1.5" and "30
        ' days" fail.
        __ctrl.ValidationExpression = "\b\d+\b"
        ' The message reaches the user only through the summary message box, because Display is
        ' None.
        __ctrl.ErrorMessage = "Please enter a positive integer value for the Purge Recorded Sessions setting"
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 6536, 296, False})
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control41() As LiteralControl
        Dim __ctrl As LiteralControl = New LiteralControl(vbCrLf & "        ")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 6832, 10, True})
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlValidationSummary1() As ValidationSummary
        Dim __ctrl As ValidationSummary = New ValidationSummary()
        Me.ValidationSummary1 = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "ValidationSummary1"
        __ctrl.Height = New Unit(67, UnitType.Pixel)
        ' With ShowMessageBox True and ShowSummary False, failed validation shows one browser
        ' alert that lists each message, and no text is added to the page.
        __ctrl.ShowMessageBox = True
        __ctrl.ShowSummary = False
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 6842, 120, False})
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control42() As LiteralControl
        Dim __ctrl As LiteralControl = New LiteralControl(vbCrLf & vbCrLf & "        ")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 6962, 12, True})
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlRadAjaxPanel1() As Telerik.Web.UI.RadAjaxPanel
        Dim __ctrl As Telerik.Web.UI.RadAjaxPanel = New Telerik.Web.UI.RadAjaxPanel()
        Me.RadAjaxPanel1 = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "RadAjaxPanel1"
        Dim __ctrl1 As LiteralControl = Me.__BuildControl__control23()
        Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
        __parser.AddParsedSubObject(__ctrl1)
        ' Tab strip, then a literal, then multipage; this sequence keeps the whitespace between
        ' them to the single literal.
        Dim __ctrl2 As Telerik.Web.UI.RadTabStrip = Me.__BuildControlRadTabStrip1()
        __parser.AddParsedSubObject(__ctrl2)
        Dim __ctrl3 As LiteralControl = Me.__BuildControl__control26()
        __parser.AddParsedSubObject(__ctrl3)
        Dim __ctrl4 As Telerik.Web.UI.RadMultiPage = Me.__BuildControlRadMultiPage1()
        __parser.AddParsedSubObject(__ctrl4)
        Dim __ctrl5 As LiteralControl = Me.__BuildControl__control33()
        __parser.AddParsedSubObject(__ctrl5)
        ' Cancel is added before Save, so it renders on the left of the right-aligned button row.
        Dim __ctrl6 As LinkButton = Me.__BuildControlCancelButton()
        __parser.AddParsedSubObject(__ctrl6)
        Dim __ctrl7 As LiteralControl = Me.__BuildControl__control35()
        __parser.AddParsedSubObject(__ctrl7)
        Dim __ctrl8 As LinkButton = Me.__BuildControlSaveButton()
        __parser.AddParsedSubObject(__ctrl8)
        Dim __ctrl9 As LiteralControl = Me.__BuildControl__control37()
        __parser.AddParsedSubObject(__ctrl9)
        ' The validators come after the buttons and fields, inside the same panel as the controls
        ' they check; they are found by ID within the same naming container.
        Dim __ctrl10 As RequiredFieldValidator = Me.__BuildControlRequiredFieldValidator1()
        __parser.AddParsedSubObject(__ctrl10)
        Dim __ctrl11 As LiteralControl = Me.__BuildControl__control38()
        __parser.AddParsedSubObject(__ctrl11)
        Dim __ctrl12 As RequiredFieldValidator = Me.__BuildControlRequiredFieldValidator2()
        __parser.AddParsedSubObject(__ctrl12)
        Dim __ctrl13 As LiteralControl = Me.__BuildControl__control39()
        __parser.AddParsedSubObject(__ctrl13)
        Dim __ctrl14 As RequiredFieldValidator = Me.__BuildControlRequiredFieldValidator3()
        __parser.AddParsedSubObject(__ctrl14)
        Dim __ctrl15 As LiteralControl = Me.__BuildControl__control40()
        __parser.AddParsedSubObject(__ctrl15)
        Dim __ctrl16 As RegularExpressionValidator = Me.__BuildControlRegularExpressionValidator49()
        __parser.AddParsedSubObject(__ctrl16)
        Dim __ctrl17 As LiteralControl = Me.__BuildControl__control41()
        __parser.AddParsedSubObject(__ctrl17)
        ' The summary is added after all four validators; it gathers their messages when
        ' validation runs.
        Dim __ctrl18 As ValidationSummary = Me.__BuildControlValidationSummary1()
        __parser.AddParsedSubObject(__ctrl18)
        Dim __ctrl19 As LiteralControl = Me.__BuildControl__control42()
        __parser.AddParsedSubObject(__ctrl19)
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 2831, 4166, False})
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control43() As LiteralControl
        Dim __ctrl As LiteralControl = New LiteralControl(vbCrLf & "        </div>" & vbCrLf & "            </div>" & vbCrLf & "        ")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 6997, 46, True})
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlMainPanel() As Telerik.Web.UI.RadAjaxPanel
        Dim __ctrl As Telerik.Web.UI.RadAjaxPanel = New Telerik.Web.UI.RadAjaxPanel()
        Me.MainPanel = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "MainPanel"
        __ctrl.Width = New Unit(100, UnitType.Percentage)
        __ctrl.Height = New Unit(100, UnitType.Percentage)
        __ctrl.CssClass = "mainPanel"
        ' The literals opened and closed inside this panel carry the inner containers, so the div
        ' nesting depends on these children staying in order.
        Dim __ctrl1 As LiteralControl = Me.__BuildControl__control21()
        Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
        __parser.AddParsedSubObject(__ctrl1)
        Dim __ctrl2 As Image = Me.__BuildControlImage2()
        __parser.AddParsedSubObject(__ctrl2)
        Dim __ctrl3 As LiteralControl = Me.__BuildControl__control22()
        __parser.AddParsedSubObject(__ctrl3)
        ' The inner panel is nested inside MainPanel, so a refresh of RadAjaxPanel1 leaves the
        ' title and icon alone.
        Dim __ctrl4 As Telerik.Web.UI.RadAjaxPanel = Me.__BuildControlRadAjaxPanel1()
        __parser.AddParsedSubObject(__ctrl4)
        Dim __ctrl5 As LiteralControl = Me.__BuildControl__control43()
        __parser.AddParsedSubObject(__ctrl5)
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 2047, 5019, False})
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control44() As LiteralControl
        Dim __ctrl As LiteralControl = New LiteralControl(vbCrLf & "        </div>" & vbCrLf & "    ")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 7066, 22, True})
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlform1() As HtmlForm
        Dim __ctrl As HtmlForm = New HtmlForm()
        Me.form1 = __ctrl
        __ctrl.ID = "form1"
        Dim __ctrl1 As LiteralControl = Me.__BuildControl__control8()
        Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
        __parser.AddParsedSubObject(__ctrl1)
        ' Script manager first, then the AJAX manager; the manager needs the script manager to be
        ' present in the same form.
        Dim __ctrl2 As Telerik.Web.UI.RadScriptManager = Me.__BuildControlRadScriptManager1()
        __parser.AddParsedSubObject(__ctrl2)
        Dim __ctrl3 As LiteralControl = Me.__BuildControl__control9()
        __parser.AddParsedSubObject(__ctrl3)
        Dim __ctrl4 As Telerik.Web.UI.RadAjaxManager = Me.__BuildControlRadAjaxManager1()
        __parser.AddParsedSubObject(__ctrl4)
        Dim __ctrl5 As LiteralControl = Me.__BuildControl__control20()
        __parser.AddParsedSubObject(__ctrl5)
        ' All visible content sits inside MainPanel, between the opening container literal and the
        ' closing literal control44.
        Dim __ctrl6 As Telerik.Web.UI.RadAjaxPanel = Me.__BuildControlMainPanel()
        __parser.AddParsedSubObject(__ctrl6)
        Dim __ctrl7 As LiteralControl = Me.__BuildControl__control44()
        __parser.AddParsedSubObject(__ctrl7)
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 798, 6297, False})
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control45() As LiteralControl
        Dim __ctrl As LiteralControl = New LiteralControl(vbCrLf & "</body>" & vbCrLf & "</html>")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 7095, 18, True})
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Sub __BuildControlTree(ByVal __ctrl As admin_remotesessions_configuregateway_aspx)
        ' View state is always encrypted, whether or not any control asks for encryption.
        __ctrl.ViewStateEncryptionMode = ViewStateEncryptionMode.Always
        ' InitializeCulture runs before any control is built, so culture settings are already in
        ' place while the builders run.
        Me.InitializeCulture()
        Dim __ctrl1 As LiteralControl = Me.__BuildControl__control2()
        Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
        __parser.AddParsedSubObject(__ctrl1)
        Dim __ctrl2 As HtmlHead = Me.__BuildControlHead1()
        __parser.AddParsedSubObject(__ctrl2)
        Dim __ctrl3 As LiteralControl = Me.__BuildControl__control7()
        __parser.AddParsedSubObject(__ctrl3)
        Dim __ctrl4 As HtmlForm = Me.__BuildControlform1()
        __parser.AddParsedSubObject(__ctrl4)
        Dim __ctrl5 As LiteralControl = Me.__BuildControl__control45()
        __parser.AddParsedSubObject(__ctrl5)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub FrameworkInitialize()
        MyBase.FrameworkInitialize()
        Me.__BuildControlTree(Me)
        ' Registers the shared dependency list computed by the first constructor.
        Me.AddWrappedFileDependencies(admin_remotesessions_configuregateway_aspx.__fileDependencies)
        ' Enables request validation for this request's form, query string and cookie values,
        ' which are checked when they are first read.
        Me.Request.ValidateInput()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Overrides Function GetTypeHashCode() As Integer
        Return -722367297
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Overrides Sub ProcessRequest(ByVal context As System.Web.HttpContext)
        MyBase.ProcessRequest(context)
    End Sub
End Class
End Namespace
