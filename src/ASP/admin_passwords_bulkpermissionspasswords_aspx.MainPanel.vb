Imports System.Web.UI
Imports System.Web.UI.WebControls

Namespace ASP
Partial Public Class admin_passwords_bulkpermissionspasswords_aspx
    Inherits Global.admin_passwords_bulkpermissionspasswords

    ''' <summary>
    ''' Builds the RadMultiPage that holds the two page views and stores it in RadMultiPage1. Its
    ''' children are added in this order: a literal, AccessPermissionsPage, the separator literal
    ''' control90, TimeBasedAccessPage and a closing literal. SelectedIndex 0 selects the first page
    ''' view, so AccessPermissionsPage is the one displayed until the selection changes.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlRadMultiPage1() As Global.Telerik.Web.UI.RadMultiPage
        Dim ctrl As New Global.Telerik.Web.UI.RadMultiPage()
        Me.RadMultiPage1 = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "RadMultiPage1"
        ctrl.SelectedIndex = 0
        ctrl.CssClass = "multiPage"
        ctrl.Width = New Unit(976.0R, UnitType.Pixel)
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(Me.__BuildControl__control55())
        parser.AddParsedSubObject(Me.__BuildControlAccessPermissionsPage())
        parser.AddParsedSubObject(Me.__BuildControl__control90())
        parser.AddParsedSubObject(Me.__BuildControlTimeBasedAccessPage())
        parser.AddParsedSubObject(Me.__BuildControl__control120())
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 13841, 17672, False})
        Return ctrl
    End Function

    ''' <summary>
    ''' Closes the cell and row that hold the tab strip and the multipage. It then opens a new row
    ''' containing a 980 pixel table, whose left-aligned first cell receives StatusLabel.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control121() As LiteralControl
        Dim ctrl As New LiteralControl(vbCrLf & vbTab & "        </td>" & vbCrLf & "        </tr>" & vbCrLf & "        <tr><td>" & vbCrLf & "                <table style=""width: 980px; margin-top: 3px;"">" & vbCrLf & "                   <tr><td><div style=""text-align: left"">")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 31513, 172, True})
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds the label stored in StatusLabel, which starts with the text "Status: ". Any Text
    ''' assigned later in the request replaces this default rather than adding to it.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlStatusLabel() As Label
        Dim ctrl As New Label()
        Me.StatusLabel = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "StatusLabel"
        ctrl.Text = "Status: "
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 31685, 71, False})
        Return ctrl
    End Function

    ''' <summary>
    ''' Closes the status cell and opens a right-aligned cell for the Save and Cancel links.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control122() As LiteralControl
        Dim ctrl As New LiteralControl("</div></td>" & vbCrLf & "                   <td><div style=""text-align: right"">" & vbCrLf & "                    ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 31756, 89, True})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control123() As LiteralControl
        Dim ctrl As New LiteralControl("Save")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 31958, 4, True})
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds the Save link button, stored in SaveButton, whose only child is the "Save" literal
    ''' from control123. OnClientClick first runs clientSideValidation() and returns its result, so
    ''' a false result cancels the postback in the browser. A true result lets the click post back.
    ''' CausesValidation keeps its default of True, so server-side validators such as the Time Based
    ''' Access ones are checked on that postback.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlSaveButton() As LinkButton
        Dim ctrl As New LinkButton()
        Me.SaveButton = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "SaveButton"
        ctrl.CssClass = "stLink2"
        ctrl.OnClientClick = "return clientSideValidation();"
        Dim child As LiteralControl = Me.__BuildControl__control123()
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(child)
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 31845, 134, False})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control124() As LiteralControl
        Dim ctrl As New LiteralControl(vbCrLf & "                    ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 31979, 22, True})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control125() As LiteralControl
        Dim ctrl As New LiteralControl("Cancel")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 32092, 6, True})
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds the link button labelled "Cancel" and stores it in BackButton. Because
    ''' CausesValidation is False, it posts back without running validators, even when the Time
    ''' Based Access fields hold invalid values.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlBackButton() As LinkButton
        Dim ctrl As New LinkButton()
        Me.BackButton = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "BackButton"
        ctrl.CssClass = "stLink2"
        ctrl.CausesValidation = False
        Dim child As LiteralControl = Me.__BuildControl__control125()
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(child)
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 32001, 114, False})
        Return ctrl
    End Function

    ''' <summary>
    ''' Closes the button cell, its row and the 980 pixel table, then the outer cell, row and table.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control126() As LiteralControl
        Dim ctrl As New LiteralControl(vbCrLf & "                    </div>" & vbCrLf & "                       </td>" & vbCrLf & "                   </tr>" & vbCrLf & "                </table>" & vbCrLf & "                </td>" & vbCrLf & "        </tr>" & vbCrLf & "</table>" & vbCrLf & "        ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 32115, 168, True})
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds the animated loading image shown inside RadAjaxLoadingPanel1. loadingImage2 is a
    ''' separate identical image for the second panel, since one control instance can have only one
    ''' parent.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlloadingImage1() As Image
        Dim ctrl As New Image()
        Me.loadingImage1 = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "loadingImage1"
        ctrl.ImageUrl = "~/images/loading.gif"
        ctrl.CssClass = "loadingImage"
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 32382, 103, False})
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds a 220 by 300 pixel loading panel, stored in RadAjaxLoadingPanel1, whose only content
    ''' is loadingImage1. RadAjaxLoadingPanel2 has the same size and the same image, so changes to
    ''' one should usually be mirrored in the other.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlRadAjaxLoadingPanel1() As Global.Telerik.Web.UI.RadAjaxLoadingPanel
        Dim ctrl As New Global.Telerik.Web.UI.RadAjaxLoadingPanel()
        Me.RadAjaxLoadingPanel1 = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "RadAjaxLoadingPanel1"
        ctrl.Width = New Unit(220.0R, UnitType.Pixel)
        ctrl.Height = New Unit(300.0R, UnitType.Pixel)
        Dim child As Image = Me.__BuildControlloadingImage1()
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(child)
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 32283, 232, False})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control127() As LiteralControl
        Dim ctrl As New LiteralControl(vbCrLf & "        ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 32515, 10, True})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlloadingImage2() As Image
        Dim ctrl As New Image()
        Me.loadingImage2 = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "loadingImage2"
        ctrl.ImageUrl = "~/images/loading.gif"
        ctrl.CssClass = "loadingImage"
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 32624, 103, False})
        Return ctrl
    End Function

    ''' <summary>
    ''' Second loading panel, stored in RadAjaxLoadingPanel2, built the same way with loadingImage2
    ''' as its child.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlRadAjaxLoadingPanel2() As Global.Telerik.Web.UI.RadAjaxLoadingPanel
        Dim ctrl As New Global.Telerik.Web.UI.RadAjaxLoadingPanel()
        Me.RadAjaxLoadingPanel2 = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "RadAjaxLoadingPanel2"
        ctrl.Width = New Unit(220.0R, UnitType.Pixel)
        ctrl.Height = New Unit(300.0R, UnitType.Pixel)
        Dim child As Image = Me.__BuildControlloadingImage2()
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(child)
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 32525, 232, False})
        Return ctrl
    End Function

    ''' <summary>
    ''' Opens the section of list boxes that are built but never displayed.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control128() As LiteralControl
        Dim ctrl As New LiteralControl(" " & vbCrLf & vbCrLf & "         <!-- Beginning of Hidden Listboxes -->" & vbCrLf & vbCrLf & "         ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 32757, 65, True})
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds a list box stored in Hidden_ViewPasswordsAccessListBox. Because Visible is False, it
    ''' renders no HTML, but as a server control it keeps its items in view state across postbacks,
    ''' so page code can still read and change them. Unlike the other two hidden list boxes, it
    ''' sorts its items in ascending order and has AutoPostBack set.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlHidden_ViewPasswordsAccessListBox() As Global.Telerik.Web.UI.RadListBox
        Dim ctrl As New Global.Telerik.Web.UI.RadListBox()
        Me.Hidden_ViewPasswordsAccessListBox = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "Hidden_ViewPasswordsAccessListBox"
        ctrl.Height = New Unit(95.0R, UnitType.Pixel)
        ctrl.Width = New Unit(220.0R, UnitType.Pixel)
        ctrl.Skin = "Metro"
        ctrl.SelectionMode = Global.Telerik.Web.UI.ListBoxSelectionMode.Multiple
        ctrl.AutoPostBack = True
        ctrl.Sort = Global.Telerik.Web.UI.RadListBoxSort.Ascending
        ctrl.CausesValidation = False
        ctrl.Visible = False
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 32822, 239, False})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control129() As LiteralControl
        Dim ctrl As New LiteralControl(vbCrLf & "         ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 33061, 11, True})
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds a list box stored in Hidden_ModifyPasswordsAccessListBox. It has the same size, skin,
    ''' multiple selection and hidden state as the view list box, but no sorting and no
    ''' AutoPostBack.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlHidden_ModifyPasswordsAccessListBox() As Global.Telerik.Web.UI.RadListBox
        Dim ctrl As New Global.Telerik.Web.UI.RadListBox()
        Me.Hidden_ModifyPasswordsAccessListBox = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "Hidden_ModifyPasswordsAccessListBox"
        ctrl.Height = New Unit(95.0R, UnitType.Pixel)
        ctrl.Width = New Unit(220.0R, UnitType.Pixel)
        ctrl.Skin = "Metro"
        ctrl.SelectionMode = Global.Telerik.Web.UI.ListBoxSelectionMode.Multiple
        ctrl.CausesValidation = False
        ctrl.Visible = False
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 33072, 204, False})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control130() As LiteralControl
        Dim ctrl As New LiteralControl(vbCrLf & "         ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 33276, 11, True})
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds a hidden list box stored in Hidden_ListAdminAccessListBox, with settings that match
    ''' Hidden_ModifyPasswordsAccessListBox.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlHidden_ListAdminAccessListBox() As Global.Telerik.Web.UI.RadListBox
        Dim ctrl As New Global.Telerik.Web.UI.RadListBox()
        Me.Hidden_ListAdminAccessListBox = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "Hidden_ListAdminAccessListBox"
        ctrl.Height = New Unit(95.0R, UnitType.Pixel)
        ctrl.Width = New Unit(220.0R, UnitType.Pixel)
        ctrl.Skin = "Metro"
        ctrl.SelectionMode = Global.Telerik.Web.UI.ListBoxSelectionMode.Multiple
        ctrl.CausesValidation = False
        ctrl.Visible = False
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 33287, 198, False})
        Return ctrl
    End Function

    ''' <summary>
    ''' Ends the hidden list box section and closes two open div elements.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control131() As LiteralControl
        Dim ctrl As New LiteralControl(vbCrLf & vbCrLf & "         <!-- End of Hidden Listboxes -->" & vbCrLf & "       </div>" & vbCrLf & "            </div>" & vbCrLf & "      ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 33485, 88, True})
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds the RadAjaxPanel that wraps the page body, stored in MainPanel, at 100 percent width
    ''' and height. Children are appended in the order called, which is also their render order.
    ''' That order is: tab strip, multipage, the status row with Save and Cancel, the two loading
    ''' panels and finally the hidden list boxes. The literal children carry the table and div tags
    ''' these controls sit in. Any reordering must keep those tags balanced.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlMainPanel() As Global.Telerik.Web.UI.RadAjaxPanel
        Dim ctrl As New Global.Telerik.Web.UI.RadAjaxPanel()
        Me.MainPanel = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "MainPanel"
        ctrl.Width = New Unit(100.0R, UnitType.Percentage)
        ctrl.Height = New Unit(100.0R, UnitType.Percentage)
        ctrl.CssClass = "mainPanel"
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(Me.__BuildControl__control49())
        parser.AddParsedSubObject(Me.__BuildControlImage2())
        parser.AddParsedSubObject(Me.__BuildControl__control50())
        parser.AddParsedSubObject(Me.__BuildControlRadTabStrip1())
        parser.AddParsedSubObject(Me.__BuildControl__control54())
        parser.AddParsedSubObject(Me.__BuildControlRadMultiPage1())
        parser.AddParsedSubObject(Me.__BuildControl__control121())
        parser.AddParsedSubObject(Me.__BuildControlStatusLabel())
        parser.AddParsedSubObject(Me.__BuildControl__control122())
        parser.AddParsedSubObject(Me.__BuildControlSaveButton())
        parser.AddParsedSubObject(Me.__BuildControl__control124())
        parser.AddParsedSubObject(Me.__BuildControlBackButton())
        parser.AddParsedSubObject(Me.__BuildControl__control126())
        parser.AddParsedSubObject(Me.__BuildControlRadAjaxLoadingPanel1())
        parser.AddParsedSubObject(Me.__BuildControl__control127())
        parser.AddParsedSubObject(Me.__BuildControlRadAjaxLoadingPanel2())
        parser.AddParsedSubObject(Me.__BuildControl__control128())
        parser.AddParsedSubObject(Me.__BuildControlHidden_ViewPasswordsAccessListBox())
        parser.AddParsedSubObject(Me.__BuildControl__control129())
        parser.AddParsedSubObject(Me.__BuildControlHidden_ModifyPasswordsAccessListBox())
        parser.AddParsedSubObject(Me.__BuildControl__control130())
        parser.AddParsedSubObject(Me.__BuildControlHidden_ListAdminAccessListBox())
        parser.AddParsedSubObject(Me.__BuildControl__control131())
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 12431, 21165, False})
        Return ctrl
    End Function

    ''' <summary>
    ''' Closes a div after MainPanel, ahead of the validators.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control132() As LiteralControl
        Dim ctrl As New LiteralControl(vbCrLf & vbCrLf & "     " & vbCrLf & vbCrLf & "    </div>" & vbCrLf & vbCrLf & "        ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 33596, 35, True})
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds the required-field validator for TBA_Expires_At_Date and stores it in
    ''' Validator_TBA_Expires_At_Date. It starts disabled, so an empty date blocks nothing until
    ''' Enabled is set to True during the request. Once enabled, an empty or whitespace-only value
    ''' fails. This is because RequiredFieldValidator compares the trimmed value against an
    ''' InitialValue that is empty here.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlValidator_TBA_Expires_At_Date() As RequiredFieldValidator
        Dim ctrl As New RequiredFieldValidator()
        Me.Validator_TBA_Expires_At_Date = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "Validator_TBA_Expires_At_Date"
        ctrl.ControlToValidate = "TBA_Expires_At_Date"
        ctrl.Enabled = False
        ctrl.ErrorMessage = "Please enter a valid date value for the Date field in the 'Time Based Access' tab"
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 33631, 260, False})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control133() As LiteralControl
        Dim ctrl As New LiteralControl(vbCrLf & "        ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 33891, 10, True})
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds the matching validator for TBA_Expires_At_Time, also disabled at the start. It has
    ''' its own Enabled flag, so enabling the date validator does not enable this one.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlValidator_TBA_Expires_At_Time() As RequiredFieldValidator
        Dim ctrl As New RequiredFieldValidator()
        Me.Validator_TBA_Expires_At_Time = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "Validator_TBA_Expires_At_Time"
        ctrl.ControlToValidate = "TBA_Expires_At_Time"
        ctrl.Enabled = False
        ctrl.ErrorMessage = "Please enter a valid time value for the Time field in the 'Time Based Access' tab"
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 33901, 260, False})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control134() As LiteralControl
        Dim ctrl As New LiteralControl(vbCrLf & "        ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 34161, 10, True})
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds the validator for TBA_Expires_In_Days, which, unlike the two required-field
    ''' validators, is enabled from the start. Display None means it renders no inline text, so its
    ''' message surfaces only where validator messages are collected, such as a ValidationSummary.
    ''' The pattern must cover the whole value: "7" passes, but "7 days" fails. An empty box passes,
    ''' because only RequiredFieldValidator fails on empty input.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlValidator_TBA_Expires_In_Days() As RegularExpressionValidator
        Dim ctrl As New RegularExpressionValidator()
        Me.Validator_TBA_Expires_In_Days = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "Validator_TBA_Expires_In_Days"
        ctrl.ControlToValidate = "TBA_Expires_In_Days"
        ctrl.Display = ValidatorDisplay.None
        ctrl.ValidationExpression = "\b\d+\b"
        ctrl.ErrorMessage = "Please enter a positive integer value for the Days field in the 'Time Based Access' tab"
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 34171, 304, False})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control135() As LiteralControl
        Dim ctrl As New LiteralControl(vbCrLf & "        ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 34475, 10, True})
        Return ctrl
    End Function
End Class
End Namespace
