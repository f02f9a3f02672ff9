' Stands in for Telerik's RadListBox: a list the browser selects in, whose items keep their
' text, value, attributes and look across postbacks through view state.
Namespace Telerik.Web.UI

    Public Enum ListBoxSelectionMode
        [Single]
        Multiple
    End Enum

    Public Enum RadListBoxSort
        None
        Ascending
        Descending
    End Enum

    Public Class RadListBoxItem

        Private ReadOnly _style As New Style()
        Private ReadOnly _attributes As New AttributeCollection(New StateBag())

        Public Property Text As String = ""
        Public Property Value As String = ""
        Public Property ImageUrl As String = ""
        Public Property ToolTip As String = ""
        Public Property Enabled As Boolean = True
        Public Property Selected As Boolean
        Friend Property Owner As RadListBoxItemCollection

        Public Sub New()
        End Sub

        Public Sub New(ByVal text As String, ByVal value As String)
            Me.Text = text
            Me.Value = value
        End Sub

        Public ReadOnly Property Attributes As AttributeCollection
            Get
                Return _attributes
            End Get
        End Property

        Public Property ForeColor As Color
            Get
                Return _style.ForeColor
            End Get
            Set(ByVal value As Color)
                _style.ForeColor = value
            End Set
        End Property

        Public Property BackColor As Color
            Get
                Return _style.BackColor
            End Get
            Set(ByVal value As Color)
                _style.BackColor = value
            End Set
        End Property

        Public Property BorderColor As Color
            Get
                Return _style.BorderColor
            End Get
            Set(ByVal value As Color)
                _style.BorderColor = value
            End Set
        End Property

        Public ReadOnly Property Font As FontInfo
            Get
                Return _style.Font
            End Get
        End Property

        ''' <summary>
        ''' The attributes survive postbacks but Render never writes them, whereas the real item's
        ''' attributes reach the browser.
        ''' </summary>
        Friend Function SaveState() As Object
            Dim keys As New List(Of String)
            For Each key As String In _attributes.Keys
                keys.Add(key)
                keys.Add(_attributes(key))
            Next
            ' Of the font only Italic is saved, so other font settings are lost on a postback; the
            ' real item keeps all of its style in view state.
            Return New Object() {Text, Value, ImageUrl, ToolTip, Enabled, Selected, keys.ToArray(),
                ColorTranslator.ToHtml(ForeColor), ColorTranslator.ToHtml(BackColor), ColorTranslator.ToHtml(BorderColor), Font.Italic}
        End Function

        Friend Shared Function FromState(ByVal state As Object()) As RadListBoxItem
            Dim item As New RadListBoxItem(CStr(state(0)), CStr(state(1)))
            item.ImageUrl = CStr(state(2))
            item.ToolTip = CStr(state(3))
            item.Enabled = CBool(state(4))
            item.Selected = CBool(state(5))
            Dim keys As String() = CType(state(6), String())
            For i As Integer = 0 To keys.Length - 1 Step 2
                item.Attributes.Add(keys(i), keys(i + 1))
            Next
            item.ForeColor = ColorTranslator.FromHtml(CStr(state(7)))
            item.BackColor = ColorTranslator.FromHtml(CStr(state(8)))
            item.BorderColor = ColorTranslator.FromHtml(CStr(state(9)))
            item.Font.Italic = CBool(state(10))
            Return item
        End Function

        Friend Sub Render(ByVal writer As HtmlTextWriter, ByVal owner As Control)
            writer.AddAttribute(HtmlTextWriterAttribute.Value, Value)
            If Selected Then writer.AddAttribute(HtmlTextWriterAttribute.Selected, "selected")
            If Not Enabled Then writer.AddAttribute(HtmlTextWriterAttribute.Disabled, "disabled")
            If ToolTip <> "" Then writer.AddAttribute(HtmlTextWriterAttribute.Title, ToolTip)
            ' The real item renders an img element before its text. An option element can't hold
            ' one, so here the image is drawn as a background.
            If ImageUrl <> "" Then
                ' Not the background shorthand, which would hide the selection colour; the writer adds url().
                writer.AddStyleAttribute("background-image", owner.ResolveClientUrl(ImageUrl))
                writer.AddStyleAttribute("background-repeat", "no-repeat")
                writer.AddStyleAttribute("background-position", "2px center")
                writer.AddStyleAttribute("padding-left", "18px")
            End If
            _style.AddAttributesToRender(writer)
            writer.RenderBeginTag(HtmlTextWriterTag.Option)
            writer.WriteEncodedText(Text)
            writer.RenderEndTag()
        End Sub

    End Class

    Public Class RadListBoxItemCollection
        Inherits System.Collections.ObjectModel.Collection(Of RadListBoxItem)

        ' An item belongs to one list at a time: adding it here takes it out of the list it was in.
        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As RadListBoxItem)
            If item.Owner IsNot Nothing AndAlso item.Owner IsNot Me Then
                Dim oldIndex As Integer = item.Owner.IndexOf(item)
                If oldIndex >= 0 Then item.Owner.RemoveAt(oldIndex)
                If index > Count Then index = Count
            End If
            item.Owner = Me
            MyBase.InsertItem(index, item)
        End Sub

        Protected Overrides Sub RemoveItem(ByVal index As Integer)
            Me(index).Owner = Nothing
            MyBase.RemoveItem(index)
        End Sub

        Protected Overrides Sub ClearItems()
            For Each item As RadListBoxItem In Me
                item.Owner = Nothing
            Next
            MyBase.ClearItems()
        End Sub

    End Class

    Public Class RadListBox
        Inherits SelectControl
        Implements IPostBackDataHandler

        Private ReadOnly _items As New RadListBoxItemCollection()

        Public Property Skin As String
        Public Property SelectionMode As ListBoxSelectionMode
        Public Property Sort As RadListBoxSort
        Public Property CausesValidation As Boolean

        Public Event SelectedIndexChanged As EventHandler

        Public ReadOnly Property Items As RadListBoxItemCollection
            Get
                Return _items
            End Get
        End Property

        Public ReadOnly Property SelectedItem As RadListBoxItem
            Get
                For Each item As RadListBoxItem In _items
                    If item.Selected Then Return item
                Next
                Return Nothing
            End Get
        End Property

        Public ReadOnly Property SelectedValue As String
            Get
                Dim item As RadListBoxItem = SelectedItem
                If item Is Nothing Then Return ""
                Return item.Value
            End Get
        End Property

        Public Sub ClearSelection()
            For Each item As RadListBoxItem In _items
                item.Selected = False
            Next
        End Sub

        Public Sub SortItems()
            Dim sorted As New List(Of RadListBoxItem)(_items)
            sorted.Sort(Function(a, b) String.Compare(a.Text, b.Text, StringComparison.CurrentCultureIgnoreCase))
            If Sort = RadListBoxSort.Descending Then sorted.Reverse()
            _items.Clear()
            For Each item As RadListBoxItem In sorted
                _items.Add(item)
            Next
        End Sub

        Protected Overrides Function SaveViewState() As Object
            Dim itemStates As New List(Of Object)
            For Each item As RadListBoxItem In _items
                itemStates.Add(item.SaveState())
            Next
            Return New Pair(MyBase.SaveViewState(), itemStates.ToArray())
        End Function

        Protected Overrides Sub LoadViewState(ByVal savedState As Object)
            Dim state As Pair = CType(savedState, Pair)
            MyBase.LoadViewState(state.First)
            _items.Clear()
            For Each itemState As Object() In CType(state.Second, Object())
                _items.Add(RadListBoxItem.FromState(itemState))
            Next
        End Sub

        Protected Overrides Sub OnPreRender(ByVal e As EventArgs)
            MyBase.OnPreRender(e)
            If Page IsNot Nothing AndAlso Enabled Then Page.RegisterRequiresPostBack(Me)
        End Sub

        Protected Overrides Sub AddAttributesToRender(ByVal writer As HtmlTextWriter)
            ' Always ten rows tall, because the stub renders a select where the real list box
            ' renders a div of list items.
            writer.AddAttribute(HtmlTextWriterAttribute.Size, "10")
            If SelectionMode = ListBoxSelectionMode.Multiple Then writer.AddAttribute(HtmlTextWriterAttribute.Multiple, "multiple")
            MyBase.AddAttributesToRender(writer)
        End Sub

        Protected Overrides Sub RenderContents(ByVal writer As HtmlTextWriter)
            For Each item As RadListBoxItem In _items
                item.Render(writer, Me)
            Next
        End Sub

        ' The posted values select the items; a disabled item can't be picked in the browser.
        Public Function LoadPostData(ByVal postDataKey As String, ByVal postCollection As System.Collections.Specialized.NameValueCollection) As Boolean Implements IPostBackDataHandler.LoadPostData
            Dim posted As New List(Of String)
            Dim values As String() = postCollection.GetValues(postDataKey)
            If values IsNot Nothing Then posted.AddRange(values)
            Dim changed As Boolean = False
            For Each item As RadListBoxItem In _items
                Dim nowSelected As Boolean = item.Enabled AndAlso posted.Remove(item.Value)
                If nowSelected <> item.Selected Then changed = True
                item.Selected = nowSelected
            Next
            Return changed
        End Function

        Public Sub RaisePostDataChangedEvent() Implements IPostBackDataHandler.RaisePostDataChangedEvent
            RaiseEvent SelectedIndexChanged(Me, EventArgs.Empty)
        End Sub

    End Class

End Namespace
