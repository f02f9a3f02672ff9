' Stands in for Telerik's RadDatePicker and RadTimePicker: an input whose posted text sets
' SelectedDate, which the validators read.
Namespace Telerik.Web.UI

    ''' <summary>
    ''' The real DateInput is a full input control; here it keeps only an ID, which nothing reads.
    ''' </summary>
    Public Class RadDateInput
        Public Property ID As String
    End Class

    <ValidationProperty("SelectedDate")>
    Public Class RadDatePicker
        Inherits WebControl
        Implements IPostBackDataHandler

        Private ReadOnly _dateInput As New RadDateInput()

        Public Property Skin As String

        Public ReadOnly Property DateInput As RadDateInput
            Get
                Return _dateInput
            End Get
        End Property

        Public Property SelectedDate As Date?
            Get
                Return CType(ViewState("SelectedDate"), Date?)
            End Get
            Set(ByVal value As Date?)
                ViewState("SelectedDate") = value
            End Set
        End Property

        Public Sub Clear()
            SelectedDate = Nothing
        End Sub

        Protected Overridable ReadOnly Property InputType As String
            Get
                Return "date"
            End Get
        End Property

        Protected Overridable Function FormatDate(ByVal value As Date) As String
            Return value.ToString("yyyy-MM-dd")
        End Function

        Protected Overrides ReadOnly Property TagKey As HtmlTextWriterTag
            Get
                Return HtmlTextWriterTag.Input
            End Get
        End Property

        ''' <summary>
        ''' Renders the browser's own date or time input, not the real picker's text box with a
        ''' popup calendar.
        ''' </summary>
        Protected Overrides Sub AddAttributesToRender(ByVal writer As HtmlTextWriter)
            writer.AddAttribute(HtmlTextWriterAttribute.Type, InputType)
            writer.AddAttribute(HtmlTextWriterAttribute.Name, UniqueID)
            If SelectedDate.HasValue Then writer.AddAttribute(HtmlTextWriterAttribute.Value, FormatDate(SelectedDate.Value))
            MyBase.AddAttributesToRender(writer)
        End Sub

        Public Function LoadPostData(ByVal postDataKey As String, ByVal postCollection As System.Collections.Specialized.NameValueCollection) As Boolean Implements IPostBackDataHandler.LoadPostData
            Dim parsed As Date
            If Date.TryParse(postCollection(postDataKey), parsed) Then
                SelectedDate = parsed
            Else
                SelectedDate = Nothing
            End If
            Return False
        End Function

        Public Sub RaisePostDataChangedEvent() Implements IPostBackDataHandler.RaisePostDataChangedEvent
        End Sub

    End Class

    Public Class RadTimePicker
        Inherits RadDatePicker

        Protected Overrides ReadOnly Property InputType As String
            Get
                Return "time"
            End Get
        End Property

        Protected Overrides Function FormatDate(ByVal value As Date) As String
            Return value.ToString("HH:mm")
        End Function

    End Class

End Namespace
