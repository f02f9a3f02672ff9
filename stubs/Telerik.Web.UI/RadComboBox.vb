' Stands in for Telerik's RadComboBox: a drop-down whose items and choice are kept across
' postbacks, raising SelectedIndexChanged when the user picks another item.
Namespace Telerik.Web.UI

    Public Enum RadComboBoxFilter
        None
        Contains
        StartsWith
    End Enum

    Public Class RadComboBoxItem
        Public Property Text As String = ""
        Public Property Value As String = ""
    End Class

    Public Class RadComboBoxItemCollection
        Inherits System.Collections.ObjectModel.Collection(Of RadComboBoxItem)
    End Class

    Public Class RadComboBoxSelectedIndexChangedEventArgs
        Inherits EventArgs

        Public Sub New(ByVal text As String, ByVal oldText As String, ByVal value As String, ByVal oldValue As String)
            Me.Text = text
            Me.OldText = oldText
            Me.Value = value
            Me.OldValue = oldValue
        End Sub

        Public ReadOnly Property Text As String
        Public ReadOnly Property OldText As String
        Public ReadOnly Property Value As String
        Public ReadOnly Property OldValue As String
    End Class

    Public Class RadComboBox
        Inherits SelectControl
        Implements IPostBackDataHandler

        Private ReadOnly _items As New RadComboBoxItemCollection()
        Private _selectedIndex As Integer = 0
        Private _previous As RadComboBoxItem

        Public Property Skin As String
        ''' <summary>
        ''' Skin, MaxHeight, DropDownWidth and NoWrap are never read, so unlike the real combo box
        ''' they change nothing in the rendered list.
        ''' </summary>
        Public Property MaxHeight As Unit
        Public Property DropDownWidth As Unit
        Public Property NoWrap As Boolean
        Public Property CausesValidation As Boolean
        ''' <summary>
        ''' Filter, AllowCustomText and MarkFirstMatch are only held here. The real combo box
        ''' filters its items, accepts typed text and highlights matches as the user types, while
        ''' this stub renders a plain option list.
        ''' </summary>
        Public Property Filter As RadComboBoxFilter
        Public Property AllowCustomText As Boolean
        Public Property MarkFirstMatch As Boolean

        Public Event SelectedIndexChanged(ByVal sender As Object, ByVal e As RadComboBoxSelectedIndexChangedEventArgs)

        Public ReadOnly Property Items As RadComboBoxItemCollection
            Get
                Return _items
            End Get
        End Property

        Public ReadOnly Property SelectedItem As RadComboBoxItem
            Get
                If _selectedIndex < 0 OrElse _selectedIndex >= _items.Count Then Return Nothing
                Return _items(_selectedIndex)
            End Get
        End Property

        Public ReadOnly Property SelectedValue As String
            Get
                If SelectedItem Is Nothing Then Return ""
                Return SelectedItem.Value
            End Get
        End Property

        Protected Overrides Function SaveViewState() As Object
            Dim states As New List(Of String)
            For Each item As RadComboBoxItem In _items
                states.Add(item.Text)
                states.Add(item.Value)
            Next
            Return New Triplet(MyBase.SaveViewState(), states.ToArray(), _selectedIndex)
        End Function

        Protected Overrides Sub LoadViewState(ByVal savedState As Object)
            Dim state As Triplet = CType(savedState, Triplet)
            MyBase.LoadViewState(state.First)
            _items.Clear()
            Dim states As String() = CType(state.Second, String())
            For i As Integer = 0 To states.Length - 1 Step 2
                _items.Add(New RadComboBoxItem With {.Text = states(i), .Value = states(i + 1)})
            Next
            _selectedIndex = CInt(state.Third)
        End Sub

        Protected Overrides Sub RenderContents(ByVal writer As HtmlTextWriter)
            For i As Integer = 0 To _items.Count - 1
                writer.AddAttribute(HtmlTextWriterAttribute.Value, _items(i).Value)
                If i = _selectedIndex Then writer.AddAttribute(HtmlTextWriterAttribute.Selected, "selected")
                writer.RenderBeginTag(HtmlTextWriterTag.Option)
                writer.WriteEncodedText(_items(i).Text)
                writer.RenderEndTag()
            Next
        End Sub

        Public Function LoadPostData(ByVal postDataKey As String, ByVal postCollection As System.Collections.Specialized.NameValueCollection) As Boolean Implements IPostBackDataHandler.LoadPostData
            Dim posted As String = postCollection(postDataKey)
            For i As Integer = 0 To _items.Count - 1
                If _items(i).Value = posted AndAlso i <> _selectedIndex Then
                    _previous = SelectedItem
                    _selectedIndex = i
                    Return True
                End If
            Next
            Return False
        End Function

        Public Sub RaisePostDataChangedEvent() Implements IPostBackDataHandler.RaisePostDataChangedEvent
            Dim oldText As String = "", oldValue As String = ""
            If _previous IsNot Nothing Then
                oldText = _previous.Text
                oldValue = _previous.Value
            End If
            RaiseEvent SelectedIndexChanged(Me, New RadComboBoxSelectedIndexChangedEventArgs(SelectedItem.Text, oldText, SelectedItem.Value, oldValue))
        End Sub

    End Class

End Namespace
