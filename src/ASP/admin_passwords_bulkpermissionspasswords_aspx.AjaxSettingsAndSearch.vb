Option Strict On
Option Explicit On


Namespace ASP
Partial Public Class admin_passwords_bulkpermissionspasswords_aspx
    Inherits Global.admin_passwords_bulkpermissionspasswords

    ''' <summary>
    ''' Builds the one updated-control entry used by the RevokeListAdminButton setting. MainPanel is
    ''' the control that gets refreshed. The Inline render mode makes the AJAX wrapper around the
    ''' panel render as an inline span rather than a block div, so the wrapper does not add its own
    ''' line break to the layout.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control38() As Global.Telerik.Web.UI.AjaxUpdatedControl
        Dim ctrl As Global.Telerik.Web.UI.AjaxUpdatedControl
        ctrl = New Global.Telerik.Web.UI.AjaxUpdatedControl()
        ctrl.ControlID = "MainPanel"
        ctrl.UpdatePanelRenderMode = Global.System.Web.UI.UpdatePanelRenderMode.Inline
        Return ctrl
    End Function

    ''' <summary>
    ''' Fills the UpdatedControls collection owned by the setting that control36 creates. The
    ''' collection gets exactly one entry, MainPanel, so a RevokeListAdminButton request re-renders
    ''' that panel and nothing else through this setting.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control37(ByVal __ctrl As Global.Telerik.Web.UI.AjaxUpdatedControlsCollection)
        Dim updatedControl As Global.Telerik.Web.UI.AjaxUpdatedControl = Me.__BuildControl__control38()
        __ctrl.Add(updatedControl)
    End Sub

    ''' <summary>
    ''' Declares that an AJAX request started by RevokeListAdminButton refreshes MainPanel. Both IDs
    ''' are plain strings matched at runtime, so they must stay equal to the control IDs used in the
    ''' page markup.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control36() As Global.Telerik.Web.UI.AjaxSetting
        Dim ctrl As Global.Telerik.Web.UI.AjaxSetting
        ctrl = New Global.Telerik.Web.UI.AjaxSetting()
        ' The initiator is named by its server ID string, not by a field reference.
        ctrl.AjaxControlID = "RevokeListAdminButton"
        Me.__BuildControl__control37(ctrl.UpdatedControls)
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds a second, separate MainPanel entry for the SearchButton setting. Each setting gets
    ''' its own AjaxUpdatedControl instance rather than sharing the one built in control38.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control41() As Global.Telerik.Web.UI.AjaxUpdatedControl
        Dim ctrl As Global.Telerik.Web.UI.AjaxUpdatedControl
        ctrl = New Global.Telerik.Web.UI.AjaxUpdatedControl()
        ctrl.ControlID = "MainPanel"
        ctrl.UpdatePanelRenderMode = Global.System.Web.UI.UpdatePanelRenderMode.Inline
        Return ctrl
    End Function

    ''' <summary>
    ''' Adds the MainPanel entry to the SearchButton setting's collection.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control40(ByVal __ctrl As Global.Telerik.Web.UI.AjaxUpdatedControlsCollection)
        Dim updatedControl As Global.Telerik.Web.UI.AjaxUpdatedControl = Me.__BuildControl__control41()
        __ctrl.Add(updatedControl)
    End Sub

    ''' <summary>
    ''' Declares that a SearchButton click refreshes MainPanel through AJAX instead of a full page
    ''' postback. This setting is what turns the image button's normal postback into a partial
    ''' update of the panel.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control39() As Global.Telerik.Web.UI.AjaxSetting
        Dim ctrl As Global.Telerik.Web.UI.AjaxSetting
        ctrl = New Global.Telerik.Web.UI.AjaxSetting()
        ctrl.AjaxControlID = "SearchButton"
        Me.__BuildControl__control40(ctrl.UpdatedControls)
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds a third, separate MainPanel entry, this one for the CountdownTimerRadioList setting.
    ''' It is configured identically to the other two MainPanel entries, including the Inline render
    ''' mode.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control44() As Global.Telerik.Web.UI.AjaxUpdatedControl
        Dim ctrl As Global.Telerik.Web.UI.AjaxUpdatedControl
        ctrl = New Global.Telerik.Web.UI.AjaxUpdatedControl()
        ctrl.ControlID = "MainPanel"
        ctrl.UpdatePanelRenderMode = Global.System.Web.UI.UpdatePanelRenderMode.Inline
        Return ctrl
    End Function

    ''' <summary>
    ''' Adds the MainPanel entry to the CountdownTimerRadioList setting's collection.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control43(ByVal __ctrl As Global.Telerik.Web.UI.AjaxUpdatedControlsCollection)
        Dim updatedControl As Global.Telerik.Web.UI.AjaxUpdatedControl = Me.__BuildControl__control44()
        __ctrl.Add(updatedControl)
    End Sub

    ''' <summary>
    ''' Makes a postback from CountdownTimerRadioList refresh MainPanel. The radio list's ID only
    ''' has to match a control somewhere on the page when the manager runs.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control42() As Global.Telerik.Web.UI.AjaxSetting
        Dim ctrl As Global.Telerik.Web.UI.AjaxSetting
        ctrl = New Global.Telerik.Web.UI.AjaxSetting()
        ctrl.AjaxControlID = "CountdownTimerRadioList"
        Me.__BuildControl__control43(ctrl.UpdatedControls)
        Return ctrl
    End Function

    ''' <summary>
    ''' Unlike the other three entries, this one targets SaveButton itself rather than MainPanel.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control47() As Global.Telerik.Web.UI.AjaxUpdatedControl
        Dim ctrl As Global.Telerik.Web.UI.AjaxUpdatedControl
        ctrl = New Global.Telerik.Web.UI.AjaxUpdatedControl()
        ctrl.ControlID = "SaveButton"
        ctrl.UpdatePanelRenderMode = Global.System.Web.UI.UpdatePanelRenderMode.Inline
        Return ctrl
    End Function

    ''' <summary>
    ''' Adds the SaveButton entry to the collection of the SaveButton setting.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control46(ByVal __ctrl As Global.Telerik.Web.UI.AjaxUpdatedControlsCollection)
        Dim updatedControl As Global.Telerik.Web.UI.AjaxUpdatedControl = Me.__BuildControl__control47()
        __ctrl.Add(updatedControl)
    End Sub

    ''' <summary>
    ''' A SaveButton request re-renders only the button itself. Changes the server makes to
    ''' MainPanel during a save are not sent back through this setting.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control45() As Global.Telerik.Web.UI.AjaxSetting
        Dim ctrl As Global.Telerik.Web.UI.AjaxSetting
        ctrl = New Global.Telerik.Web.UI.AjaxSetting()
        ctrl.AjaxControlID = "SaveButton"
        Me.__BuildControl__control46(ctrl.UpdatedControls)
        Return ctrl
    End Function

    ''' <summary>
    ''' Fills the manager's AjaxSettings with ten settings in a fixed order. The first six come from
    ''' control12, control21, control24, control27, control30 and control33. The last four are the
    ''' RevokeListAdminButton, SearchButton, CountdownTimerRadioList and SaveButton settings built
    ''' above. Each builder call returns a new AjaxSetting, so calling this twice would add
    ''' duplicates.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control11(ByVal __ctrl As Global.Telerik.Web.UI.AjaxSettingsCollection)
        Dim setting1 As Global.Telerik.Web.UI.AjaxSetting = Me.__BuildControl__control12()
        __ctrl.Add(setting1)
        Dim setting2 As Global.Telerik.Web.UI.AjaxSetting = Me.__BuildControl__control21()
        __ctrl.Add(setting2)
        Dim setting3 As Global.Telerik.Web.UI.AjaxSetting = Me.__BuildControl__control24()
        __ctrl.Add(setting3)
        Dim setting4 As Global.Telerik.Web.UI.AjaxSetting = Me.__BuildControl__control27()
        __ctrl.Add(setting4)
        Dim setting5 As Global.Telerik.Web.UI.AjaxSetting = Me.__BuildControl__control30()
        __ctrl.Add(setting5)
        Dim setting6 As Global.Telerik.Web.UI.AjaxSetting = Me.__BuildControl__control33()
        __ctrl.Add(setting6)
        Dim setting7 As Global.Telerik.Web.UI.AjaxSetting = Me.__BuildControl__control36()
        __ctrl.Add(setting7)
        Dim setting8 As Global.Telerik.Web.UI.AjaxSetting = Me.__BuildControl__control39()
        __ctrl.Add(setting8)
        Dim setting9 As Global.Telerik.Web.UI.AjaxSetting = Me.__BuildControl__control42()
        __ctrl.Add(setting9)
        Dim setting10 As Global.Telerik.Web.UI.AjaxSetting = Me.__BuildControl__control45()
        __ctrl.Add(setting10)
    End Sub

    ''' <summary>
    ''' Creates the page's AJAX manager. The RadAjaxManager1 field is assigned before any
    ''' configuration, so page code sees this same instance. ApplyStyleSheetSkin runs before the
    ''' explicit property values, so those values override anything the theme's stylesheet skin
    ''' sets.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlRadAjaxManager1() As Global.Telerik.Web.UI.RadAjaxManager
        Dim ctrl As Global.Telerik.Web.UI.RadAjaxManager
        ctrl = New Global.Telerik.Web.UI.RadAjaxManager()
        Me.RadAjaxManager1 = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "RadAjaxManager1"
        ' AsyncPostBackTimeout is passed as the string "3600" through IAttributeAccessor, the way
        ' an untyped markup attribute is set, rather than through a typed property assignment.
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("AsyncPostBackTimeout", "3600")
        ' The settings are attached after the ID is set and before the tracing call, so the
        ' manager is fully configured when it is returned to its parent builder.
        Me.__BuildControl__control11(ctrl.AjaxSettings)
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 8613, 3746, False})
        Return ctrl
    End Function

    ''' <summary>
    ''' Literal markup that opens the outerPageContainer div. The closing tag comes from a later
    ''' literal, so the literal controls must stay in their tree order or the HTML nesting breaks.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control48() As Global.System.Web.UI.LiteralControl
        Dim ctrl As Global.System.Web.UI.LiteralControl
        ctrl = New Global.System.Web.UI.LiteralControl(vbCrLf & "    <div id=""outerPageContainer"" class=""outerPageContainer"">" & vbCrLf & "        ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 12359, 72, True})
        Return ctrl
    End Function

    ''' <summary>
    ''' Opens three nested divs: innerPageContainer, paddingContainer and title. The title div stays
    ''' open so that Image2 renders inside it; control50 closes it.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control49() As Global.System.Web.UI.LiteralControl
        Dim ctrl As Global.System.Web.UI.LiteralControl
        ctrl = New Global.System.Web.UI.LiteralControl(vbCrLf & "        <div id=""innerPageContainer"" class=""innerPageContainer"" style=""overflow: visible;"">" & vbCrLf & "<div id=""paddingContainer"" class=""paddingContainer"">" & vbCrLf & "    <div class=""title"">")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 12531, 172, True})
        Return ctrl
    End Function

    ''' <summary>
    ''' Icon shown inside the title div. The "~/" prefix is resolved against the application root
    ''' when the image renders. The fixed Baseline alignment lines the icon up with the title text.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlImage2() As Global.System.Web.UI.WebControls.Image
        Dim ctrl As Global.System.Web.UI.WebControls.Image
        ctrl = New Global.System.Web.UI.WebControls.Image()
        Me.Image2 = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "Image2"
        ctrl.ImageUrl = "~/images/black-bulk-permissions-16.png"
        ctrl.ImageAlign = Global.System.Web.UI.WebControls.ImageAlign.Baseline
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 12703, 112, False})
        Return ctrl
    End Function

    ''' <summary>
    ''' Closes the title div and writes the static introduction. It then opens a table, row and cell
    ''' that are left open for the tab strip and the content that follows.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control50() As Global.System.Web.UI.LiteralControl
        Dim ctrl As Global.System.Web.UI.LiteralControl
        ctrl = New Global.System.Web.UI.LiteralControl("&nbsp;&nbsp;Administer Bulk Permissions for Individual Passwords</div> " & vbCrLf & "    <div class=""line"" style=""width: 470px;""></div>  " & vbCrLf & vbCrLf & "    This screen allows you to apply permissions to more than one individual password record at a time for a User or Security Group. This does not affect permissions for any Password Lists." & vbCrLf & "    <br /><br />" & vbCrLf & "    Administering Bulk Permissions is a three step process - 1. Search for a User or Security Group, 2. Apply new or modify existing permissions, and 3. Save the changes." & vbCrLf & "    <br /><br />" & vbCrLf & "    " & vbCrLf & "    <table border=""0"">" & vbCrLf & "        <tr>" & vbCrLf & "                <td>" & vbCrLf & "                ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 12815, 609, True})
        Return ctrl
    End Function

    ''' <summary>
    ''' First tab. Because it is added first and the strip's SelectedIndex is 0, "Access
    ''' Permissions" is the tab shown when the page first loads.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control52() As Global.Telerik.Web.UI.RadTab
        Dim ctrl As Global.Telerik.Web.UI.RadTab
        ctrl = New Global.Telerik.Web.UI.RadTab()
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.Text = "Access Permissions"
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 13637, 59, False})
        Return ctrl
    End Function

    ''' <summary>
    ''' Second tab, at index 1. It is never preselected here.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control53() As Global.Telerik.Web.UI.RadTab
        Dim ctrl As Global.Telerik.Web.UI.RadTab
        ctrl = New Global.Telerik.Web.UI.RadTab()
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.Text = "Time Based Access"
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 13718, 58, False})
        Return ctrl
    End Function

    ''' <summary>
    ''' The order of the two Add calls sets the tab indexes: Access Permissions is 0 and Time Based
    ''' Access is 1. Swapping them would change which tab SelectedIndex 0 picks and which page view
    ''' of RadMultiPage1 each tab shows, since tabs without an explicit page view ID map to page
    ''' views by index.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control51(ByVal __ctrl As Global.Telerik.Web.UI.RadTabCollection)
        Dim accessTab As Global.Telerik.Web.UI.RadTab = Me.__BuildControl__control52()
        __ctrl.Add(accessTab)
        Dim timeTab As Global.Telerik.Web.UI.RadTab = Me.__BuildControl__control53()
        __ctrl.Add(timeTab)
    End Sub

    ''' <summary>
    ''' Tab strip bound to RadMultiPage1 by its ID string. CausesValidation is False, so switching
    ''' tabs posts back without running the page's validators. The width is fixed at 978 pixels.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlRadTabStrip1() As Global.Telerik.Web.UI.RadTabStrip
        Dim ctrl As Global.Telerik.Web.UI.RadTabStrip
        ctrl = New Global.Telerik.Web.UI.RadTabStrip()
        Me.RadTabStrip1 = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "RadTabStrip1"
        ctrl.Orientation = Global.Telerik.Web.UI.TabStripOrientation.HorizontalTop
        ' Index 0 is the Access Permissions tab added first in control51.
        ctrl.SelectedIndex = 0
        ctrl.MultiPageID = "RadMultiPage1"
        ctrl.Skin = "Metro"
        ctrl.Width = New Global.System.Web.UI.WebControls.Unit(978.0, Global.System.Web.UI.WebControls.UnitType.Pixel)
        ctrl.CausesValidation = False
        Me.__BuildControl__control51(ctrl.Tabs)
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 13424, 401, False})
        Return ctrl
    End Function

    ''' <summary>
    ''' Whitespace-only literal placed between the tab strip and the content that follows.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control54() As Global.System.Web.UI.LiteralControl
        Dim ctrl As Global.System.Web.UI.LiteralControl
        ctrl = New Global.System.Web.UI.LiteralControl(vbCrLf & vbTab & vbTab & "    " & vbCrLf & vbTab & vbTab & "    ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 13825, 16, True})
        Return ctrl
    End Function

    ''' <summary>
    ''' Writes an HTML comment that marks where the access permissions content starts in the
    ''' rendered page.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control55() As Global.System.Web.UI.LiteralControl
        Dim ctrl As Global.System.Web.UI.LiteralControl
        ctrl = New Global.System.Web.UI.LiteralControl(vbCrLf & vbCrLf & "            <!-- Start of AccessPermissionsPage -->" & vbCrLf & vbTab & vbTab & "        ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 13948, 67, True})
        Return ctrl
    End Function

    ''' <summary>
    ''' Opens a padded content div. A width of 950 pixels plus 10 pixels of padding on each side
    ''' gives 970 pixels, which still fits inside the 978-pixel tab strip width.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control56() As Global.System.Web.UI.LiteralControl
        Dim ctrl As Global.System.Web.UI.LiteralControl
        ctrl = New Global.System.Web.UI.LiteralControl(vbCrLf & vbCrLf & vbTab & "                 <div style=""padding: 10px; padding-top: 25px; width: 950px;"">" & vbCrLf & "                     ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 14078, 106, True})
        Return ctrl
    End Function

    ''' <summary>
    ''' Code block whose output comes from __RenderRadCodeBlock1, set through
    ''' SetRenderMethodDelegate. The text is therefore built while the page renders, after postback
    ''' events have run, and reflects the session value at that moment.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlRadCodeBlock1() As Global.Telerik.Web.UI.RadCodeBlock
        Dim ctrl As Global.Telerik.Web.UI.RadCodeBlock
        ctrl = New Global.Telerik.Web.UI.RadCodeBlock()
        Me.RadCodeBlock1 = ctrl
        ctrl.ID = "RadCodeBlock1"
        ' Registers the delegate so the block's own child list is not used for output.
        ctrl.SetRenderMethodDelegate(New Global.System.Web.UI.RenderMethod(AddressOf Me.__RenderRadCodeBlock1))
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 14184, 348, False})
        Return ctrl
    End Function

    ''' <summary>
    ''' Writes the instruction sentence in three pieces. Each write is wrapped in a Begin/End
    ''' render-tracing pair. The first and last pieces are fixed text, and the middle piece is the
    ''' current password list name taken from the session.
    ''' </summary>
    Private Sub __RenderRadCodeBlock1(ByVal __w As Global.System.Web.UI.HtmlTextWriter, ByVal parameterContainer As Global.System.Web.UI.Control)
        Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/admin/passwords/bulkpermissionspasswords.aspx", 14240, 152, True})
        __w.Write(vbCrLf & "                     Search for an appropriate user or security group, and apply the required permissions for passwords in the Password List <strong>'")
        Me.__PageInspector_EndRenderTracing(New Object() {__w})
        Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/admin/passwords/bulkpermissionspasswords.aspx", 14392, 53, False})
        ' The session value is HTML-encoded so markup characters in the list name show as text
        ' inside the strong element. For example, a list named A<B> is written as A&lt;B&gt;
        ' rather than as a tag.
        __w.Write(Global.System.Web.HttpUtility.HtmlEncode(Session("PasswordList")))
        Me.__PageInspector_EndRenderTracing(New Object() {__w})
        Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/admin/passwords/bulkpermissionspasswords.aspx", 14445, 64, True})
        __w.Write("'</strong> (use * to search for all)." & vbCrLf & "                         ")
        Me.__PageInspector_EndRenderTracing(New Object() {__w})
    End Sub

    ''' <summary>
    ''' Opens the filter table and its first row, labelled Site Location. The third cell is left
    ''' open for the Sites combo box.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control57() As Global.System.Web.UI.LiteralControl
        Dim ctrl As Global.System.Web.UI.LiteralControl
        ctrl = New Global.System.Web.UI.LiteralControl(vbCrLf & "                       <br /><br />" & vbCrLf & "                    <table style=""padding-bottom: 10px;"">" & vbCrLf & "                    <tr>" & vbCrLf & "                        <td style=""width: 75px; vertical-align: top;"">Site Location</td>" & vbCrLf & "                        <td style=""width: 10px; vertical-align: top;"">&nbsp;:&nbsp;</td>" & vbCrLf & "                        <td style=""vertical-align: top;"">" & vbCrLf & "                            ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 14532, 391, True})
        Return ctrl
    End Function

    ''' <summary>
    ''' Site selector. AutoPostBack makes a selection post back immediately. The Contains filter
    ''' keeps any item whose text includes the typed characters anywhere, so typing "ffi" keeps
    ''' "Office". AllowCustomText False limits the value to listed items, and MarkFirstMatch False
    ''' stops the first match from being highlighted automatically.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlSites() As Global.Telerik.Web.UI.RadComboBox
        Dim ctrl As Global.Telerik.Web.UI.RadComboBox
        ctrl = New Global.Telerik.Web.UI.RadComboBox()
        Me.Sites = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "Sites"
        ctrl.Skin = "Metro"
        ctrl.Width = New Global.System.Web.UI.WebControls.Unit(420.0, Global.System.Web.UI.WebControls.UnitType.Pixel)
        ctrl.MaxHeight = New Global.System.Web.UI.WebControls.Unit(300.0, Global.System.Web.UI.WebControls.UnitType.Pixel)
        ' The box width and the dropdown width are both 420 pixels so the list lines up under the
        ' box. MaxHeight caps the open list at 300 pixels.
        ctrl.DropDownWidth = New Global.System.Web.UI.WebControls.Unit(420.0, Global.System.Web.UI.WebControls.UnitType.Pixel)
        ctrl.NoWrap = True
        ctrl.AutoPostBack = True
        ctrl.CausesValidation = False
        ctrl.Filter = Global.Telerik.Web.UI.RadComboBoxFilter.Contains
        ctrl.AllowCustomText = False
        ctrl.MarkFirstMatch = False
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 14923, 333, False})
        Return ctrl
    End Function

    ''' <summary>
    ''' Closes the Site Location row and opens the Search row's label cell.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control58() As Global.System.Web.UI.LiteralControl
        Dim ctrl As Global.System.Web.UI.LiteralControl
        ctrl = New Global.System.Web.UI.LiteralControl(vbCrLf & "                        </td>" & vbCrLf & "                    </tr>" & vbCrLf & "                    <tr>" & vbCrLf & "                        <td style=""vertical-align: middle;"">")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 15256, 146, True})
        Return ctrl
    End Function

    ''' <summary>
    ''' Label for the search row; its text is fixed at "Search".
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlLabel9() As Global.System.Web.UI.WebControls.Label
        Dim ctrl As Global.System.Web.UI.WebControls.Label
        ctrl = New Global.System.Web.UI.WebControls.Label()
        Me.Label9 = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "Label9"
        ctrl.Text = "Search"
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 15402, 64, False})
        Return ctrl
    End Function

    ''' <summary>
    ''' Closes the label cell and adds the colon separator cell before the search input cell.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control59() As Global.System.Web.UI.LiteralControl
        Dim ctrl As Global.System.Web.UI.LiteralControl
        ctrl = New Global.System.Web.UI.LiteralControl("&nbsp;</td>" & vbCrLf & "                        <td style=""width: 15px; vertical-align: top;"">&nbsp;:&nbsp;</td>" & vbCrLf & "                        <td>")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 15466, 131, True})
        Return ctrl
    End Function

    ''' <summary>
    ''' Search input. It starts as "*", which the instruction text above describes as searching for
    ''' everything. MaxLength 50 limits what the browser lets a user type; the limit is enforced in
    ''' the browser only.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlSearchTextBox() As Global.System.Web.UI.WebControls.TextBox
        Dim ctrl As Global.System.Web.UI.WebControls.TextBox
        ctrl = New Global.System.Web.UI.WebControls.TextBox()
        Me.SearchTextBox = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "SearchTextBox"
        ctrl.Width = New Global.System.Web.UI.WebControls.Unit(416.0, Global.System.Web.UI.WebControls.UnitType.Pixel)
        ctrl.MaxLength = 50
        ctrl.Text = "*"
        ' Pressing Enter (keyCode 13) clicks the element with id 'SearchButton' and returns false
        ' to stop the browser's default form submit. This depends on the button's rendered client
        ' id being exactly 'SearchButton', so any change to naming containers or ClientIDMode must
        ' keep this script in step.
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("onkeydown", "if (event.keyCode == 13) { document.getElementById('SearchButton').click(); return false; }")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 15597, 203, False})
        Return ctrl
    End Function

    ''' <summary>
    ''' Non-breaking space between the text box and the search button.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control60() As Global.System.Web.UI.LiteralControl
        Dim ctrl As Global.System.Web.UI.LiteralControl
        ctrl = New Global.System.Web.UI.LiteralControl("&nbsp;")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 15800, 6, True})
        Return ctrl
    End Function

    ''' <summary>
    ''' Search trigger. OnClientClick calls showLoadingPanel before the postback. Because that
    ''' script does not return false, the postback goes ahead, and the SearchButton AJAX setting
    ''' turns it into a partial refresh of MainPanel. CausesValidation is False, so no validators
    ''' run on search.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlSearchButton() As Global.System.Web.UI.WebControls.ImageButton
        Dim ctrl As Global.System.Web.UI.WebControls.ImageButton
        ctrl = New Global.System.Web.UI.WebControls.ImageButton()
        Me.SearchButton = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "SearchButton"
        ctrl.ImageAlign = Global.System.Web.UI.WebControls.ImageAlign.AbsMiddle
        ' A path starting with "/" resolves from the site root, not from the application root as
        ' the "~/" paths do.
        ctrl.ImageUrl = "/images/search.gif"
        ctrl.CausesValidation = False
        ctrl.OnClientClick = "showLoadingPanel(this);"
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 15806, 170, False})
        Return ctrl
    End Function

    ''' <summary>
    ''' Closes the Search row and opens the Search For row with its label and separator cells.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control61() As Global.System.Web.UI.LiteralControl
        Dim ctrl As Global.System.Web.UI.LiteralControl
        ctrl = New Global.System.Web.UI.LiteralControl("</td>" & vbCrLf & "                    </tr>" & vbCrLf & "                    <tr>" & vbCrLf & "                        <td style=""vertical-align: middle;"">Search For</td>" & vbCrLf & "                        <td style=""width: 15px; vertical-align: top;"">&nbsp;:&nbsp;</td>" & vbCrLf & "                        <td>" & vbCrLf & "                            ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 15976, 285, True})
        Return ctrl
    End Function

    ''' <summary>
    ''' Preselected choice. Value and Text are identical, so server code that reads SelectedValue
    ''' gets the same string that is displayed.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control63() As Global.System.Web.UI.WebControls.ListItem
        Dim item As Global.System.Web.UI.WebControls.ListItem
        item = New Global.System.Web.UI.WebControls.ListItem()
        item.Selected = True
        item.Value = "User"
        item.Text = "User"
        Return item
    End Function

    ''' <summary>
    ''' Second choice. It is not selected by default.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control64() As Global.System.Web.UI.WebControls.ListItem
        Dim item As Global.System.Web.UI.WebControls.ListItem
        item = New Global.System.Web.UI.WebControls.ListItem()
        item.Value = "Security Group"
        item.Text = "Security Group"
        Return item
    End Function

    ''' <summary>
    ''' The Add order fixes the indexes: User is 0 and Security Group is 1.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control62(ByVal __ctrl As Global.System.Web.UI.WebControls.ListItemCollection)
        Dim userItem As Global.System.Web.UI.WebControls.ListItem = Me.__BuildControl__control63()
        __ctrl.Add(userItem)
        Dim groupItem As Global.System.Web.UI.WebControls.ListItem = Me.__BuildControl__control64()
        __ctrl.Add(groupItem)
    End Sub

    ''' <summary>
    ''' Radio list that switches between searching users and security groups. AutoPostBack posts
    ''' back as soon as the selection changes. Horizontal direction puts the two options side by
    ''' side.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlSearchForRadioButton() As Global.System.Web.UI.WebControls.RadioButtonList
        Dim ctrl As Global.System.Web.UI.WebControls.RadioButtonList
        ctrl = New Global.System.Web.UI.WebControls.RadioButtonList()
        Me.SearchForRadioButton = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "SearchForRadioButton"
        ctrl.RepeatDirection = Global.System.Web.UI.WebControls.RepeatDirection.Horizontal
        ctrl.AutoPostBack = True
        ' Items are added after AutoPostBack is set and before the tracing call, so the list holds
        ' both options when it is returned.
        Me.__BuildControl__control62(ctrl.Items)
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 16261, 359, False})
        Return ctrl
    End Function

    ''' <summary>
    ''' Closes the filter table and draws a separator line. It then opens a results table whose
    ''' first column is 210 pixels wide and starts with the Search Results heading.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control65() As Global.System.Web.UI.LiteralControl
        Dim ctrl As Global.System.Web.UI.LiteralControl
        ctrl = New Global.System.Web.UI.LiteralControl(vbCrLf & "                        </td>" & vbCrLf & "                    </tr>" & vbCrLf & "                   </table>" & vbCrLf & "    " & vbCrLf & "                    <div class=""line"" style=""padding-bottom: 10px;""></div>  " & vbCrLf & vbCrLf & "                    <table cellpadding=""0"" cellspacing=""0"" style=""position: relative;"">" & vbCrLf & "                            <tr>" & vbCrLf & "                                <td style=""width: 210px; vertical-align: top;"">" & vbCrLf & "                                    <b>Search Results</b>")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 16620, 436, True})
        Return ctrl
    End Function

    ''' <summary>
    ''' Spacer image placed next to the Search Results heading. With a width of 0 and a height of 16
    ''' pixels, it adds vertical space without taking any horizontal room. TextTop aligns it with
    ''' the top of the heading text.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlVertSpacingImage1() As Global.System.Web.UI.WebControls.Image
        Dim ctrl As Global.System.Web.UI.WebControls.Image
        ctrl = New Global.System.Web.UI.WebControls.Image()
        Me.VertSpacingImage1 = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "VertSpacingImage1"
        ctrl.ImageUrl = "~/images/spacer.gif"
        ctrl.ImageAlign = Global.System.Web.UI.WebControls.ImageAlign.TextTop
        ctrl.Width = New Global.System.Web.UI.WebControls.Unit(0.0, Global.System.Web.UI.WebControls.UnitType.Pixel)
        ctrl.Height = New Global.System.Web.UI.WebControls.Unit(16.0, Global.System.Web.UI.WebControls.UnitType.Pixel)
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 17056, 129, False})
        Return ctrl
    End Function
End Class
End Namespace
