' Stands in for Telerik's AJAX framework controls. Partial-page updates are not rebuilt: every
' postback is a full one, so the manager and its settings only hold what the page sets, and the
' panels render their children.
Namespace Telerik.Web.UI

    Public Class RadAjaxPanel
        Inherits Panel
    End Class

    Public Class RadAjaxLoadingPanel
        Inherits Panel

        Protected Overrides Sub AddAttributesToRender(ByVal writer As HtmlTextWriter)
            writer.AddStyleAttribute(HtmlTextWriterStyle.Display, "none")
            MyBase.AddAttributesToRender(writer)
        End Sub
    End Class

    Public Class RadCodeBlock
        Inherits Control
    End Class

    Public Class RadScriptManager
        Inherits Control
        Public Property AsyncPostBackTimeout As Integer
    End Class

    Public Class AjaxUpdatedControl
        Public Property ControlID As String
        Public Property UpdatePanelRenderMode As UpdatePanelRenderMode
    End Class

    Public Class AjaxUpdatedControlsCollection
        Inherits System.Collections.ObjectModel.Collection(Of AjaxUpdatedControl)
    End Class

    Public Class AjaxSetting
        Public Property AjaxControlID As String
        Public ReadOnly Property UpdatedControls As New AjaxUpdatedControlsCollection()
    End Class

    Public Class AjaxSettingsCollection
        Inherits System.Collections.ObjectModel.Collection(Of AjaxSetting)
    End Class

    Public Class RadAjaxManager
        Inherits WebControl

        Public ReadOnly Property AjaxSettings As New AjaxSettingsCollection()

        ''' <summary>
        ''' Writes nothing, whereas the real manager renders the client script that makes its AJAX
        ''' requests.
        ''' </summary>
        Protected Overrides Sub Render(ByVal writer As HtmlTextWriter)
        End Sub
    End Class

    Public Class RadGrid
        Inherits WebControl
    End Class

End Namespace

Namespace Telerik.Web

    Public Class SkinRegistrar
        Public Shared Function GetWebResourceUrl(ByVal page As Page, ByVal type As Type, ByVal name As String) As String
            Return page.ClientScript.GetWebResourceUrl(type, name)
        End Function
    End Class

End Namespace
