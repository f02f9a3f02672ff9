Namespace ASP
Partial Public Class admin_passwords_bulkpermissionspasswords_aspx
    Inherits Global.admin_passwords_bulkpermissionspasswords

    ''' <summary>
    ''' Returns markup that closes the previous table cell, adds a spacer row and the bold
    ''' "Administrator Permissions" heading row, and then opens a cell containing a centered div.
    ''' The div and the cell are left open. AccessPermissionsPage next adds GrantListAdminButton, a
    ''' whitespace literal and RevokeListAdminButton, and control84 then closes the div and the
    ''' cell. The tags balance only when these pieces are added in that order.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control82() As Global.System.Web.UI.LiteralControl

        Dim ctrl As Global.System.Web.UI.LiteralControl
        ctrl = New Global.System.Web.UI.LiteralControl(" " & vbCrLf & "                                            </td>" & vbCrLf &
            vbTab & "                                    </tr><tr><td>&nbsp;</td><td>&nbsp;</td><td>&nbsp;</td></tr>" & vbCrLf &
            vbTab & "                                        <tr>" & vbCrLf &
            "                                            <td style=""height: 15px; width: 30px; vertical-align: top;""></td>" & vbCrLf &
            "                                            <td></td>" & vbCrLf &
            "                                            <td style=""height: 15px; width: 225px; vertical-align: top;""><b>Administrator Permissions</b></td>" & vbCrLf &
            vbTab & "                                    </tr>" & vbCrLf &
            vbTab & "                                    <tr>" & vbCrLf &
            "                                        <td class=""style1"">" & vbCrLf &
            "                                            <div style=""text-align: center;"" >" & vbCrLf &
            "                                            <br />" & vbCrLf &
            "                                            ")

        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 22499, 833, True})
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds the 24 by 24 pixel "&gt;&gt;" button in the administrator-permissions row and stores
    ''' it in GrantListAdminButton, so page code works with this same instance. ApplyStyleSheetSkin
    ''' runs before the properties are set. Because of that, the explicit Width, Height, Skin and
    ''' Text below override any value that a stylesheet theme supplies. Moving the call after them
    ''' would let the theme's values win instead.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlGrantListAdminButton() As Global.Telerik.Web.UI.RadButton

        Dim ctrl As Global.Telerik.Web.UI.RadButton
        ctrl = New Global.Telerik.Web.UI.RadButton()

        Me.GrantListAdminButton = ctrl

        ctrl.ApplyStyleSheetSkin(Me)


        ctrl.ID = "GrantListAdminButton"
        ctrl.Width = New Global.System.Web.UI.WebControls.Unit(24, Global.System.Web.UI.WebControls.UnitType.Pixel)
        ctrl.Height = New Global.System.Web.UI.WebControls.Unit(24, Global.System.Web.UI.WebControls.UnitType.Pixel)
        ctrl.Skin = "Metro"
        ctrl.Text = ">>"
        ' The button renders disabled for the request unless Enabled is set to True after the
        ' control tree is built.
        ctrl.Enabled = False
        ' Adds 5 px of space below the button and 2 px of left padding as an inline style
        ' attribute, going through IAttributeAccessor the same way a markup attribute would.
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "margin-bottom: 5px; padding-left: 2px;")

        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 23332, 189, False})
        Return ctrl

    End Function

    ''' <summary>
    ''' Whitespace only, rendered between the two arrow buttons inside the centered div.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control83() As Global.System.Web.UI.LiteralControl

        Dim ctrl As Global.System.Web.UI.LiteralControl
        ctrl = New Global.System.Web.UI.LiteralControl(vbCrLf & "                                            ")

        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 23521, 46, True})
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds the "&lt;&lt;" counterpart of GrantListAdminButton and stores it in
    ''' RevokeListAdminButton. It has the same 24 pixel size, Metro skin, disabled start and inline
    ''' margin and padding. The two buttons sit in the same div, so a change to the look of one
    ''' should be matched in the other. ApplyStyleSheetSkin again comes first so that the explicit
    ''' values below take precedence.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlRevokeListAdminButton() As Global.Telerik.Web.UI.RadButton

        Dim ctrl As Global.Telerik.Web.UI.RadButton
        ctrl = New Global.Telerik.Web.UI.RadButton()

        Me.RevokeListAdminButton = ctrl

        ctrl.ApplyStyleSheetSkin(Me)


        ctrl.ID = "RevokeListAdminButton"
        ctrl.Width = New Global.System.Web.UI.WebControls.Unit(24, Global.System.Web.UI.WebControls.UnitType.Pixel)
        ctrl.Height = New Global.System.Web.UI.WebControls.Unit(24, Global.System.Web.UI.WebControls.UnitType.Pixel)
        ctrl.Skin = "Metro"
        ctrl.Text = "<<"
        ctrl.Enabled = False
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "margin-bottom: 5px; padding-left: 2px;")

        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 23567, 190, False})
        Return ctrl

    End Function

    ''' <summary>
    ''' Closes the centered div and the button cell, emits a cell holding only a non-breaking space,
    ''' and opens the cell that RadAjaxPanel4 fills. control87 closes that cell later.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control84() As Global.System.Web.UI.LiteralControl

        Dim ctrl As Global.System.Web.UI.LiteralControl
        ctrl = New Global.System.Web.UI.LiteralControl(vbCrLf & "                                            </div>" & vbCrLf &
            "                                            </td>" & vbCrLf &
            "                                        <td>" & vbCrLf &
            "                                            &nbsp;</td>" & vbCrLf &
            "                                            <td>" & vbCrLf &
            "                                            ")

        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 23757, 302, True})
        Return ctrl
    End Function

    ''' <summary>
    ''' Leading whitespace that RadAjaxPanel4 places ahead of its list box.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control85() As Global.System.Web.UI.LiteralControl

        Dim ctrl As Global.System.Web.UI.LiteralControl
        ctrl = New Global.System.Web.UI.LiteralControl(" " & vbCrLf & "                                                ")

        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 24129, 51, True})
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds the 200 by 95 pixel administrator-access list box and stores it in
    ''' ListAdminAccessListBox. Multiple selection mode means its selection can hold several items
    ''' at once rather than exactly one. CausesValidation is False, so postbacks raised by this list
    ''' box do not run the page's validators, including the Time Based Access ones.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlListAdminAccessListBox() As Global.Telerik.Web.UI.RadListBox

        Dim ctrl As Global.Telerik.Web.UI.RadListBox
        ctrl = New Global.Telerik.Web.UI.RadListBox()

        Me.ListAdminAccessListBox = ctrl

        ctrl.ApplyStyleSheetSkin(Me)


        ctrl.ID = "ListAdminAccessListBox"
        ctrl.Height = New Global.System.Web.UI.WebControls.Unit(95, Global.System.Web.UI.WebControls.UnitType.Pixel)
        ctrl.Width = New Global.System.Web.UI.WebControls.Unit(200, Global.System.Web.UI.WebControls.UnitType.Pixel)
        ctrl.Skin = "Metro"
        ctrl.SelectionMode = Global.Telerik.Web.UI.ListBoxSelectionMode.Multiple
        ctrl.CausesValidation = False

        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 24180, 175, False})
        Return ctrl

    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control86() As Global.System.Web.UI.LiteralControl

        Dim ctrl As Global.System.Web.UI.LiteralControl
        ctrl = New Global.System.Web.UI.LiteralControl(vbCrLf & "                                            ")

        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 24355, 46, True})
        Return ctrl
    End Function

    ''' <summary>
    ''' Wraps the list box in a 200 pixel RadAjaxPanel stored in RadAjaxPanel4. Its children are a
    ''' whitespace literal, the list box and another whitespace literal. AddParsedSubObject appends
    ''' each child to the panel, so the call order is the render order inside it.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlRadAjaxPanel4() As Global.Telerik.Web.UI.RadAjaxPanel

        Dim ctrl As Global.Telerik.Web.UI.RadAjaxPanel
        ctrl = New Global.Telerik.Web.UI.RadAjaxPanel()

        Me.RadAjaxPanel4 = ctrl

        ctrl.ApplyStyleSheetSkin(Me)


        ctrl.ID = "RadAjaxPanel4"
        ctrl.Width = New Global.System.Web.UI.WebControls.Unit(200, Global.System.Web.UI.WebControls.UnitType.Pixel)

        Dim __ctrl As System.Web.UI.Control

        __ctrl = Me.__BuildControl__control85()
        Dim __parser As System.Web.UI.IParserAccessor = ctrl
        __parser.AddParsedSubObject(__ctrl)

        __ctrl = Me.__BuildControlListAdminAccessListBox()
        __parser.AddParsedSubObject(__ctrl)

        __ctrl = Me.__BuildControl__control86()
        __parser.AddParsedSubObject(__ctrl)


        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 24059, 365, False})
        Return ctrl
    End Function

    ''' <summary>
    ''' Closes the list-box cell, its row, the inner permissions table and the cell holding that
    ''' table. It then opens the 200 pixel, top-aligned column headed "Reason for Access", which
    ''' Image5, control88 and AccessNotes fill in that order.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control87() As Global.System.Web.UI.LiteralControl

        Dim ctrl As Global.System.Web.UI.LiteralControl
        ctrl = New Global.System.Web.UI.LiteralControl(" " & vbCrLf & "                                            </td>" & vbCrLf &
            vbTab & "                                    </tr>" & vbCrLf &
            "                                    </table>" & vbCrLf &
            "                                </td>" & vbCrLf &
            "                                <td style=""width: 200px; vertical-align: top;"">" & vbCrLf &
            "                                    <b>Reason for Access</b>")

        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 24424, 324, True})
        Return ctrl
    End Function

    ''' <summary>
    ''' A spacer image stored in Image5, zero pixels wide and 16 high, aligned to the top of the
    ''' text. It adds vertical room beside the heading without adding any width.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlImage5() As Global.System.Web.UI.WebControls.Image

        Dim ctrl As Global.System.Web.UI.WebControls.Image
        ctrl = New Global.System.Web.UI.WebControls.Image()

        Me.Image5 = ctrl

        ctrl.ApplyStyleSheetSkin(Me)


        ctrl.ID = "Image5"
        ctrl.ImageUrl = "~/images/spacer.gif"
        ctrl.ImageAlign = Global.System.Web.UI.WebControls.ImageAlign.TextTop
        ctrl.Width = New Global.System.Web.UI.WebControls.Unit(0, Global.System.Web.UI.WebControls.UnitType.Pixel)
        ctrl.Height = New Global.System.Web.UI.WebControls.Unit(16, Global.System.Web.UI.WebControls.UnitType.Pixel)

        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 24748, 118, False})
        Return ctrl

    End Function

    ''' <summary>
    ''' The line break moves AccessNotes onto its own line under the heading.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control88() As Global.System.Web.UI.LiteralControl

        Dim ctrl As Global.System.Web.UI.LiteralControl
        ctrl = New Global.System.Web.UI.LiteralControl("<br />" & vbCrLf & "                                    ")

        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 24866, 44, True})
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds the multi-line text box for the reason for access and stores it in AccessNotes. A
    ''' pixel Width and Height (230 by 348) are set alongside Rows = 10. Where the browser applies
    ''' the inline pixel height, that height, not the row count, sets the box's on-screen size.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlAccessNotes() As Global.System.Web.UI.WebControls.TextBox

        Dim ctrl As Global.System.Web.UI.WebControls.TextBox
        ctrl = New Global.System.Web.UI.WebControls.TextBox()

        Me.AccessNotes = ctrl

        ctrl.ApplyStyleSheetSkin(Me)


        ctrl.ID = "AccessNotes"
        ctrl.Width = New Global.System.Web.UI.WebControls.Unit(230, Global.System.Web.UI.WebControls.UnitType.Pixel)
        ctrl.Height = New Global.System.Web.UI.WebControls.Unit(348, Global.System.Web.UI.WebControls.UnitType.Pixel)
        ctrl.MaxLength = 8000
        ctrl.TextMode = Global.System.Web.UI.WebControls.TextBoxMode.MultiLine
        ctrl.Rows = 10

        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 24910, 136, False})
        Return ctrl

    End Function

    ''' <summary>
    ''' Closes the Reason for Access cell, its row, the outer table and the div that wraps the page
    ''' view's content.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control89() As Global.System.Web.UI.LiteralControl

        Dim ctrl As Global.System.Web.UI.LiteralControl
        ctrl = New Global.System.Web.UI.LiteralControl(vbCrLf & "                                </td>" & vbCrLf &
            "                            </tr>" & vbCrLf & vbCrLf &
            "                        </table>" & vbCrLf &
            vbTab & vbTab & vbTab & "        </div>  " & vbCrLf &
            "            ")

        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 25046, 145, True})
        Return ctrl
    End Function

    ''' <summary>
    ''' Assembles the AccessPermissionsPage view and stores it in the field of that name. Every
    ''' child comes from its own builder and is appended in strict alternation of markup literals
    ''' and controls. The literals open and close table rows, cells and divs across neighbouring
    ''' calls. Adding, removing or reordering a call must therefore keep those literals paired, or
    ''' the rendered table breaks. Builders such as __BuildControlAccessNotes also assign their page
    ''' field, so a skipped call leaves that field unset.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlAccessPermissionsPage() As Global.Telerik.Web.UI.RadPageView

        Dim ctrl As Global.Telerik.Web.UI.RadPageView
        ctrl = New Global.Telerik.Web.UI.RadPageView()

        Me.AccessPermissionsPage = ctrl

        ctrl.ApplyStyleSheetSkin(Me)


        ctrl.ID = "AccessPermissionsPage"

        Dim __ctrl As System.Web.UI.Control

        __ctrl = Me.__BuildControl__control56()
        ' The IParserAccessor view is taken once and reused for every child below.
        ' AddParsedSubObject adds each child to the page view in call order.
        Dim __parser As System.Web.UI.IParserAccessor = ctrl
        __parser.AddParsedSubObject(__ctrl)

        __ctrl = Me.__BuildControlRadCodeBlock1()
        __parser.AddParsedSubObject(__ctrl)

        __ctrl = Me.__BuildControl__control57()
        __parser.AddParsedSubObject(__ctrl)

        __ctrl = Me.__BuildControlSites()
        __parser.AddParsedSubObject(__ctrl)

        __ctrl = Me.__BuildControl__control58()
        __parser.AddParsedSubObject(__ctrl)

        __ctrl = Me.__BuildControlLabel9()
        __parser.AddParsedSubObject(__ctrl)

        __ctrl = Me.__BuildControl__control59()
        __parser.AddParsedSubObject(__ctrl)

        __ctrl = Me.__BuildControlSearchTextBox()
        __parser.AddParsedSubObject(__ctrl)

        __ctrl = Me.__BuildControl__control60()
        __parser.AddParsedSubObject(__ctrl)

        __ctrl = Me.__BuildControlSearchButton()
        __parser.AddParsedSubObject(__ctrl)

        __ctrl = Me.__BuildControl__control61()
        __parser.AddParsedSubObject(__ctrl)

        __ctrl = Me.__BuildControlSearchForRadioButton()
        __parser.AddParsedSubObject(__ctrl)

        __ctrl = Me.__BuildControl__control65()
        __parser.AddParsedSubObject(__ctrl)

        __ctrl = Me.__BuildControlVertSpacingImage1()
        __parser.AddParsedSubObject(__ctrl)

        __ctrl = Me.__BuildControlViewDetailsButton()
        __parser.AddParsedSubObject(__ctrl)

        __ctrl = Me.__BuildControl__control66()
        __parser.AddParsedSubObject(__ctrl)

        __ctrl = Me.__BuildControlRadAjaxPanel1()
        __parser.AddParsedSubObject(__ctrl)

        __ctrl = Me.__BuildControl__control69()
        __parser.AddParsedSubObject(__ctrl)

        __ctrl = Me.__BuildControlRadAjaxPanel5()
        __parser.AddParsedSubObject(__ctrl)

        __ctrl = Me.__BuildControl__control72()
        __parser.AddParsedSubObject(__ctrl)

        __ctrl = Me.__BuildControlGrantViewButton()
        __parser.AddParsedSubObject(__ctrl)

        __ctrl = Me.__BuildControl__control73()
        __parser.AddParsedSubObject(__ctrl)

        __ctrl = Me.__BuildControlRevokeViewButton()
        __parser.AddParsedSubObject(__ctrl)

        __ctrl = Me.__BuildControl__control74()
        __parser.AddParsedSubObject(__ctrl)

        __ctrl = Me.__BuildControlRadAjaxPanel2()
        __parser.AddParsedSubObject(__ctrl)

        __ctrl = Me.__BuildControl__control77()
        __parser.AddParsedSubObject(__ctrl)

        __ctrl = Me.__BuildControlGrantModifyButton()
        __parser.AddParsedSubObject(__ctrl)

        __ctrl = Me.__BuildControl__control78()
        __parser.AddParsedSubObject(__ctrl)

        __ctrl = Me.__BuildControlRevokeModifyButton()
        __parser.AddParsedSubObject(__ctrl)

        __ctrl = Me.__BuildControl__control79()
        __parser.AddParsedSubObject(__ctrl)

        __ctrl = Me.__BuildControlRadAjaxPanel3()
        __parser.AddParsedSubObject(__ctrl)

        ' The administrator-permissions section begins here: the heading literal, the Grant and
        ' Revoke buttons with their joining literals, RadAjaxPanel4 with its list box, and then
        ' the Reason for Access column ending with AccessNotes.
        __ctrl = Me.__BuildControl__control82()
        __parser.AddParsedSubObject(__ctrl)

        __ctrl = Me.__BuildControlGrantListAdminButton()
        __parser.AddParsedSubObject(__ctrl)

        __ctrl = Me.__BuildControl__control83()
        __parser.AddParsedSubObject(__ctrl)

        __ctrl = Me.__BuildControlRevokeListAdminButton()
        __parser.AddParsedSubObject(__ctrl)

        __ctrl = Me.__BuildControl__control84()
        __parser.AddParsedSubObject(__ctrl)

        __ctrl = Me.__BuildControlRadAjaxPanel4()
        __parser.AddParsedSubObject(__ctrl)

        __ctrl = Me.__BuildControl__control87()
        __parser.AddParsedSubObject(__ctrl)

        __ctrl = Me.__BuildControlImage5()
        __parser.AddParsedSubObject(__ctrl)

        __ctrl = Me.__BuildControl__control88()
        __parser.AddParsedSubObject(__ctrl)

        __ctrl = Me.__BuildControlAccessNotes()
        __parser.AddParsedSubObject(__ctrl)

        __ctrl = Me.__BuildControl__control89()
        __parser.AddParsedSubObject(__ctrl)

        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 14015, 11198, False})
        Return ctrl
    End Function

    ''' <summary>
    ''' The literal that RadMultiPage1 places between AccessPermissionsPage and TimeBasedAccessPage.
    ''' Its HTML comments mark in the page source where one view ends and the next begins.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control90() As Global.System.Web.UI.LiteralControl

        Dim ctrl As Global.System.Web.UI.LiteralControl
        ctrl = New Global.System.Web.UI.LiteralControl(vbCrLf & vbTab & vbTab & "    <!-- End of AccessPermissionsPage -->" & vbCrLf & vbCrLf &
            "            <!-- Start of TimeBasedAccessPage -->" & vbCrLf &
            "                ")

        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 25213, 116, True})
        Return ctrl
    End Function

    ''' <summary>
    ''' Opens a div with 10 px padding and 25 px top padding.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control91() As Global.System.Web.UI.LiteralControl

        Dim ctrl As Global.System.Web.UI.LiteralControl
        ctrl = New Global.System.Web.UI.LiteralControl(vbCrLf & vbTab & vbTab & "            " & vbCrLf &
            "                    <div style=""padding: 10px; padding-top: 25px;"">" & vbCrLf &
            "                        ")

        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 25390, 111, True})
        Return ctrl
    End Function

    ''' <summary>
    ''' Instruction text for applying time based access, used as the only child of RadCodeBlock3. It
    ''' also carries an HTML comment that appears in the page source.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control92() As Global.System.Web.UI.LiteralControl

        Dim ctrl As Global.System.Web.UI.LiteralControl
        ctrl = New Global.System.Web.UI.LiteralControl(vbCrLf & "                            <!-- Adding permissions for an individual Password -->" & vbCrLf &
            "                            To apply time based access to the selected Password, please use the appropriate options below.<br /><br />" & vbCrLf &
            vbTab & vbTab & "                ")

        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 25557, 240, True})
        Return ctrl
    End Function

    ''' <summary>
    ''' Stores the code block in RadCodeBlock3 and gives it the control92 literal as its only child.
    ''' Unlike the other builders in this class, it sets its ID without calling ApplyStyleSheetSkin
    ''' first.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlRadCodeBlock3() As Global.Telerik.Web.UI.RadCodeBlock

        Dim ctrl As Global.Telerik.Web.UI.RadCodeBlock
        ctrl = New Global.Telerik.Web.UI.RadCodeBlock()

        Me.RadCodeBlock3 = ctrl


        ctrl.ID = "RadCodeBlock3"

        Dim __ctrl As System.Web.UI.Control
        __ctrl = Me.__BuildControl__control92()
        Dim __parser As System.Web.UI.IParserAccessor = ctrl
        __parser.AddParsedSubObject(__ctrl)


        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 25501, 319, False})
        Return ctrl
    End Function

    ''' <summary>
    ''' Opens a 620 pixel fieldset and leaves its legend open after "Access Expires : ". As a
    ''' result, Image1 renders inside the legend, and control94 closes it afterwards.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control93() As Global.System.Web.UI.LiteralControl

        Dim ctrl As Global.System.Web.UI.LiteralControl
        ctrl = New Global.System.Web.UI.LiteralControl(vbCrLf & vbTab & vbTab & "                 <fieldset style=""width: 620px;"">" & vbCrLf &
            "                            <legend>Access Expires : ")

        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 25820, 108, True})
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds the comment icon that sits in the fieldset legend, stores it in Image1, and gives it
    ''' a hover tooltip about the time based options.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlImage1() As Global.System.Web.UI.WebControls.Image

        Dim ctrl As Global.System.Web.UI.WebControls.Image
        ctrl = New Global.System.Web.UI.WebControls.Image()

        Me.Image1 = ctrl

        ctrl.ApplyStyleSheetSkin(Me)


        ctrl.ID = "Image1"
        ctrl.ImageUrl = "~/images/comment.png"
        ctrl.ToolTip = "You can specify time based access for the<br />selected Users, or Security Group" & _
            "s, by chosing <br />on of the options below."

        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 25928, 207, False})
        Return ctrl

    End Function

    ''' <summary>
    ''' Closes the legend, then opens a table whose first cell receives TimeBasedRadioList.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control94() As Global.System.Web.UI.LiteralControl

        Dim ctrl As Global.System.Web.UI.LiteralControl
        ctrl = New Global.System.Web.UI.LiteralControl("</legend>" & vbCrLf & vbCrLf &
            "                            <table cellpadding=""0"" cellspacing=""0"">" & vbCrLf &
            "                            <tr>" & vbCrLf &
            "                                <td>" & vbCrLf &
            "                                    ")

        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 26135, 190, True})
        Return ctrl
    End Function

    ''' <summary>
    ''' First choice, with value "Expires_Never" and index 0. It is preselected, so the list already
    ''' has a selection before the user picks one. SelectedValue returns this Value string, not the
    ''' Text, so any comparison has to use the exact value strings.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control96() As Global.System.Web.UI.WebControls.ListItem

        Dim ctrl As Global.System.Web.UI.WebControls.ListItem
        ctrl = New Global.System.Web.UI.WebControls.ListItem()


        ctrl.Selected = True
        ctrl.Value = "Expires_Never"
        ctrl.Text = "Never"

        Return ctrl
    End Function

    ''' <summary>
    ''' Second choice, with value "Expires_In" and index 1; its display text is "In:".
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control97() As Global.System.Web.UI.WebControls.ListItem

        Dim ctrl As Global.System.Web.UI.WebControls.ListItem
        ctrl = New Global.System.Web.UI.WebControls.ListItem()


        ctrl.Value = "Expires_In"
        ctrl.Text = "In:"

        Return ctrl
    End Function

    ''' <summary>
    ''' Third choice, with value "Expires_At" and index 2; its display text is "At:".
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control98() As Global.System.Web.UI.WebControls.ListItem

        Dim ctrl As Global.System.Web.UI.WebControls.ListItem
        ctrl = New Global.System.Web.UI.WebControls.ListItem()


        ctrl.Value = "Expires_At"
        ctrl.Text = "At:"

        Return ctrl
    End Function

    ''' <summary>
    ''' Fills the collection it is given with the three choices in the order Never, In, At, so their
    ''' indexes are 0, 1 and 2. Add appends without checking for duplicates. Calling this twice on
    ''' the same collection would therefore list every choice twice.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control95(ByVal __ctrl As System.Web.UI.WebControls.ListItemCollection)


        Dim __listItem1 As System.Web.UI.WebControls.ListItem = Me.__BuildControl__control96()
        __ctrl.Add(__listItem1)
        Dim __listItem2 As System.Web.UI.WebControls.ListItem = Me.__BuildControl__control97()
        __ctrl.Add(__listItem2)
        Dim __listItem3 As System.Web.UI.WebControls.ListItem = Me.__BuildControl__control98()
        __ctrl.Add(__listItem3)

    End Sub

    ''' <summary>
    ''' Builds the expiry-choice radio list and stores it in TimeBasedRadioList. With AutoPostBack
    ''' set to True, each change of choice posts back immediately, rather than waiting until Save is
    ''' clicked. The items are added after the properties are set, by passing ctrl.Items to
    ''' control95.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlTimeBasedRadioList() As Global.System.Web.UI.WebControls.RadioButtonList

        Dim ctrl As Global.System.Web.UI.WebControls.RadioButtonList
        ctrl = New Global.System.Web.UI.WebControls.RadioButtonList()

        Me.TimeBasedRadioList = ctrl

        ctrl.ApplyStyleSheetSkin(Me)


        ctrl.ID = "TimeBasedRadioList"
        ctrl.RepeatDirection = Global.System.Web.UI.WebControls.RepeatDirection.Vertical
        ctrl.AutoPostBack = True
        ' With vertical repeat direction, the list renders as a table, and this puts 10 pixels of
        ' spacing between its cells.
        ctrl.CellSpacing = 10


        Me.__BuildControl__control95(ctrl.Items)

        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 26325, 484, False})
        Return ctrl
    End Function

    ''' <summary>
    ''' Closes the radio-list cell and opens a cell with 35 px top padding. Inside it is a small
    ''' table with a "Days:" label cell, followed by the cell that holds TBA_Expires_In_Days.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control99() As Global.System.Web.UI.LiteralControl

        Dim ctrl As Global.System.Web.UI.LiteralControl
        ctrl = New Global.System.Web.UI.LiteralControl(vbCrLf & "                                </td>" & vbCrLf &
            "                                <td style=""padding-top: 35px;"">" & vbCrLf &
            "                                    <table cellpadding=""0"" cellspacing=""0"">" & vbCrLf &
            "                                    <tr>" & vbCrLf &
            "                                        <td>Days:</td>" & vbCrLf &
            "                                        <td style=""padding-left: 5px; padding-right: 5px;"">")

        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 26809, 372, True})
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds the 20 px wide Days box, stored in TBA_Expires_In_Days, starting at "0" and disabled.
    ''' Validator_TBA_Expires_In_Days checks it against \b\d+\b, and a match counts only if it
    ''' covers the whole value. For example, "0" and "12" pass. "-3" fails because the match "3"
    ''' starts after the minus sign, and "1.5" fails because the match "1" stops at the dot.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlTBA_Expires_In_Days() As Global.System.Web.UI.WebControls.TextBox

        Dim ctrl As Global.System.Web.UI.WebControls.TextBox
        ctrl = New Global.System.Web.UI.WebControls.TextBox()

        Me.TBA_Expires_In_Days = ctrl

        ctrl.ApplyStyleSheetSkin(Me)


        ctrl.ID = "TBA_Expires_In_Days"
        ctrl.Width = New Global.System.Web.UI.WebControls.Unit(20, Global.System.Web.UI.WebControls.UnitType.Pixel)
        ctrl.MaxLength = 50
        ctrl.Text = "0"
        ctrl.Enabled = False

        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 27181, 120, False})
        Return ctrl

    End Function

    ''' <summary>
    ''' Closes the Days cell, adds the "Hours:" label cell, and opens a padded cell for the hours
    ''' input that follows.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control100() As Global.System.Web.UI.LiteralControl

        Dim ctrl As Global.System.Web.UI.LiteralControl
        ctrl = New Global.System.Web.UI.LiteralControl("</td>" & vbCrLf &
            "                                        <td>Hours:</td>" & vbCrLf &
            "                                        <td style=""padding-left: 5px; padding-right: 5px;"">")

        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 27301, 155, True})
        Return ctrl
    End Function

End Class
End Namespace
