Option Strict On
Option Explicit On

Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports System.Web.UI.HtmlControls

Namespace ASP
Partial Public Class admin_passwords_bulkpermissionspasswords_aspx
    Inherits Global.admin_passwords_bulkpermissionspasswords

    ''' <summary>
    ''' Builds the later part of a RadPageView tab: day/hour/minute and date/time expiry inputs, a
    ''' checkbox for resetting the password on expiry, and two fieldsets offering removal on
    ''' password change and one-time access, with literal HTML fragments between them. Each builder
    ''' creates one control, stores it in the page field named by its ID, applies the page skin,
    ''' sets its properties, passes it to __PageInspector_SetTraceData and returns it. Container
    ''' builders call their child builders in a fixed order and add each result with
    ''' IParserAccessor.AddParsedSubObject. That call order is the render order, which is why
    ''' literal fragments can close tags that earlier fragments opened.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlTBA_Expires_In_Hours() As TextBox
        Dim control As New TextBox()
        ' The field is assigned before the control is configured, so page code that reads
        ' TBA_Expires_In_Hours works on the same instance that enters the control tree.
        TBA_Expires_In_Hours = control
        ' The theme skin is applied first, so the explicit Width, MaxLength and Text set below
        ' replace any skin values for those properties.
        control.ApplyStyleSheetSkin(Me)
        control.ID = "TBA_Expires_In_Hours"
        control.Width = New Unit(20, UnitType.Pixel)
        control.MaxLength = 50
        ' The text starts as "0" and the box is disabled, and nothing in this builder enables it.
        ' Browsers do not post disabled inputs, so the field keeps its initial value until code
        ' enables the control.
        control.Text = "0"
        control.Enabled = False
        Me.__PageInspector_SetTraceData(New Object() {control, Nothing, 27456, 121, False})
        Return control
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control101() As LiteralControl
        ' This fragment closes the table cell that holds the hours box, adds the "Minutes:"
        ' caption cell and opens the padded cell that the minutes box renders into. It only forms
        ' valid markup when it is added directly after the hours textbox.
        Dim control As New LiteralControl("</td>" & vbCrLf & "                                        <td>Minutes:</td>" & vbCrLf & "                                        <td style=""padding-left: 5px; padding-right: 5px;"">")
        Me.__PageInspector_SetTraceData(New Object() {control, Nothing, 27577, 157, True})
        Return control
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlTBA_Expires_In_Minutes() As TextBox
        Dim control As New TextBox()
        ' This builder follows the same pattern as the hours box: the field is bound first, then
        ' the skin is applied, then the values are set. It has the same 20px width, starts as "0"
        ' and is disabled.
        TBA_Expires_In_Minutes = control
        control.ApplyStyleSheetSkin(Me)
        control.ID = "TBA_Expires_In_Minutes"
        control.Width = New Unit(20, UnitType.Pixel)
        control.MaxLength = 50
        control.Text = "0"
        control.Enabled = False
        Me.__PageInspector_SetTraceData(New Object() {control, Nothing, 27734, 123, False})
        Return control
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control102() As LiteralControl
        ' Closes the minutes cell, the row and the duration table, then adds a 10px spacer. The
        ' date and time inputs therefore render below the hours/minutes table rather than inside
        ' it.
        Dim control As New LiteralControl("</td>" & vbCrLf & "                                    </tr>" & vbCrLf & "                                    </table>" & vbCrLf & "                                   <div style=""padding-top: 10px;""></div>" & vbCrLf & "                                    ")
        Me.__PageInspector_SetTraceData(New Object() {control, Nothing, 27857, 207, True})
        Return control
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlLabel8() As Label
        Dim control As New Label()
        Label8 = control
        control.ApplyStyleSheetSkin(Me)
        control.ID = "Label8"
        ' This is the caption for the expiry date picker. It is kept as a Label control, not
        ' literal text, so page code can reach it through the Label8 field.
        control.Text = "Date:"
        Me.__PageInspector_SetTraceData(New Object() {control, Nothing, 28064, 63, False})
        Return control
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control103() As LiteralControl
        ' A non-breaking space keeps the "Date:" caption and the date picker separated on the same
        ' line.
        Dim control As New LiteralControl("&nbsp;")
        Me.__PageInspector_SetTraceData(New Object() {control, Nothing, 28127, 6, True})
        Return control
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control104(ByVal ctrl As Telerik.Web.UI.RadDateInput)
        ' This builder receives an existing RadDateInput instead of creating one. It only renames
        ' the picker's inner input, so it adds no new node to the tree.
        ctrl.ID = "DateEndPeriod"
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlTBA_Expires_At_Date() As Telerik.Web.UI.RadDatePicker
        Dim control As New Telerik.Web.UI.RadDatePicker()
        ' The date picker is bound to TBA_Expires_At_Date before configuration. It starts disabled
        ' like the duration boxes, so a date cannot be chosen until code enables it.
        TBA_Expires_At_Date = control
        control.ApplyStyleSheetSkin(Me)
        control.ID = "TBA_Expires_At_Date"
        control.Width = New Unit(100, UnitType.Pixel)
        control.Skin = "Metro"
        control.Enabled = False
        ' The vertical-align style is written as a raw attribute through IAttributeAccessor, which
        ' lines the picker up with the neighbouring "Date:" label.
        CType(control, IAttributeAccessor).SetAttribute("Style", "vertical-align: middle;")
        ' The picker's own DateInput is configured after the picker's properties are set. This
        ' gives the inner input the ID "DateEndPeriod", which is distinct from the picker's ID
        ' "TBA_Expires_At_Date".
        __BuildControl__control104(control.DateInput)
        Me.__PageInspector_SetTraceData(New Object() {control, Nothing, 28133, 300, False})
        Return control
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control105() As LiteralControl
        Dim control As New LiteralControl(vbCrLf & "                                    ")
        Me.__PageInspector_SetTraceData(New Object() {control, Nothing, 28433, 38, True})
        Return control
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlLabel10() As Label
        Dim control As New Label()
        Label10 = control
        control.ApplyStyleSheetSkin(Me)
        control.ID = "Label10"
        control.Text = "Time:"
        ' A 10px left margin separates the "Time:" caption from the date picker on the same line.
        CType(control, IAttributeAccessor).SetAttribute("style", "margin-left: 10px;")
        Me.__PageInspector_SetTraceData(New Object() {control, Nothing, 28471, 91, False})
        Return control
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control106() As LiteralControl
        Dim control As New LiteralControl("&nbsp;")
        Me.__PageInspector_SetTraceData(New Object() {control, Nothing, 28562, 6, True})
        Return control
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control107(ByVal ctrl As Telerik.Web.UI.RadDateInput)
        ' This builder gives the time picker's inner input the ID "TimeEndPeriod", in the same way
        ' that __BuildControl__control104 names the date picker's input.
        ctrl.ID = "TimeEndPeriod"
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlTBA_Expires_At_Time() As Telerik.Web.UI.RadTimePicker
        Dim control As New Telerik.Web.UI.RadTimePicker()
        ' The time picker mirrors the date picker: 100px wide, Metro skin, disabled, and
        ' vertically aligned by a raw style attribute.
        TBA_Expires_At_Time = control
        control.ApplyStyleSheetSkin(Me)
        control.ID = "TBA_Expires_At_Time"
        control.Width = New Unit(100, UnitType.Pixel)
        control.Skin = "Metro"
        control.Enabled = False
        CType(control, IAttributeAccessor).SetAttribute("Style", "vertical-align: middle;")
        ' The time picker exposes its inner input through DateInput as well, so the same kind of
        ' renaming builder is used for it.
        __BuildControl__control107(control.DateInput)
        Me.__PageInspector_SetTraceData(New Object() {control, Nothing, 28568, 300, False})
        Return control
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control108() As LiteralControl
        ' This fragment closes the cell, row and outer table that hold every expiry input above.
        ' ResetPasswordAccessExpiresDIV and the fieldsets that follow therefore render outside
        ' that table.
        Dim control As New LiteralControl(vbCrLf & "                                    " & vbCrLf & "                                </td>" & vbCrLf & "                            </tr>" & vbCrLf & "                            </table>" & vbCrLf & "                            ")
        Me.__PageInspector_SetTraceData(New Object() {control, Nothing, 28868, 180, True})
        Return control
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control109() As LiteralControl
        Dim control As New LiteralControl(vbCrLf & "                                 <br />" & vbCrLf & "                                 ")
        Me.__PageInspector_SetTraceData(New Object() {control, Nothing, 29131, 76, True})
        Return control
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlResetPasswordAccessExpires() As CheckBox
        Dim control As New CheckBox()
        ResetPasswordAccessExpires = control
        control.ApplyStyleSheetSkin(Me)
        control.ID = "ResetPasswordAccessExpires"
        ' New String(ChrW(&HA0), 6) places six non-breaking spaces between "Password" and
        ' "Generator", so the browser cannot collapse that gap or break the line there.
        control.Text = "Automatically generate new Password when this access expires (uses the Password List's Password " & New String(ChrW(&HA0), 6) & "Generator options, and will execute any associated Password Reset Tasks if there are any)"
        Me.__PageInspector_SetTraceData(New Object() {control, Nothing, 29207, 292, False})
        Return control
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control110() As LiteralControl
        Dim control As New LiteralControl("<br /><br />" & vbCrLf & "                            ")
        Me.__PageInspector_SetTraceData(New Object() {control, Nothing, 29499, 42, True})
        Return control
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlResetPasswordAccessExpiresDIV() As HtmlGenericControl
        Dim control As New HtmlGenericControl("div")
        ' Binding the div to a field lets page code show, hide or restyle the reset checkbox as
        ' one block, together with its surrounding line breaks.
        ResetPasswordAccessExpiresDIV = control
        control.ID = "ResetPasswordAccessExpiresDIV"
        CType(control, IAttributeAccessor).SetAttribute("style", "padding-left: 10px;")
        Dim parser As IParserAccessor = control
        ' The three children are added in this order: a line break, the checkbox, then two line
        ' breaks. Reordering these calls would move the checkbox relative to its spacing.
        parser.AddParsedSubObject(__BuildControl__control109())
        parser.AddParsedSubObject(__BuildControlResetPasswordAccessExpires())
        parser.AddParsedSubObject(__BuildControl__control110())
        Me.__PageInspector_SetTraceData(New Object() {control, Nothing, 29048, 499, False})
        Return control
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control111() As LiteralControl
        Dim control As New LiteralControl(vbCrLf & "                        </fieldset>  " & vbCrLf & "                        <br /><br />" & vbCrLf & "                        ")
        Me.__PageInspector_SetTraceData(New Object() {control, Nothing, 29547, 103, True})
        Return control
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control112() As LiteralControl
        Dim control As New LiteralControl(vbCrLf & "                            <legend>Access Expires when Password Changes : ")
        Me.__PageInspector_SetTraceData(New Object() {control, Nothing, 29741, 77, True})
        Return control
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlImage3() As Image
        Dim control As New Image()
        Image3 = control
        control.ApplyStyleSheetSkin(Me)
        control.ID = "Image3"
        control.ImageUrl = "~/images/comment.png"
        ' The tooltip text contains <br /> tags, so it renders as intended only where the tooltip
        ' content is treated as HTML.
        control.ToolTip = "You can choose to have the access<br />automatically removed as soon as a <br />user changes the password."
        Me.__PageInspector_SetTraceData(New Object() {control, Nothing, 29818, 189, False})
        Return control
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control113() As LiteralControl
        ' This fragment closes the <legend> opened by __BuildControl__control112 and opens a
        ' padded div. That div is closed by __BuildControl__control114 after the checkbox.
        Dim control As New LiteralControl("</legend>" & vbCrLf & "                            <div style=""padding: 10px"">" & vbCrLf & "                                If you would like to have the access removed on next Password change, please select this checkbox." & vbCrLf & "                                <br /><br />" & vbCrLf & "                                ")
        Me.__PageInspector_SetTraceData(New Object() {control, Nothing, 30007, 278, True})
        Return control
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlTBA_AccessExpiresOnPasswordChange() As CheckBox
        Dim control As New CheckBox()
        ' The checkbox is bound to TBA_AccessExpiresOnPasswordChange so page code can read its
        ' Checked state. Its default here is unchecked.
        TBA_AccessExpiresOnPasswordChange = control
        control.ApplyStyleSheetSkin(Me)
        control.ID = "TBA_AccessExpiresOnPasswordChange"
        control.Text = "Remove Access on Next Password Change"
        Me.__PageInspector_SetTraceData(New Object() {control, Nothing, 30285, 115, False})
        Return control
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control114() As LiteralControl
        Dim control As New LiteralControl("<br /><br />" & vbCrLf & "                            </div>" & vbCrLf & "                        ")
        Me.__PageInspector_SetTraceData(New Object() {control, Nothing, 30400, 74, True})
        Return control
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlOnPasswordChangeFieldSet() As HtmlGenericControl
        Dim control As New HtmlGenericControl("fieldset")
        OnPasswordChangeFieldSet = control
        control.ID = "OnPasswordChangeFieldSet"
        ' The fieldset has a fixed 85px height, unlike OneTimeAccessFieldset which sets only a
        ' width. Longer content in this fieldset could overflow that height.
        CType(control, IAttributeAccessor).SetAttribute("style", "width: 620px; height: 85px;")
        Dim parser As IParserAccessor = control
        ' The five children form a legend split around the help icon, followed by the padded body
        ' containing the checkbox. The literals only pair up correctly (legend open/close, div
        ' open/close) in this order.
        parser.AddParsedSubObject(__BuildControl__control112())
        parser.AddParsedSubObject(__BuildControlImage3())
        parser.AddParsedSubObject(__BuildControl__control113())
        parser.AddParsedSubObject(__BuildControlTBA_AccessExpiresOnPasswordChange())
        parser.AddParsedSubObject(__BuildControl__control114())
        Me.__PageInspector_SetTraceData(New Object() {control, Nothing, 29650, 835, False})
        Return control
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control115() As LiteralControl
        ' Spacing between the password-change fieldset and the one-time access fieldset.
        Dim control As New LiteralControl("                          " & vbCrLf & "                        <br /><br />" & vbCrLf & "                        ")
        Me.__PageInspector_SetTraceData(New Object() {control, Nothing, 30485, 90, True})
        Return control
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control116() As LiteralControl
        Dim control As New LiteralControl(vbCrLf & "                            <legend>One-Time Access : ")
        Me.__PageInspector_SetTraceData(New Object() {control, Nothing, 30649, 56, True})
        Return control
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlImage6() As Image
        Dim control As New Image()
        Image6 = control
        control.ApplyStyleSheetSkin(Me)
        control.ID = "Image6"
        control.ImageUrl = "~/images/comment.png"
        control.ToolTip = "You can choose to allow the user or security group<br />to only access this password once."
        Me.__PageInspector_SetTraceData(New Object() {control, Nothing, 30705, 173, False})
        Return control
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control117() As LiteralControl
        ' This fragment closes the One-Time Access legend and opens the padded description div.
        ' That div is closed by __BuildControl__control118.
        Dim control As New LiteralControl("</legend>" & vbCrLf & "                            <div style=""padding: 10px"">" & vbCrLf & "                                If you only require the user or security group members to access this password once, please check the option below." & vbCrLf & "                                <br /><br />" & vbCrLf & "                                ")
        Me.__PageInspector_SetTraceData(New Object() {control, Nothing, 30878, 295, True})
        Return control
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlOneTimeAccess() As CheckBox
        Dim control As New CheckBox()
        ' The OneTimeAccess checkbox is bound to a page field in the same way as the other
        ' checkboxes, and it defaults to unchecked.
        OneTimeAccess = control
        control.ApplyStyleSheetSkin(Me)
        control.ID = "OneTimeAccess"
        control.Text = "Provide One-Time Access to this Password"
        Me.__PageInspector_SetTraceData(New Object() {control, Nothing, 31173, 98, False})
        Return control
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control118() As LiteralControl
        Dim control As New LiteralControl("<br /><br />" & vbCrLf & "                            </div>" & vbCrLf & "                        ")
        Me.__PageInspector_SetTraceData(New Object() {control, Nothing, 31271, 74, True})
        Return control
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlOneTimeAccessFieldset() As HtmlGenericControl
        Dim control As New HtmlGenericControl("fieldset")
        OneTimeAccessFieldset = control
        control.ID = "OneTimeAccessFieldset"
        ' Only a width is set here, so this fieldset grows with its content.
        CType(control, IAttributeAccessor).SetAttribute("style", "width: 620px;")
        Dim parser As IParserAccessor = control
        parser.AddParsedSubObject(__BuildControl__control116())
        parser.AddParsedSubObject(__BuildControlImage6())
        parser.AddParsedSubObject(__BuildControl__control117())
        parser.AddParsedSubObject(__BuildControlOneTimeAccess())
        parser.AddParsedSubObject(__BuildControl__control118())
        Me.__PageInspector_SetTraceData(New Object() {control, Nothing, 30575, 781, False})
        Return control
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control119() As LiteralControl
        ' This fragment closes a div that the fragments earlier in the tab page opened, ending the
        ' tab's content before the page view itself ends.
        Dim control As New LiteralControl(" " & vbCrLf & vbTab & vbTab & "            </div>          " & vbCrLf & vbCrLf & vbTab & vbTab & "        ")
        Me.__PageInspector_SetTraceData(New Object() {control, Nothing, 31356, 47, True})
        Return control
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlTimeBasedAccessPage() As Telerik.Web.UI.RadPageView
        Dim control As New Telerik.Web.UI.RadPageView()
        ' The page view is bound to TimeBasedAccessPage and skinned before any children are added.
        ' This means every child is parented under an already-configured RadPageView.
        TimeBasedAccessPage = control
        control.ApplyStyleSheetSkin(Me)
        control.ID = "TimeBasedAccessPage"
        Dim parser As IParserAccessor = control
        ' The earlier builders supply the tab's header, the Image1 icon, TimeBasedRadioList and
        ' the days box, each followed by its literal fragment. The controls built in this file
        ' then follow in the same interleaved order. Moving any call would break the pairing of
        ' the open and close tags spread across the literal fragments.
        parser.AddParsedSubObject(__BuildControl__control91())
        parser.AddParsedSubObject(__BuildControlRadCodeBlock3())
        parser.AddParsedSubObject(__BuildControl__control93())
        parser.AddParsedSubObject(__BuildControlImage1())
        parser.AddParsedSubObject(__BuildControl__control94())
        parser.AddParsedSubObject(__BuildControlTimeBasedRadioList())
        parser.AddParsedSubObject(__BuildControl__control99())
        parser.AddParsedSubObject(__BuildControlTBA_Expires_In_Days())
        parser.AddParsedSubObject(__BuildControl__control100())
        parser.AddParsedSubObject(__BuildControlTBA_Expires_In_Hours())
        parser.AddParsedSubObject(__BuildControl__control101())
        parser.AddParsedSubObject(__BuildControlTBA_Expires_In_Minutes())
        parser.AddParsedSubObject(__BuildControl__control102())
        parser.AddParsedSubObject(__BuildControlLabel8())
        parser.AddParsedSubObject(__BuildControl__control103())
        parser.AddParsedSubObject(__BuildControlTBA_Expires_At_Date())
        parser.AddParsedSubObject(__BuildControl__control105())
        parser.AddParsedSubObject(__BuildControlLabel10())
        parser.AddParsedSubObject(__BuildControl__control106())
        parser.AddParsedSubObject(__BuildControlTBA_Expires_At_Time())
        parser.AddParsedSubObject(__BuildControl__control108())
        ' The reset-on-expiry div comes after __BuildControl__control108 has closed the expiry
        ' table. This keeps it outside the table and places it before the closing </fieldset> in
        ' __BuildControl__control111.
        parser.AddParsedSubObject(__BuildControlResetPasswordAccessExpiresDIV())
        parser.AddParsedSubObject(__BuildControl__control111())
        parser.AddParsedSubObject(__BuildControlOnPasswordChangeFieldSet())
        parser.AddParsedSubObject(__BuildControl__control115())
        parser.AddParsedSubObject(__BuildControlOneTimeAccessFieldset())
        parser.AddParsedSubObject(__BuildControl__control119())
        Me.__PageInspector_SetTraceData(New Object() {control, Nothing, 25329, 6096, False})
        Return control
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control120() As LiteralControl
        ' This builder is not called by __BuildControlTimeBasedAccessPage. It returns the HTML
        ' comment that marks the end of the tab, and that marker renders only where a caller adds
        ' it.
        Dim control As New LiteralControl(vbCrLf & "             <!-- End of TimeBasedAccessPage -->" & vbCrLf & "             ")
        Me.__PageInspector_SetTraceData(New Object() {control, Nothing, 31425, 65, True})
        Return control
    End Function
End Class
End Namespace
