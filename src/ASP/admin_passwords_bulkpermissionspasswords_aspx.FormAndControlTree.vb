Option Strict On
Option Explicit On

Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls
Imports Telerik.Web.UI

Namespace ASP
Partial Public Class admin_passwords_bulkpermissionspasswords_aspx
    Inherits Global.admin_passwords_bulkpermissionspasswords

    ''' <summary>
    ''' Shared by every instance of the page; FrameworkInitialize hands it to
    ''' SetStringResourcePointer together with offset 0.
    ''' </summary>
    Private Shared __stringResource As Object

    ''' <summary>
    ''' Shared by every instance of the page; FrameworkInitialize passes it to
    ''' AddWrappedFileDependencies after the control tree is built.
    ''' </summary>
    Private Shared __fileDependencies As Object

    <DebuggerNonUserCode()>
    Private Function __BuildControlValidator_TBA_Expires_In_Hours() As RegularExpressionValidator
        Dim validator As New RegularExpressionValidator()
        Validator_TBA_Expires_In_Hours = validator
        validator.ApplyStyleSheetSkin(Me)
        validator.ID = "Validator_TBA_Expires_In_Hours"
        ' The target is looked up by this ID string when validation runs, so renaming the hours
        ' text box breaks the link without a compile error.
        validator.ControlToValidate = "TBA_Expires_In_Hours"
        ' With Display set to None the validator draws nothing inline. Its ErrorMessage reaches
        ' the user only through ValidationSummary1's message box.
        validator.Display = ValidatorDisplay.None
        ' The regular expression validator must match the whole value, so "12" passes while "1.5",
        ' "-3" and "12h" fail. An empty box is not checked here at all.
        validator.ValidationExpression = "\b\d+\b"
        validator.ErrorMessage = "Please enter a positive integer value for the Hours field in the 'Time Based Access' tab"
        Me.__PageInspector_SetTraceData(New Object() {validator, Nothing, 34485, 307, False})
        Return validator
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control136() As LiteralControl
        Dim literal As New LiteralControl(vbCrLf & "        ")
        Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 34792, 10, True})
        Return literal
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlValidator_TBA_Expires_In_Minutes() As RegularExpressionValidator
        Dim validator As New RegularExpressionValidator()
        Validator_TBA_Expires_In_Minutes = validator
        validator.ApplyStyleSheetSkin(Me)
        validator.ID = "Validator_TBA_Expires_In_Minutes"
        validator.ControlToValidate = "TBA_Expires_In_Minutes"
        validator.Display = ValidatorDisplay.None
        validator.ValidationExpression = "\b\d+\b"
        validator.ErrorMessage = "Please enter a positive integer value for the Minutes field in the 'Time Based Access' tab"
        Me.__PageInspector_SetTraceData(New Object() {validator, Nothing, 34802, 313, False})
        Return validator
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control137() As LiteralControl
        Dim literal As New LiteralControl(vbCrLf & "        ")
        Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 35115, 10, True})
        Return literal
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlValidationSummary1() As ValidationSummary
        Dim summary As New ValidationSummary()
        ValidationSummary1 = summary
        summary.ApplyStyleSheetSkin(Me)
        summary.ID = "ValidationSummary1"
        summary.ShowMessageBox = True
        summary.ShowSummary = False
        Me.__PageInspector_SetTraceData(New Object() {summary, Nothing, 35125, 106, False})
        Return summary
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control138() As LiteralControl
        Dim literal As New LiteralControl(vbCrLf & "    ")
        Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 35231, 6, True})
        Return literal
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlform1() As HtmlForm
        Dim form As New HtmlForm()
        ' Assigned before any child is added, so the page field points at the form while its
        ' subtree is being built.
        form1 = form
        form.ID = "form1"
        Dim literal9 As LiteralControl = __BuildControl__control9()
        Dim expiresAtTimeValidator As RequiredFieldValidator
        Dim literal134 As LiteralControl
        Dim expiresInDaysValidator As RegularExpressionValidator
        Dim literal135 As LiteralControl
        Dim expiresInHoursValidator As RegularExpressionValidator
        Dim literal136 As LiteralControl
        Dim expiresInMinutesValidator As RegularExpressionValidator
        Dim literal137 As LiteralControl
        Dim summary As ValidationSummary
        Dim literal138 As LiteralControl
        Dim scriptManager As RadScriptManager
        Dim literal10 As LiteralControl
        Dim ajaxManager As RadAjaxManager
        Dim literal48 As LiteralControl
        Dim panel As RadAjaxPanel
        Dim literal132 As LiteralControl
        Dim expiresAtDateValidator As RequiredFieldValidator
        Dim literal133 As LiteralControl
        ' Each AddParsedSubObject call appends a child, and the order of the calls below is the
        ' order the markup is rendered in.
        Dim parser As IParserAccessor = form
        parser.AddParsedSubObject(literal9)
        ' The script manager is added as the first child control, ahead of the Ajax manager and
        ' the panel.
        scriptManager = __BuildControlRadScriptManager1()
        parser.AddParsedSubObject(scriptManager)
        literal10 = __BuildControl__control10()
        parser.AddParsedSubObject(literal10)
        ajaxManager = __BuildControlRadAjaxManager1()
        parser.AddParsedSubObject(ajaxManager)
        literal48 = __BuildControl__control48()
        parser.AddParsedSubObject(literal48)
        panel = __BuildControlMainPanel()
        parser.AddParsedSubObject(panel)
        literal132 = __BuildControl__control132()
        parser.AddParsedSubObject(literal132)
        ' The validators come after MainPanel because the controls they check are ones the form
        ' has already been given. Each one still finds its target only by ID.
        expiresAtDateValidator = __BuildControlValidator_TBA_Expires_At_Date()
        parser.AddParsedSubObject(expiresAtDateValidator)
        literal133 = __BuildControl__control133()
        parser.AddParsedSubObject(literal133)
        expiresAtTimeValidator = __BuildControlValidator_TBA_Expires_At_Time()
        parser.AddParsedSubObject(expiresAtTimeValidator)
        literal134 = __BuildControl__control134()
        parser.AddParsedSubObject(literal134)
        expiresInDaysValidator = __BuildControlValidator_TBA_Expires_In_Days()
        parser.AddParsedSubObject(expiresInDaysValidator)
        literal135 = __BuildControl__control135()
        parser.AddParsedSubObject(literal135)
        expiresInHoursValidator = __BuildControlValidator_TBA_Expires_In_Hours()
        parser.AddParsedSubObject(expiresInHoursValidator)
        literal136 = __BuildControl__control136()
        parser.AddParsedSubObject(literal136)
        expiresInMinutesValidator = __BuildControlValidator_TBA_Expires_In_Minutes()
        parser.AddParsedSubObject(expiresInMinutesValidator)
        literal137 = __BuildControl__control137()
        parser.AddParsedSubObject(literal137)
        summary = __BuildControlValidationSummary1()
        parser.AddParsedSubObject(summary)
        literal138 = __BuildControl__control138()
        parser.AddParsedSubObject(literal138)
        Me.__PageInspector_SetTraceData(New Object() {form, Nothing, 8446, 26798, False})
        Return form
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control139() As LiteralControl
        Dim literal As New LiteralControl(vbCrLf & "</body>" & vbCrLf & "</html>" & vbCrLf)
        Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 35244, 20, True})
        Return literal
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControlTree(ByVal __ctrl As admin_passwords_bulkpermissionspasswords_aspx)
        ' Set first, before any control exists, so view state is always encrypted whether or not a
        ' control asks for it.
        __ctrl.ViewStateEncryptionMode = System.Web.UI.ViewStateEncryptionMode.Always
        ' Culture is set before the tree is built, so any culture-dependent formatting during
        ' construction already uses the request's culture.
        InitializeCulture()
        Dim literal2 As LiteralControl = __BuildControl__control2()
        Dim head As HtmlHead
        Dim literal8 As LiteralControl
        Dim form As HtmlForm
        Dim literal139 As LiteralControl
        Dim parser As IParserAccessor = __ctrl
        ' The page's top-level children are the lead literal, head, a literal, the form, and the
        ' closing literal, added in that order.
        parser.AddParsedSubObject(literal2)
        head = __BuildControlHead1()
        parser.AddParsedSubObject(head)
        literal8 = __BuildControl__control8()
        parser.AddParsedSubObject(literal8)
        form = __BuildControlform1()
        parser.AddParsedSubObject(form)
        literal139 = __BuildControl__control139()
        parser.AddParsedSubObject(literal139)
    End Sub

    <DebuggerNonUserCode()>
    Protected Overrides Sub FrameworkInitialize()
        ' The base initialisation runs first, then the string resources are attached. Only after
        ' that is the tree built, because the literals may draw on those resources.
        MyBase.FrameworkInitialize()
        Me.SetStringResourcePointer(__stringResource, 0)
        __BuildControlTree(Me)
        AddWrappedFileDependencies(__fileDependencies)
        ' Turns on request validation, so posted form values, query string and cookies are checked
        ' for markup-like input when the page reads them.
        Request.ValidateInput()
    End Sub

    <DebuggerNonUserCode()>
    Public Overrides Function GetTypeHashCode() As Integer
        Return 1509800223
    End Function

    <DebuggerNonUserCode()>
    Public Overrides Sub ProcessRequest(ByVal context As HttpContext)
        ' Adds nothing of its own. The whole request lifecycle runs in the base page class.
        MyBase.ProcessRequest(context)
    End Sub
End Class
End Namespace
