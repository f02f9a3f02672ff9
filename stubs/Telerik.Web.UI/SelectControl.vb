' Part of the stand-in for Telerik's controls: the base of the ones that render as a select element
' (RadListBox, RadComboBox), posted under their UniqueID and posting back on a change when
' AutoPostBack is set.
Namespace Telerik.Web.UI

    Public MustInherit Class SelectControl
        Inherits WebControl

        Public Property AutoPostBack As Boolean

        Protected Overrides ReadOnly Property TagKey As HtmlTextWriterTag
            Get
                Return HtmlTextWriterTag.Select
            End Get
        End Property

        Protected Overrides Sub AddAttributesToRender(ByVal writer As HtmlTextWriter)
            writer.AddAttribute(HtmlTextWriterAttribute.Name, UniqueID)
            If AutoPostBack AndAlso Page IsNot Nothing Then
                writer.AddAttribute(HtmlTextWriterAttribute.Onchange, Page.ClientScript.GetPostBackEventReference(Me, ""))
            End If
            MyBase.AddAttributesToRender(writer)
        End Sub

    End Class

End Namespace
