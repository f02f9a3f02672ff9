Namespace ASP
Partial Public Class admin_passwords_bulkpermissionspasswords_aspx
    Inherits Global.admin_passwords_bulkpermissionspasswords

    '''<summary>
    '''__BuildControlViewDetailsButton 
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControlViewDetailsButton() As Global.System.Web.UI.WebControls.ImageButton
        ' Creates the image button beside the security group search results, sets it up in a fixed
        ' order and returns it so a parent control can add it to its own child list; calling it
        ' again would create a second button and point ViewDetailsButton at the newer one.
        Dim ctrl As Global.System.Web.UI.WebControls.ImageButton
        ctrl = New Global.System.Web.UI.WebControls.ImageButton()
        ' The page field is set to this instance before any property is set, so code that later
        ' reads ViewDetailsButton sees the same object that ends up in the control tree, with
        ' every property set below.
        Me.ViewDetailsButton = ctrl
        ' The page's style sheet skin is applied first, and every property set after this line
        ' overwrites any value the skin gave; moving this call below the property setters would
        ' let the skin replace them.
        ctrl.ApplyStyleSheetSkin(Me)
        ' The ID is what ASP.NET uses to match posted data and events to this control and to build
        ' its client-side id. Renaming it breaks any server code or script that looks the button
        ' up by this name.
        ctrl.ID = "ViewDetailsButton"
        ' The leading tilde is resolved against the application root when the control renders, so
        ' the image path keeps working whatever folder the page is served from.
        ctrl.ImageUrl = "~/images/grey-view-members-16.png"
        ctrl.ImageAlign = Global.System.Web.UI.WebControls.ImageAlign.TextTop
        ctrl.AlternateText = "Click to view membership of the selected Security Group"
        ' Unit(16, Pixel) renders as "16px"; together with the height below it fixes the button to
        ' a 16 by 16 box, whatever the image's own size.
        ctrl.Width = New Global.System.Web.UI.WebControls.Unit(16, Global.System.Web.UI.WebControls.UnitType.Pixel)
        ctrl.Height = New Global.System.Web.UI.WebControls.Unit(16, Global.System.Web.UI.WebControls.UnitType.Pixel)
        ' With CausesValidation off, a click does not run the page's validators, so invalid input
        ' elsewhere on the form cannot block this button.
        ctrl.CausesValidation = false
        ' The client script's return value decides the click: in ASP.NET, if
        ' viewSecurityGroupMembership() returns false the postback is cancelled, and if it returns
        ' true the page posts back as usual.
        ctrl.OnClientClick = "return viewSecurityGroupMembership();"
        ' The button starts disabled, so the browser renders it inactive and no click is raised
        ' until code sets Enabled back to true.
        ctrl.Enabled = false
        ' The inline style goes through IAttributeAccessor, so it is written into the tag exactly
        ' as given, next to the width and height style; the 95px left padding moves the icon to
        ' the right within its cell.
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "padding-left: 95px;")
        ' The control and a fixed set of values are handed to __PageInspector_SetTraceData just
        ' before the return; nothing in this method reads them back, so the returned control is
        ' the same whether or not that call does anything.
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 17185, 345, false})
        Return ctrl
    End Function

    '''<summary>
    '''__BuildControl__control66 
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control66() As Global.System.Web.UI.LiteralControl
        Dim ctrl As Global.System.Web.UI.LiteralControl
        ' Holds only a line break and indentation, so the whitespace around the controls renders
        ' as it does in the page markup; it carries no content of its own.
        ctrl = New Global.System.Web.UI.LiteralControl(vbCrLf & "                                    ")
        ' The final flag passed here is true for every literal in this file and false for every
        ' other control it builds.
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 17530, 38, true})
        Return ctrl
    End Function

    '''<summary>
    '''__BuildControl__control67 
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control67() As Global.System.Web.UI.LiteralControl
        Dim ctrl As Global.System.Web.UI.LiteralControl
        ' A whitespace-only literal; RadAjaxPanel1 adds it as its first child, ahead of the search
        ' results list.
        ctrl = New Global.System.Web.UI.LiteralControl(" " & vbCrLf & "                                         ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 17664, 44, true})
        Return ctrl
    End Function

    '''<summary>
    '''__BuildControlSearchResultsListBox 
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControlSearchResultsListBox() As Global.Telerik.Web.UI.RadListBox
        Dim ctrl As Global.Telerik.Web.UI.RadListBox
        ' Builds the list of search results. It is the middle child of RadAjaxPanel1, so it
        ' renders between that panel's two whitespace literals.
        ctrl = New Global.Telerik.Web.UI.RadListBox()
        ' The field refers to this same instance, so server code reading SearchResultsListBox
        ' works on the list that is actually rendered.
        Me.SearchResultsListBox = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "SearchResultsListBox"
        ' At 350 by 200 pixels this list matches the size of AvailablePasswordLists, so the two
        ' render side by side at the same height.
        ctrl.Height = New Global.System.Web.UI.WebControls.Unit(350, Global.System.Web.UI.WebControls.UnitType.Pixel)
        ctrl.Width = New Global.System.Web.UI.WebControls.Unit(200, Global.System.Web.UI.WebControls.UnitType.Pixel)
        ' The "Metro" skin name is set after ApplyStyleSheetSkin, so it wins over any skin value
        ' for this property.
        ctrl.Skin = "Metro"
        ' Single selection means at most one result is selected at a time, so server code reading
        ' the selection gets one item or none.
        ctrl.SelectionMode = Global.Telerik.Web.UI.ListBoxSelectionMode.Single
        ' Items are kept in ascending order, so the order in which results are added does not
        ' decide the order shown.
        ctrl.Sort = Global.Telerik.Web.UI.RadListBoxSort.Ascending
        ' With AutoPostBack on, choosing a result posts the page back right away instead of
        ' waiting for a button, so server-side selection handling runs on each change.
        ctrl.AutoPostBack = true
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 17708, 184, false})
        Return ctrl
    End Function

    '''<summary>
    '''__BuildControl__control68 
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control68() As Global.System.Web.UI.LiteralControl
        Dim ctrl As Global.System.Web.UI.LiteralControl
        ctrl = New Global.System.Web.UI.LiteralControl("   " & vbCrLf & "                                    ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 17892, 41, true})
        Return ctrl
    End Function

    '''<summary>
    '''__BuildControlRadAjaxPanel1 
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControlRadAjaxPanel1() As Global.Telerik.Web.UI.RadAjaxPanel
        Dim ctrl As Global.Telerik.Web.UI.RadAjaxPanel
        ' Builds RadAjaxPanel1, a 200-pixel-wide panel holding the search results list between two
        ' whitespace literals.
        ctrl = New Global.Telerik.Web.UI.RadAjaxPanel()
        Me.RadAjaxPanel1 = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "RadAjaxPanel1"
        ctrl.Width = New Global.System.Web.UI.WebControls.Unit(200, Global.System.Web.UI.WebControls.UnitType.Pixel)
        ' Top padding of 3px is written as a raw style attribute. RadAjaxPanel5 gets the same
        ' value, so the two lists stay aligned vertically.
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "padding-top: 3px;")
        ' Children are added through IParserAccessor.AddParsedSubObject, the same route markup
        ' children take, so each child joins the panel's control collection.
        Dim __parser As Global.System.Web.UI.IParserAccessor = ctrl

          ' The three children are added in render order: leading whitespace, the list, trailing
          ' whitespace. Reordering these calls changes where the list appears within the panel.
          __parser.AddParsedSubObject(Me.__BuildControl__control67())

          __parser.AddParsedSubObject(Me.__BuildControlSearchResultsListBox())

          __parser.AddParsedSubObject(Me.__BuildControl__control68())

        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 17568, 388, false})
        Return ctrl
    End Function

    '''<summary>
    '''__BuildControl__control69 
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control69() As Global.System.Web.UI.LiteralControl
        Dim ctrl As Global.System.Web.UI.LiteralControl
        ' This literal closes a table cell and opens the 200-pixel cell headed "Available
        ' Passwords". It leaves that cell open, so its tags only balance together with the markup
        ' rendered before and after it.
        ctrl = New Global.System.Web.UI.LiteralControl(" " & vbCrLf & _
                "                                </td>" & vbCrLf & _
                "                                <td style=""width: 200px; vertical-align: top; padding-left: 5px;"">" & vbCrLf & _
                "                                   <b>Available Passwords</b>" & vbCrLf & _
                "                                    ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 17956, 241, true})
        Return ctrl
    End Function

    '''<summary>
    '''__BuildControl__control70 
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control70() As Global.System.Web.UI.LiteralControl
        Dim ctrl As Global.System.Web.UI.LiteralControl
        ctrl = New Global.System.Web.UI.LiteralControl(" " & vbCrLf & "                                         ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 18293, 44, true})
        Return ctrl
    End Function

    '''<summary>
    '''__BuildControlAvailablePasswordLists 
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControlAvailablePasswordLists() As Global.Telerik.Web.UI.RadListBox
        Dim ctrl As Global.Telerik.Web.UI.RadListBox
        ' Builds the list of available passwords. Unlike the search results it allows multiple
        ' selection and has no AutoPostBack, so changing the selection does not post back by
        ' itself.
        ctrl = New Global.Telerik.Web.UI.RadListBox()
        Me.AvailablePasswordLists = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "AvailablePasswordLists"
        ctrl.Height = New Global.System.Web.UI.WebControls.Unit(350, Global.System.Web.UI.WebControls.UnitType.Pixel)
        ctrl.Width = New Global.System.Web.UI.WebControls.Unit(200, Global.System.Web.UI.WebControls.UnitType.Pixel)
        ctrl.Skin = "Metro"
        ' Multiple selection lets one grant or revoke act on several passwords at once; server
        ' code must handle a selection of zero, one or many items.
        ctrl.SelectionMode = Global.Telerik.Web.UI.ListBoxSelectionMode.Multiple
        ' Ascending sort matches the search results list, so both columns list their items in the
        ' same order.
        ctrl.Sort = Global.Telerik.Web.UI.RadListBoxSort.Ascending
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 18337, 168, false})
        Return ctrl
    End Function

    '''<summary>
    '''__BuildControl__control71 
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control71() As Global.System.Web.UI.LiteralControl
        Dim ctrl As Global.System.Web.UI.LiteralControl
        ctrl = New Global.System.Web.UI.LiteralControl("   " & vbCrLf & "                                    ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 18505, 41, true})
        Return ctrl
    End Function

    '''<summary>
    '''__BuildControlRadAjaxPanel5 
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControlRadAjaxPanel5() As Global.Telerik.Web.UI.RadAjaxPanel
        Dim ctrl As Global.Telerik.Web.UI.RadAjaxPanel
        ' Builds RadAjaxPanel5 the same way as RadAjaxPanel1, with the same width and padding, but
        ' it wraps AvailablePasswordLists instead of the search results.
        ctrl = New Global.Telerik.Web.UI.RadAjaxPanel()
        Me.RadAjaxPanel5 = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "RadAjaxPanel5"
        ctrl.Width = New Global.System.Web.UI.WebControls.Unit(200, Global.System.Web.UI.WebControls.UnitType.Pixel)
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "padding-top: 3px;")
        Dim __parser As Global.System.Web.UI.IParserAccessor = ctrl

          ' The order is the same as in RadAjaxPanel1: whitespace, list, whitespace.
          __parser.AddParsedSubObject(Me.__BuildControl__control70())

          __parser.AddParsedSubObject(Me.__BuildControlAvailablePasswordLists())

          __parser.AddParsedSubObject(Me.__BuildControl__control71())

        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 18197, 372, false})
        Return ctrl
    End Function

    '''<summary>
    '''__BuildControl__control72 
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control72() As Global.System.Web.UI.LiteralControl
        Dim ctrl As Global.System.Web.UI.LiteralControl
        ' Closes the "Available Passwords" cell and opens a 260-pixel cell holding a nested
        ' borderless table. Its first row has a 30-pixel spacer cell, an empty cell and a "View
        ' Permissions" header. It then opens a second row whose first cell has a centered div left
        ' open for the buttons that follow.
        ctrl = New Global.System.Web.UI.LiteralControl(" " & vbCrLf & _
                "                                </td>" & vbCrLf & _
                "                                <td style=""width: 260px; vertical-align: top;"">" & vbCrLf & _
                "                                    <table style=""border-width: 0px; vertical-align: top;"" border=""0px"" cellpadding=""0px"" cellspacing=""0px"">" & vbCrLf & _
                "                                        <tr>" & vbCrLf & _
                "                                            <td style=""height: 18px; width: 30px; vertical-align: top;"">&nbsp;</td>" & vbCrLf & _
                "                                            <td>&nbsp;</td>" & vbCrLf & _
                "                                            <td style=""height: 18px; width: 125px; vertical-align: top;""><b>View Permissions</b></td>" & vbCrLf & _
                vbTab & "                                    </tr>" & vbCrLf & _
                vbTab & "                                    <tr>" & vbCrLf & _
                "                                        <td>" & vbCrLf & _
                "                                            <div style=""text-align: center;"" >" & vbCrLf & _
                "                                            <br />" & vbCrLf & _
                "                                            ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 18569, 933, true})
        Return ctrl
    End Function

    '''<summary>
    '''__BuildControlGrantViewButton 
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControlGrantViewButton() As Global.Telerik.Web.UI.RadButton
        Dim ctrl As Global.Telerik.Web.UI.RadButton
        ' Builds the ">>" button of the View Permissions pair. Nothing in this method sets a
        ' client or server click action.
        ctrl = New Global.Telerik.Web.UI.RadButton()
        Me.GrantViewButton = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "GrantViewButton"
        ' 24 by 24 pixels, the same as the other three arrow buttons in this file, so the pairs
        ' line up in their centered column.
        ctrl.Width = New Global.System.Web.UI.WebControls.Unit(24, Global.System.Web.UI.WebControls.UnitType.Pixel)
        ctrl.Height = New Global.System.Web.UI.WebControls.Unit(24, Global.System.Web.UI.WebControls.UnitType.Pixel)
        ctrl.Skin = "Metro"
        ctrl.Text = ">>"
        ' The 5px bottom margin keeps the two buttons in a pair from touching when stacked; the
        ' same style is repeated on all four arrow buttons.
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "margin-bottom: 5px; padding-left: 2px;")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 19502, 168, false})
        Return ctrl
    End Function

    '''<summary>
    '''__BuildControl__control73 
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control73() As Global.System.Web.UI.LiteralControl
        Dim ctrl As Global.System.Web.UI.LiteralControl
        ' Whitespace between the ">>" and "<<" View Permissions buttons.
        ctrl = New Global.System.Web.UI.LiteralControl(vbCrLf & "                                            ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 19670, 46, true})
        Return ctrl
    End Function

    '''<summary>
    '''__BuildControlRevokeViewButton 
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControlRevokeViewButton() As Global.Telerik.Web.UI.RadButton
        Dim ctrl As Global.Telerik.Web.UI.RadButton
        ' Builds the "<<" button of the View Permissions pair; it differs from GrantViewButton
        ' only in its ID, text and the field it is stored in.
        ctrl = New Global.Telerik.Web.UI.RadButton()
        Me.RevokeViewButton = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "RevokeViewButton"
        ctrl.Width = New Global.System.Web.UI.WebControls.Unit(24, Global.System.Web.UI.WebControls.UnitType.Pixel)
        ctrl.Height = New Global.System.Web.UI.WebControls.Unit(24, Global.System.Web.UI.WebControls.UnitType.Pixel)
        ctrl.Skin = "Metro"
        ctrl.Text = "<<"
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "margin-bottom: 5px; padding-left: 2px;")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 19716, 169, false})
        Return ctrl
    End Function

    '''<summary>
    '''__BuildControl__control74 
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control74() As Global.System.Web.UI.LiteralControl
        Dim ctrl As Global.System.Web.UI.LiteralControl
        ' Closes the centered div and the button cell opened by the earlier literal, adds an empty
        ' spacer cell, and opens the 125-pixel cell of the same row. That cell is left open for
        ' the content that follows.
        ctrl = New Global.System.Web.UI.LiteralControl(vbCrLf & _
                "                                            </div>" & vbCrLf & _
                "                                        </td>" & vbCrLf & _
                "                                        <td>&nbsp;</td>" & vbCrLf & _
                "                                        <td style=""width: 125px; vertical-align: top;"">" & vbCrLf & _
                "                                            ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 19885, 291, true})
        Return ctrl
    End Function

    '''<summary>
    '''__BuildControl__control75 
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control75() As Global.System.Web.UI.LiteralControl
        Dim ctrl As Global.System.Web.UI.LiteralControl
        ctrl = New Global.System.Web.UI.LiteralControl(" " & vbCrLf & "                                                ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 20246, 51, true})
        Return ctrl
    End Function

    '''<summary>
    '''__BuildControlViewPasswordsAccessListBox 
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControlViewPasswordsAccessListBox() As Global.Telerik.Web.UI.RadListBox
        ' Builds the view access list. At 95 pixels high it is much shorter than the 350-pixel
        ' lists, since it shares the column with the modify access list below it.
        Dim ctrl As Global.Telerik.Web.UI.RadListBox
        ctrl = New Global.Telerik.Web.UI.RadListBox()
        Me.ViewPasswordsAccessListBox = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "ViewPasswordsAccessListBox"
        ctrl.Height = New Global.System.Web.UI.WebControls.Unit(95, Global.System.Web.UI.WebControls.UnitType.Pixel)
        ctrl.Width = New Global.System.Web.UI.WebControls.Unit(200, Global.System.Web.UI.WebControls.UnitType.Pixel)
        ctrl.Skin = "Metro"
        ' Multiple selection lets several entries be chosen at once, for example before pressing
        ' "<<".
        ctrl.SelectionMode = Global.Telerik.Web.UI.ListBoxSelectionMode.Multiple
        ' AutoPostBack here posts back on each selection change. ModifyPasswordsAccessListBox does
        ' not set it, so the two lists behave differently when their selection changes.
        ctrl.AutoPostBack = true
        ctrl.Sort = Global.Telerik.Web.UI.RadListBoxSort.Ascending
        ' Its postbacks skip page validation, so an invalid field elsewhere on the page does not
        ' block them.
        ctrl.CausesValidation = false
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 20297, 216, false})
        Return ctrl
    End Function

    '''<summary>
    '''__BuildControl__control76 
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control76() As Global.System.Web.UI.LiteralControl
        Dim ctrl As Global.System.Web.UI.LiteralControl
        ctrl = New Global.System.Web.UI.LiteralControl(vbCrLf & "                                            ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 20513, 46, true})
        Return ctrl
    End Function

    '''<summary>
    '''__BuildControlRadAjaxPanel2 
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControlRadAjaxPanel2() As Global.Telerik.Web.UI.RadAjaxPanel
        Dim ctrl As Global.Telerik.Web.UI.RadAjaxPanel
        ' Builds RadAjaxPanel2 around the view access list. Unlike RadAjaxPanel1 and RadAjaxPanel5
        ' it gets no padding-top style.
        ctrl = New Global.Telerik.Web.UI.RadAjaxPanel()
        Me.RadAjaxPanel2 = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "RadAjaxPanel2"
        ctrl.Width = New Global.System.Web.UI.WebControls.Unit(200, Global.System.Web.UI.WebControls.UnitType.Pixel)
        Dim __parser As Global.System.Web.UI.IParserAccessor = ctrl

          __parser.AddParsedSubObject(Me.__BuildControl__control75())

          __parser.AddParsedSubObject(Me.__BuildControlViewPasswordsAccessListBox())

          __parser.AddParsedSubObject(Me.__BuildControl__control76())

        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 20176, 406, false})
        Return ctrl
    End Function

    '''<summary>
    '''__BuildControl__control77 
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control77() As Global.System.Web.UI.LiteralControl
        Dim ctrl As Global.System.Web.UI.LiteralControl
        ' Closes the View Permissions list cell and its row, adds a row of three
        ' non-breaking-space cells as a gap, then a header row titled "Modify Permissions" with
        ' cells 15px high. It then opens a row whose first cell (class "style1") holds a centered
        ' div left open for the modify buttons.
        ctrl = New Global.System.Web.UI.LiteralControl(" " & vbCrLf & _
                "                                        </td>" & vbCrLf & _
                vbTab & "                                    </tr>" & vbCrLf & _
                vbTab & "                                    <tr><td>&nbsp;</td><td>&nbsp;</td><td>&nbsp;</td></tr>" & vbCrLf & _
                vbTab & "                                    <tr>" & vbCrLf & _
                "                                            <td style=""height: 15px; width: 30px; vertical-align: top;""></td>" & vbCrLf & _
                "                                            <td></td>" & vbCrLf & _
                "                                            <td style=""height: 15px; width: 150px; vertical-align: top;""><b>Modify Permissions</b></td>" & vbCrLf & _
                vbTab & "                                    </tr>" & vbCrLf & _
                vbTab & "                                    <tr>" & vbCrLf & _
                "                                        <td class=""style1"">" & vbCrLf & _
                "                                            <div style=""text-align: center;"" >" & vbCrLf & _
                "                                            <br />" & vbCrLf & _
                "                                            ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 20582, 857, true})
        Return ctrl
    End Function

    '''<summary>
    '''__BuildControlGrantModifyButton 
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControlGrantModifyButton() As Global.Telerik.Web.UI.RadButton
        Dim ctrl As Global.Telerik.Web.UI.RadButton
        ' Builds the ">>" button of the Modify Permissions pair, set up the same way as
        ' GrantViewButton.
        ctrl = New Global.Telerik.Web.UI.RadButton()
        Me.GrantModifyButton = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "GrantModifyButton"
        ctrl.Width = New Global.System.Web.UI.WebControls.Unit(24, Global.System.Web.UI.WebControls.UnitType.Pixel)
        ctrl.Height = New Global.System.Web.UI.WebControls.Unit(24, Global.System.Web.UI.WebControls.UnitType.Pixel)
        ctrl.Skin = "Metro"
        ctrl.Text = ">>"
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "margin-bottom: 5px; padding-left: 2px;")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 21439, 170, false})
        Return ctrl
    End Function

    '''<summary>
    '''__BuildControl__control78 
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control78() As Global.System.Web.UI.LiteralControl
        Dim ctrl As Global.System.Web.UI.LiteralControl
        ' Whitespace between the ">>" and "<<" Modify Permissions buttons.
        ctrl = New Global.System.Web.UI.LiteralControl(vbCrLf & "                                            ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 21609, 46, true})
        Return ctrl
    End Function

    '''<summary>
    '''__BuildControlRevokeModifyButton 
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControlRevokeModifyButton() As Global.Telerik.Web.UI.RadButton
        Dim ctrl As Global.Telerik.Web.UI.RadButton
        ' Builds the "<<" button of the Modify Permissions pair; like the other arrow buttons,
        ' nothing here sets CausesValidation or a client click action.
        ctrl = New Global.Telerik.Web.UI.RadButton()
        Me.RevokeModifyButton = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "RevokeModifyButton"
        ctrl.Width = New Global.System.Web.UI.WebControls.Unit(24, Global.System.Web.UI.WebControls.UnitType.Pixel)
        ctrl.Height = New Global.System.Web.UI.WebControls.Unit(24, Global.System.Web.UI.WebControls.UnitType.Pixel)
        ctrl.Skin = "Metro"
        ctrl.Text = "<<"
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "margin-bottom: 5px; padding-left: 2px;")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 21655, 171, false})
        Return ctrl
    End Function

    '''<summary>
    '''__BuildControl__control79 
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control79() As Global.System.Web.UI.LiteralControl
        Dim ctrl As Global.System.Web.UI.LiteralControl
        ' Closes the Modify buttons' div and cell, adds a spacer cell containing only a
        ' non-breaking space, and opens the cell for the modify access list. Unlike the View row,
        ' this cell has no width or alignment style.
        ctrl = New Global.System.Web.UI.LiteralControl(vbCrLf & _
                "                                            </div>" & vbCrLf & _
                "                                            </td>" & vbCrLf & _
                "                                        <td>" & vbCrLf & _
                "                                            &nbsp;</td>" & vbCrLf & _
                "                                            <td>" & vbCrLf & _
                "                                            ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 21826, 302, true})
        Return ctrl
    End Function

    '''<summary>
    '''__BuildControl__control80 
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control80() As Global.System.Web.UI.LiteralControl
        Dim ctrl As Global.System.Web.UI.LiteralControl
        ctrl = New Global.System.Web.UI.LiteralControl(" " & vbCrLf & "                                                ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 22198, 51, true})
        Return ctrl
    End Function

    '''<summary>
    '''__BuildControlModifyPasswordsAccessListBox 
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControlModifyPasswordsAccessListBox() As Global.Telerik.Web.UI.RadListBox
        Dim ctrl As Global.Telerik.Web.UI.RadListBox
        ' Builds the modify access list with the same 95 by 200 size and skin as the view access
        ' list.
        ctrl = New Global.Telerik.Web.UI.RadListBox()
        Me.ModifyPasswordsAccessListBox = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "ModifyPasswordsAccessListBox"
        ctrl.Height = New Global.System.Web.UI.WebControls.Unit(95, Global.System.Web.UI.WebControls.UnitType.Pixel)
        ctrl.Width = New Global.System.Web.UI.WebControls.Unit(200, Global.System.Web.UI.WebControls.UnitType.Pixel)
        ctrl.Skin = "Metro"
        ' Multiple selection as in the view list, but with no Sort and no AutoPostBack set here,
        ' so item order and postback behavior stay at the control's defaults.
        ctrl.SelectionMode = Global.Telerik.Web.UI.ListBoxSelectionMode.Multiple
        ' CausesValidation is off, as on the view list, so any postback from this list skips the
        ' page's validators.
        ctrl.CausesValidation = false
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 22249, 181, false})
        Return ctrl
    End Function

    '''<summary>
    '''__BuildControl__control81 
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control81() As Global.System.Web.UI.LiteralControl
        Dim ctrl As Global.System.Web.UI.LiteralControl
        ctrl = New Global.System.Web.UI.LiteralControl(vbCrLf & "                                            ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 22430, 46, true})
        Return ctrl
    End Function

    '''<summary>
    '''__BuildControlRadAjaxPanel3 
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControlRadAjaxPanel3() As Global.Telerik.Web.UI.RadAjaxPanel
        Dim ctrl As Global.Telerik.Web.UI.RadAjaxPanel
        ' Builds RadAjaxPanel3 around the modify access list, with the same width as RadAjaxPanel2
        ' and no padding style.
        ctrl = New Global.Telerik.Web.UI.RadAjaxPanel()
        Me.RadAjaxPanel3 = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "RadAjaxPanel3"
        ctrl.Width = New Global.System.Web.UI.WebControls.Unit(200, Global.System.Web.UI.WebControls.UnitType.Pixel)
        Dim __parser As Global.System.Web.UI.IParserAccessor = ctrl

          __parser.AddParsedSubObject(Me.__BuildControl__control80())

          ' The list sits between its two whitespace literals, the same child order every panel in
          ' this file uses.
          __parser.AddParsedSubObject(Me.__BuildControlModifyPasswordsAccessListBox())

          __parser.AddParsedSubObject(Me.__BuildControl__control81())

        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 22128, 371, false})
        Return ctrl
    End Function


End Class
End Namespace
