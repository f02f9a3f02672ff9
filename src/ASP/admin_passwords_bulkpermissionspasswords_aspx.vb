' Builds and renders the bulk permissions administration page under the ASP namespace as a
' subclass of its code-behind class. Shared fields hold three trace methods, resolved once by
' reflection, plus a flag that lets only the first constructed instance load the string resource
' and file dependencies. Each builder function creates one control, sets its properties and
' usually passes it to a trace hook. The head builder adds its children in markup order, and two
' render delegates write slices of the shared resource text mixed with dynamic values. AJAX
' setting builders pair a postback source control with the controls that source refreshes
' afterwards.
Namespace ASP

    <System.Runtime.CompilerServices.CompilerGlobalScope()>
    Partial Public Class admin_passwords_bulkpermissionspasswords_aspx
        Inherits Global.admin_passwords_bulkpermissionspasswords

        ''' <summary>
        ''' Shared by every instance of the page type, so it flips to True once per application
        ''' domain. After that, later constructors skip the resource and dependency loading.
        ''' </summary>
        Private Shared __initialized As Boolean

        ''' <summary>
        ''' Shared field initializers run when the type is first used, before any constructor. All
        ''' three trace handles are resolved once and stay Nothing if the helper type cannot be
        ''' found.
        ''' </summary>
        Private Shared __PageInspector_SetTraceDataMethod As System.Reflection.MethodInfo = __PageInspector_LoadHelper("SetTraceData")

        Private Shared __PageInspector_BeginRenderTracingMethod As System.Reflection.MethodInfo = __PageInspector_LoadHelper("BeginRenderTracing")

        Private Shared __PageInspector_EndRenderTracingMethod As System.Reflection.MethodInfo = __PageInspector_LoadHelper("EndRenderTracing")

        <System.Diagnostics.DebuggerNonUserCode()>
        Public Sub New()
            MyBase.New()
            ' The path is set before the resource and dependency work below, and it is set on
            ' every instance, not only the first.
            Me.AppRelativeVirtualPath = "~/admin/passwords/bulkpermissionspasswords.aspx"
            ' Only the first instance reads the string resource. Later instances reuse the shared
            ' __stringResource, which every WriteUTF8ResourceString offset indexes into.
            If Not __initialized Then
                __stringResource = Me.ReadStringResource()
                ' A VB array bound of 1 gives two elements, indexes 0 and 1, which matches the two
                ' paths assigned below.
                Dim dependencies As String() = New String(1) {}
                dependencies(0) = "~/admin/passwords/bulkpermissionspasswords.aspx"
                dependencies(1) = "~/admin/passwords/bulkpermissionspasswords.aspx.vb"
                ' Wraps the markup file and its code-behind file as the page's file dependencies
                ' and stores them in the shared field.
                __fileDependencies = Me.GetWrappedFileDependencies(dependencies)
                __initialized = True
            End If
            ' ScriptTimeout is measured in seconds. It is reassigned on every construction, not
            ' just inside the first-instance block.
            Me.Server.ScriptTimeout = 30000000
        End Sub

        ''' <summary>
        ''' Returning False stops the page framework from binding lifecycle methods by name, such as
        ''' Page_Load. Handlers must therefore be attached explicitly.
        ''' </summary>
        Protected Overrides ReadOnly Property SupportAutoEvents As Boolean
            Get
                Return False
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control2() As System.Web.UI.LiteralControl
            ' Emits the leading line breaks, the doctype and the opening html tag as fixed text.
            Dim __ctrl As System.Web.UI.LiteralControl = New System.Web.UI.LiteralControl(vbCrLf & vbCrLf & "<!DOCTYPE html>" & vbCrLf & vbCrLf & "<html xmlns=""http://www.w3.org/1999/xhtml"">" & vbCrLf)
            ' The array of the control, Nothing, two integers and a flag is handed unchanged to
            ' the trace helper. When the helper was not resolved, the call does nothing.
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 237, 68, True})
            Return __ctrl
        End Function

        ''' <summary>
        ''' Looks the helper type up by its full assembly-qualified name and returns the public
        ''' method named by helperName, or Nothing.
        ''' </summary>
        Private Shared Function __PageInspector_LoadHelper(ByVal helperName As String) As System.Reflection.MethodInfo
            ' throwOnError is False, so an unloadable assembly yields Nothing instead of an
            ' exception. ignoreCase is False, so the name must match exactly.
            Dim helperType As System.Type = System.Type.GetType("Microsoft.VisualStudio.Web.PageInspector.Runtime.WebForms.TraceHelpers, Microsoft.VisualStudio.Web.PageInspector.Tracing, Version=15.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a", False, False)
            If helperType IsNot Nothing Then
                ' GetMethod returns Nothing when there is no public method of that name, so the
                ' shared field can be Nothing even when the type loads.
                Return helperType.GetMethod(helperName)
            End If
            Return Nothing
        End Function

        Private Sub __PageInspector_SetTraceData(ByVal parameters As Object())
            ' Because of this guard, tracing costs only the caller's array allocation when the
            ' helper is absent. Invoke gets Nothing as the target because the helper method is
            ' called as a shared (static) member.
            If __PageInspector_SetTraceDataMethod IsNot Nothing Then
                __PageInspector_SetTraceDataMethod.Invoke(Nothing, parameters)
            End If
        End Sub

        Private Sub __PageInspector_BeginRenderTracing(ByVal parameters As Object())
            ' Used in pairs with __PageInspector_EndRenderTracing around each individual write in
            ' the render delegates.
            If __PageInspector_BeginRenderTracingMethod IsNot Nothing Then
                __PageInspector_BeginRenderTracingMethod.Invoke(Nothing, parameters)
            End If
        End Sub

        Private Sub __PageInspector_EndRenderTracing(ByVal parameters As Object())
            ' Takes only the writer, which closes the span opened by the matching begin call.
            If __PageInspector_EndRenderTracingMethod IsNot Nothing Then
                __PageInspector_EndRenderTracingMethod.Invoke(Nothing, parameters)
            End If
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control3() As System.Web.UI.LiteralControl
            ' Inline stylesheet defining the .loadingImage float and padding and the .style1
            ' height. It is the first child added to the head.
            Dim __ctrl As System.Web.UI.LiteralControl = New System.Web.UI.LiteralControl(vbCrLf & vbCrLf & "<style type=""text/css"">" & vbCrLf & ".loadingImage" & vbCrLf & "{" & vbCrLf & "    float: left;" & vbCrLf & "    padding-top: 5px;" & vbCrLf & "    padding-left: 5px;" & vbCrLf & "}" & vbCrLf & ".style1" & vbCrLf & "    {" & vbCrLf & "        height: 25px;" & vbCrLf & "    }" & vbCrLf & "</style>" & vbCrLf)
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 337, 171, True})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control4() As System.Web.UI.HtmlControls.HtmlLink
            Dim __ctrl As System.Web.UI.HtmlControls.HtmlLink = New System.Web.UI.HtmlControls.HtmlLink()
            ' The "~/" prefix is application-relative, and HtmlLink resolves it against the
            ' application root when it renders.
            __ctrl.Href = "~/App_Themes/stylesheet-8000.css"
            ' Setting these through IAttributeAccessor makes them render as plain rel and type
            ' attributes on the link tag.
            CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("rel", "stylesheet")
            CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "text/css")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 508, 81, False})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control5() As System.Web.UI.LiteralControl
            ' Script tags with root-relative src paths, so they load from the site root regardless
            ' of this page's folder.
            Dim __ctrl As System.Web.UI.LiteralControl = New System.Web.UI.LiteralControl(vbCrLf & "<script type=""text/javascript"" src=""/App_JScript/jquery-1.12.4.min.js""></script>" & vbCrLf & "<script type=""text/javascript"" src=""/App_JScript/cs_library-8537.min.js""></script>" & vbCrLf)
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 589, 168, True})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control6() As System.Web.UI.HtmlControls.HtmlTitle
            ' No title text is assigned here. It is added as a head child so the head owns the
            ' page title.
            Dim __ctrl As System.Web.UI.HtmlControls.HtmlTitle = New System.Web.UI.HtmlControls.HtmlTitle()
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 757, 15, False})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControllitHead() As System.Web.UI.WebControls.Literal
            Dim __ctrl As System.Web.UI.WebControls.Literal = New System.Web.UI.WebControls.Literal()
            ' The page field is assigned before the ID, so code-behind can write head content
            ' through litHead.
            Me.litHead = __ctrl
            __ctrl.ID = "litHead"
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 774, 43, False})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control7() As Telerik.Web.UI.RadCodeBlock
            Dim __ctrl As Telerik.Web.UI.RadCodeBlock = New Telerik.Web.UI.RadCodeBlock()
            ' The render delegate replaces normal child rendering, so the code block's output
            ' comes entirely from __Render__control7 running against this page.
            __ctrl.SetRenderMethodDelegate(New System.Web.UI.RenderMethod(AddressOf Me.__Render__control7))
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 819, 980, False})
            Return __ctrl
        End Function

        ''' <summary>
        ''' Writes static text, then a resource URL, then more static text, in that order. The
        ''' tracing begin and end calls bracket each of the three writes.
        ''' </summary>
        Private Sub __Render__control7(ByVal __w As System.Web.UI.HtmlTextWriter, ByVal parameterContainer As System.Web.UI.Control)
            Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/admin/passwords/bulkpermissionspasswords.aspx", 856, 349, True})
            ' Writes 349 bytes starting at offset 0 of the page's UTF-8 resource. The next slice
            ' starts at 349, which is 0 plus 349, so the slices are contiguous and every later
            ' offset depends on the earlier lengths.
            Me.WriteUTF8ResourceString(__w, 0, 349, True)
            Me.__PageInspector_EndRenderTracing(New Object() {__w})
            Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/admin/passwords/bulkpermissionspasswords.aspx", 1205, 131, False})
            ' Asks the Telerik skin registrar for the URL of the Metro skin's embedded sprite
            ' image in the assembly that holds RadGrid. It writes that URL between the two static
            ' slices.
            __w.Write(Telerik.Web.SkinRegistrar.GetWebResourceUrl(Me.Page, GetType(Telerik.Web.UI.RadGrid), "Telerik.Web.UI.Skins.Metro.Common.radActionsSprite.png"))
            Me.__PageInspector_EndRenderTracing(New Object() {__w})
            Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/admin/passwords/bulkpermissionspasswords.aspx", 1336, 440, True})
            ' Offset 349 plus size 440 ends at 789, which is exactly where the RadCodeBlock2
            ' render resumes.
            Me.WriteUTF8ResourceString(__w, 349, 440, True)
            Me.__PageInspector_EndRenderTracing(New Object() {__w})
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlRadCodeBlock2() As Telerik.Web.UI.RadCodeBlock
            Dim __ctrl As Telerik.Web.UI.RadCodeBlock = New Telerik.Web.UI.RadCodeBlock()
            ' Assigned to the page field before the ID, the same way as litHead, so code-behind
            ' can reach the block.
            Me.RadCodeBlock2 = __ctrl
            __ctrl.ID = "RadCodeBlock2"
            __ctrl.SetRenderMethodDelegate(New System.Web.UI.RenderMethod(AddressOf Me.__RenderRadCodeBlock2))
            ' Traced after its render delegate is attached, so the traced control is already fully
            ' configured.
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 1801, 6622, False})
            Return __ctrl
        End Function

        ''' <summary>
        ''' Builds client script by alternating resource slices and literal fragments with the
        ''' ClientID of four list boxes.
        ''' </summary>
        Private Sub __RenderRadCodeBlock2(ByVal __w As System.Web.UI.HtmlTextWriter, ByVal parameterContainer As System.Web.UI.Control)
            Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/admin/passwords/bulkpermissionspasswords.aspx", 1857, 1515, True})
            ' Continues the resource from offset 789 for 1515 bytes, ending at 2304, where the
            ' final slice of this method begins.
            Me.WriteUTF8ResourceString(__w, 789, 1515, True)
            Me.__PageInspector_EndRenderTracing(New Object() {__w})
            Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/admin/passwords/bulkpermissionspasswords.aspx", 3372, 36, False})
            ' ClientID is the rendered element id. Under naming containers it can differ from the
            ' server ID, so writing it into the script lets the client-side $find lookup locate
            ' the component.
            __w.Write(SearchResultsListBox.ClientID)
            Me.__PageInspector_EndRenderTracing(New Object() {__w})
            Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/admin/passwords/bulkpermissionspasswords.aspx", 3408, 34, True})
            ' This fragment ends the quoted $find argument that holds the preceding client ID and
            ' starts the next assignment. In order, listBox2, listBox3 and listBox4 receive the
            ' view, modify and list admin list boxes.
            __w.Write(""");" & vbCrLf & "           listBox2 = $find(""")
            Me.__PageInspector_EndRenderTracing(New Object() {__w})
            Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/admin/passwords/bulkpermissionspasswords.aspx", 3442, 42, False})
            __w.Write(ViewPasswordsAccessListBox.ClientID)
            Me.__PageInspector_EndRenderTracing(New Object() {__w})
            Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/admin/passwords/bulkpermissionspasswords.aspx", 3484, 34, True})
            __w.Write(""");" & vbCrLf & "           listBox3 = $find(""")
            Me.__PageInspector_EndRenderTracing(New Object() {__w})
            Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/admin/passwords/bulkpermissionspasswords.aspx", 3518, 44, False})
            __w.Write(ModifyPasswordsAccessListBox.ClientID)
            Me.__PageInspector_EndRenderTracing(New Object() {__w})
            Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/admin/passwords/bulkpermissionspasswords.aspx", 3562, 34, True})
            __w.Write(""");" & vbCrLf & "           listBox4 = $find(""")
            Me.__PageInspector_EndRenderTracing(New Object() {__w})
            Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/admin/passwords/bulkpermissionspasswords.aspx", 3596, 38, False})
            __w.Write(ListAdminAccessListBox.ClientID)
            Me.__PageInspector_EndRenderTracing(New Object() {__w})
            Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/admin/passwords/bulkpermissionspasswords.aspx", 3634, 4766, True})
            ' The last slice runs from 2304 for 4766 bytes, ending at 7070. Changing any earlier
            ' slice length shifts this offset.
            Me.WriteUTF8ResourceString(__w, 2304, 4766, True)
            Me.__PageInspector_EndRenderTracing(New Object() {__w})
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlHead1() As System.Web.UI.HtmlControls.HtmlHead
            ' The constructor argument sets the tag name that HtmlHead renders.
            Dim __ctrl As System.Web.UI.HtmlControls.HtmlHead = New System.Web.UI.HtmlControls.HtmlHead("head")
            Me.Head1 = __ctrl
            __ctrl.ID = "Head1"
            ' Children are added in this order: style literal, stylesheet link, script literal,
            ' title, litHead, the sprite code block and RadCodeBlock2. Output follows the add
            ' order, so reordering these calls reorders the head markup.
            Dim __ctrl1 As System.Web.UI.LiteralControl = Me.__BuildControl__control3()
            Dim __ctrl2 As System.Web.UI.HtmlControls.HtmlLink
            Dim __ctrl3 As System.Web.UI.LiteralControl
            Dim __ctrl4 As System.Web.UI.HtmlControls.HtmlTitle
            Dim __ctrl5 As System.Web.UI.WebControls.Literal
            Dim __ctrl6 As Telerik.Web.UI.RadCodeBlock
            Dim __ctrl7 As Telerik.Web.UI.RadCodeBlock
            ' The children are added through IParserAccessor, which goes through the head's
            ' AddParsedSubObject handling rather than a direct Controls.Add.
            Dim __parser As System.Web.UI.IParserAccessor = __ctrl
            __parser.AddParsedSubObject(__ctrl1)
            __ctrl2 = Me.__BuildControl__control4()
            __parser.AddParsedSubObject(__ctrl2)
            __ctrl3 = Me.__BuildControl__control5()
            __parser.AddParsedSubObject(__ctrl3)
            __ctrl4 = Me.__BuildControl__control6()
            __parser.AddParsedSubObject(__ctrl4)
            __ctrl5 = Me.__BuildControllitHead()
            __parser.AddParsedSubObject(__ctrl5)
            __ctrl6 = Me.__BuildControl__control7()
            __parser.AddParsedSubObject(__ctrl6)
            __ctrl7 = Me.__BuildControlRadCodeBlock2()
            __parser.AddParsedSubObject(__ctrl7)
            ' The head is traced only after all seven children are attached.
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 305, 8127, False})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control8() As System.Web.UI.LiteralControl
            ' Opens the body element and its indentation as fixed text.
            Dim __ctrl As System.Web.UI.LiteralControl = New System.Web.UI.LiteralControl(vbCrLf & "<body>" & vbCrLf & "    ")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 8432, 14, True})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control9() As System.Web.UI.LiteralControl
            ' A whitespace-only literal that keeps the markup's line break and indentation before
            ' the script manager.
            Dim __ctrl As System.Web.UI.LiteralControl = New System.Web.UI.LiteralControl(vbCrLf & "    ")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 8478, 6, True})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlRadScriptManager1() As Telerik.Web.UI.RadScriptManager
            Dim __ctrl As Telerik.Web.UI.RadScriptManager = New Telerik.Web.UI.RadScriptManager()
            ' Assigned to the page field so code-behind can reach the script manager that drives
            ' the partial postbacks configured below.
            Me.RadScriptManager1 = __ctrl
            __ctrl.ID = "RadScriptManager1"
            ' AsyncPostBackTimeout is in seconds, so 3600 allows a partial postback to run for up
            ' to one hour.
            __ctrl.AsyncPostBackTimeout = 3600
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 8484, 119, False})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control10() As System.Web.UI.LiteralControl
            ' Whitespace literal following the script manager.
            Dim __ctrl As System.Web.UI.LiteralControl = New System.Web.UI.LiteralControl(vbCrLf & "        ")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 8603, 10, True})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control14() As Telerik.Web.UI.AjaxUpdatedControl
            Dim __ctrl As Telerik.Web.UI.AjaxUpdatedControl = New Telerik.Web.UI.AjaxUpdatedControl()
            ' Inline render mode wraps the refreshed control in a span rather than a div. None of
            ' the AjaxUpdatedControl builders call the trace hook.
            __ctrl.ControlID = "AvailablePasswordLists"
            __ctrl.UpdatePanelRenderMode = System.Web.UI.UpdatePanelRenderMode.Inline
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control15() As Telerik.Web.UI.AjaxUpdatedControl
            Dim __ctrl As Telerik.Web.UI.AjaxUpdatedControl = New Telerik.Web.UI.AjaxUpdatedControl()
            __ctrl.ControlID = "ViewPasswordsAccessListBox"
            __ctrl.UpdatePanelRenderMode = System.Web.UI.UpdatePanelRenderMode.Inline
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control16() As Telerik.Web.UI.AjaxUpdatedControl
            Dim __ctrl As Telerik.Web.UI.AjaxUpdatedControl = New Telerik.Web.UI.AjaxUpdatedControl()
            __ctrl.ControlID = "ModifyPasswordsAccessListBox"
            __ctrl.UpdatePanelRenderMode = System.Web.UI.UpdatePanelRenderMode.Inline
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control17() As Telerik.Web.UI.AjaxUpdatedControl
            Dim __ctrl As Telerik.Web.UI.AjaxUpdatedControl = New Telerik.Web.UI.AjaxUpdatedControl()
            __ctrl.ControlID = "ListAdminAccessListBox"
            __ctrl.UpdatePanelRenderMode = System.Web.UI.UpdatePanelRenderMode.Inline
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control18() As Telerik.Web.UI.AjaxUpdatedControl
            Dim __ctrl As Telerik.Web.UI.AjaxUpdatedControl = New Telerik.Web.UI.AjaxUpdatedControl()
            ' One of three hidden counterparts to the visible access list boxes. These are
            ' refreshed by the same source so both sets stay in step after a search postback.
            __ctrl.ControlID = "Hidden_ViewPasswordsAccessListBox"
            __ctrl.UpdatePanelRenderMode = System.Web.UI.UpdatePanelRenderMode.Inline
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control19() As Telerik.Web.UI.AjaxUpdatedControl
            Dim __ctrl As Telerik.Web.UI.AjaxUpdatedControl = New Telerik.Web.UI.AjaxUpdatedControl()
            __ctrl.ControlID = "Hidden_ModifyPasswordsAccessListBox"
            __ctrl.UpdatePanelRenderMode = System.Web.UI.UpdatePanelRenderMode.Inline
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control20() As Telerik.Web.UI.AjaxUpdatedControl
            Dim __ctrl As Telerik.Web.UI.AjaxUpdatedControl = New Telerik.Web.UI.AjaxUpdatedControl()
            __ctrl.ControlID = "Hidden_ListAdminAccessListBox"
            __ctrl.UpdatePanelRenderMode = System.Web.UI.UpdatePanelRenderMode.Inline
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control13(ByVal __ctrl As Telerik.Web.UI.AjaxUpdatedControlsCollection)
            Dim __ctrl1 As Telerik.Web.UI.AjaxUpdatedControl = Me.__BuildControl__control14()
            __ctrl.Add(__ctrl1)
            Dim __ctrl2 As Telerik.Web.UI.AjaxUpdatedControl = Me.__BuildControl__control15()
            __ctrl.Add(__ctrl2)
            Dim __ctrl3 As Telerik.Web.UI.AjaxUpdatedControl = Me.__BuildControl__control16()
            __ctrl.Add(__ctrl3)
            Dim __ctrl4 As Telerik.Web.UI.AjaxUpdatedControl = Me.__BuildControl__control17()
            __ctrl.Add(__ctrl4)
            Dim __ctrl5 As Telerik.Web.UI.AjaxUpdatedControl = Me.__BuildControl__control18()
            __ctrl.Add(__ctrl5)
            Dim __ctrl6 As Telerik.Web.UI.AjaxUpdatedControl = Me.__BuildControl__control19()
            __ctrl.Add(__ctrl6)
            Dim __ctrl7 As Telerik.Web.UI.AjaxUpdatedControl = Me.__BuildControl__control20()
            __ctrl.Add(__ctrl7)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control12() As Telerik.Web.UI.AjaxSetting
            Dim __ctrl As Telerik.Web.UI.AjaxSetting = New Telerik.Web.UI.AjaxSetting()
            ' An AJAX postback from SearchResultsListBox refreshes all seven controls that
            ' __BuildControl__control13 adds.
            __ctrl.AjaxControlID = "SearchResultsListBox"
            ' UpdatedControls is filled in place, so the helper takes the setting's own collection
            ' instead of returning a new one.
            Me.__BuildControl__control13(__ctrl.UpdatedControls)
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control23() As Telerik.Web.UI.AjaxUpdatedControl
            Dim __ctrl As Telerik.Web.UI.AjaxUpdatedControl = New Telerik.Web.UI.AjaxUpdatedControl()
            ' Each button setting builds its own MainPanel entry through a separate builder, so no
            ' two settings share an AjaxUpdatedControl instance.
            __ctrl.ControlID = "MainPanel"
            __ctrl.UpdatePanelRenderMode = System.Web.UI.UpdatePanelRenderMode.Inline
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control22(ByVal __ctrl As Telerik.Web.UI.AjaxUpdatedControlsCollection)
            Dim __ctrl1 As Telerik.Web.UI.AjaxUpdatedControl = Me.__BuildControl__control23()
            __ctrl.Add(__ctrl1)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control21() As Telerik.Web.UI.AjaxSetting
            Dim __ctrl As Telerik.Web.UI.AjaxSetting = New Telerik.Web.UI.AjaxSetting()
            ' A postback from GrantViewButton refreshes only MainPanel.
            __ctrl.AjaxControlID = "GrantViewButton"
            Me.__BuildControl__control22(__ctrl.UpdatedControls)
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control26() As Telerik.Web.UI.AjaxUpdatedControl
            Dim __ctrl As Telerik.Web.UI.AjaxUpdatedControl = New Telerik.Web.UI.AjaxUpdatedControl()
            __ctrl.ControlID = "MainPanel"
            __ctrl.UpdatePanelRenderMode = System.Web.UI.UpdatePanelRenderMode.Inline
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control25(ByVal __ctrl As Telerik.Web.UI.AjaxUpdatedControlsCollection)
            Dim __ctrl1 As Telerik.Web.UI.AjaxUpdatedControl = Me.__BuildControl__control26()
            __ctrl.Add(__ctrl1)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control24() As Telerik.Web.UI.AjaxSetting
            Dim __ctrl As Telerik.Web.UI.AjaxSetting = New Telerik.Web.UI.AjaxSetting()
            ' RevokeViewButton mirrors the grant setting and likewise refreshes only MainPanel.
            __ctrl.AjaxControlID = "RevokeViewButton"
            Me.__BuildControl__control25(__ctrl.UpdatedControls)
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control29() As Telerik.Web.UI.AjaxUpdatedControl
            Dim __ctrl As Telerik.Web.UI.AjaxUpdatedControl = New Telerik.Web.UI.AjaxUpdatedControl()
            __ctrl.ControlID = "MainPanel"
            __ctrl.UpdatePanelRenderMode = System.Web.UI.UpdatePanelRenderMode.Inline
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control28(ByVal __ctrl As Telerik.Web.UI.AjaxUpdatedControlsCollection)
            Dim __ctrl1 As Telerik.Web.UI.AjaxUpdatedControl = Me.__BuildControl__control29()
            __ctrl.Add(__ctrl1)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control27() As Telerik.Web.UI.AjaxSetting
            Dim __ctrl As Telerik.Web.UI.AjaxSetting = New Telerik.Web.UI.AjaxSetting()
            ' GrantModifyButton refreshes MainPanel through the entry built by
            ' __BuildControl__control29.
            __ctrl.AjaxControlID = "GrantModifyButton"
            Me.__BuildControl__control28(__ctrl.UpdatedControls)
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control32() As Telerik.Web.UI.AjaxUpdatedControl
            Dim __ctrl As Telerik.Web.UI.AjaxUpdatedControl = New Telerik.Web.UI.AjaxUpdatedControl()
            __ctrl.ControlID = "MainPanel"
            __ctrl.UpdatePanelRenderMode = System.Web.UI.UpdatePanelRenderMode.Inline
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control31(ByVal __ctrl As Telerik.Web.UI.AjaxUpdatedControlsCollection)
            Dim __ctrl1 As Telerik.Web.UI.AjaxUpdatedControl = Me.__BuildControl__control32()
            __ctrl.Add(__ctrl1)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control30() As Telerik.Web.UI.AjaxSetting
            Dim __ctrl As Telerik.Web.UI.AjaxSetting = New Telerik.Web.UI.AjaxSetting()
            ' RevokeModifyButton refreshes MainPanel through the entry built by
            ' __BuildControl__control32.
            __ctrl.AjaxControlID = "RevokeModifyButton"
            Me.__BuildControl__control31(__ctrl.UpdatedControls)
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control35() As Telerik.Web.UI.AjaxUpdatedControl
            Dim __ctrl As Telerik.Web.UI.AjaxUpdatedControl = New Telerik.Web.UI.AjaxUpdatedControl()
            __ctrl.ControlID = "MainPanel"
            __ctrl.UpdatePanelRenderMode = System.Web.UI.UpdatePanelRenderMode.Inline
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control34(ByVal __ctrl As Telerik.Web.UI.AjaxUpdatedControlsCollection)
            Dim __ctrl1 As Telerik.Web.UI.AjaxUpdatedControl = Me.__BuildControl__control35()
            __ctrl.Add(__ctrl1)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control33() As Telerik.Web.UI.AjaxSetting
            Dim __ctrl As Telerik.Web.UI.AjaxSetting = New Telerik.Web.UI.AjaxSetting()
            ' GrantListAdminButton refreshes MainPanel through the entry built by
            ' __BuildControl__control35.
            __ctrl.AjaxControlID = "GrantListAdminButton"
            Me.__BuildControl__control34(__ctrl.UpdatedControls)
            Return __ctrl
        End Function

    End Class

End Namespace
