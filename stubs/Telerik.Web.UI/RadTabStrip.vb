' Stands in for Telerik's RadTabStrip, RadMultiPage and RadPageView: the tabs switch, in the
' browser, which page view of MultiPageID shows; every page view renders, so its fields post.
Namespace Telerik.Web.UI

    Public Enum TabStripOrientation
        HorizontalTop
        HorizontalBottom
    End Enum

    Public Class RadTab
        Inherits Control
        Public Property Text As String = ""
    End Class

    Public Class RadTabCollection
        Inherits System.Collections.ObjectModel.Collection(Of RadTab)
    End Class

    Public Class RadTabStrip
        Inherits WebControl
        Implements IPostBackDataHandler

        Private ReadOnly _tabs As New RadTabCollection()

        Public Property Orientation As TabStripOrientation
        Public Property MultiPageID As String
        ''' <summary>
        ''' Orientation, Skin and CausesValidation are only stored and never read in this stub, so
        ''' they change nothing, whereas Telerik's tab strip lays out, styles and validates its tabs
        ''' by them.
        ''' </summary>
        Public Property Skin As String
        Public Property CausesValidation As Boolean

        Public Property SelectedIndex As Integer
            Get
                Return CInt(If(ViewState("SelectedIndex"), 0))
            End Get
            Set(ByVal value As Integer)
                ViewState("SelectedIndex") = value
            End Set
        End Property

        Public ReadOnly Property Tabs As RadTabCollection
            Get
                Return _tabs
            End Get
        End Property

        Private ReadOnly Property MultiPage As RadMultiPage
            Get
                Return TryCast(NamingContainer.FindControl(MultiPageID), RadMultiPage)
            End Get
        End Property

        Protected Overrides Sub OnPreRender(ByVal e As EventArgs)
            MyBase.OnPreRender(e)
            Page.RegisterRequiresPostBack(Me)
            If MultiPage IsNot Nothing Then MultiPage.SelectedIndex = SelectedIndex
        End Sub

        Protected Overrides Sub RenderContents(ByVal writer As HtmlTextWriter)
            Dim ids As New List(Of String)
            If MultiPage IsNot Nothing Then
                For Each view As RadPageView In MultiPage.PageViews
                    ids.Add("'" & view.ClientID & "'")
                Next
            End If
            writer.AddAttribute(HtmlTextWriterAttribute.Type, "hidden")
            writer.AddAttribute(HtmlTextWriterAttribute.Id, ClientID & "_SelectedIndex")
            writer.AddAttribute(HtmlTextWriterAttribute.Name, UniqueID)
            writer.AddAttribute(HtmlTextWriterAttribute.Value, SelectedIndex.ToString())
            writer.RenderBeginTag(HtmlTextWriterTag.Input)
            writer.RenderEndTag()
            ' Each tab renders here as a bare link whose inline script shows one page view and
            ' hides the rest, unlike Telerik's tab strip, which renders a list of tabs run by its
            ' own client script.
            For i As Integer = 0 To _tabs.Count - 1
                writer.AddAttribute(HtmlTextWriterAttribute.Href, "#")
                writer.AddAttribute(HtmlTextWriterAttribute.Class, If(i = SelectedIndex, "rtsLink rtsSelected", "rtsLink"))
                writer.AddAttribute(HtmlTextWriterAttribute.Onclick, String.Format(
                    "var v=[{0}];for(var j=0;j<v.length;j++){{document.getElementById(v[j]).style.display=(j=={1})?'':'none';}}" &
                    "var a=this.parentNode.getElementsByTagName('a');for(var j=0;j<a.length;j++){{a[j].className=(a[j]==this)?'rtsLink rtsSelected':'rtsLink';}}" &
                    "document.getElementById('{2}_SelectedIndex').value={1};return false;", String.Join(",", ids), i, ClientID))
                writer.AddStyleAttribute("padding", "4px 12px")
                writer.RenderBeginTag(HtmlTextWriterTag.A)
                writer.WriteEncodedText(_tabs(i).Text)
                writer.RenderEndTag()
            Next
        End Sub

        Public Function LoadPostData(ByVal postDataKey As String, ByVal postCollection As System.Collections.Specialized.NameValueCollection) As Boolean Implements IPostBackDataHandler.LoadPostData
            Dim posted As Integer
            If Integer.TryParse(postCollection(postDataKey), posted) Then SelectedIndex = posted
            Return False
        End Function

        Public Sub RaisePostDataChangedEvent() Implements IPostBackDataHandler.RaisePostDataChangedEvent
        End Sub

    End Class

    Public Class RadMultiPage
        Inherits WebControl

        Public Property SelectedIndex As Integer

        Public ReadOnly Property PageViews As List(Of RadPageView)
            Get
                Dim views As New List(Of RadPageView)
                For Each child As Control In Controls
                    If TypeOf child Is RadPageView Then views.Add(CType(child, RadPageView))
                Next
                Return views
            End Get
        End Property

        Protected Overrides ReadOnly Property TagKey As HtmlTextWriterTag
            Get
                Return HtmlTextWriterTag.Div
            End Get
        End Property

    End Class

    Public Class RadPageView
        Inherits WebControl

        Protected Overrides ReadOnly Property TagKey As HtmlTextWriterTag
            Get
                Return HtmlTextWriterTag.Div
            End Get
        End Property

        Protected Overrides Sub AddAttributesToRender(ByVal writer As HtmlTextWriter)
            Dim multiPage As RadMultiPage = TryCast(Parent, RadMultiPage)
            If multiPage IsNot Nothing AndAlso multiPage.PageViews.IndexOf(Me) <> multiPage.SelectedIndex Then
                writer.AddStyleAttribute(HtmlTextWriterStyle.Display, "none")
            End If
            MyBase.AddAttributesToRender(writer)
        End Sub

        ' Mono indents the text of a multi-line TextBox with the writer's tabs, which the browser
        ' would post back as part of its value, so the page view's content is written unindented.
        Protected Overrides Sub RenderContents(ByVal writer As HtmlTextWriter)
            MyBase.RenderContents(New HtmlTextWriter(writer.InnerWriter, ""))
        End Sub

    End Class

End Namespace
