Imports System.Net
Imports System.Net.Http
Imports System.Text.RegularExpressions
Imports System.Web

''' <summary>
''' Drives the page as a browser does: it keeps the session cookie, reads the form's fields from each
''' response (disabled ones are not posted) and posts them back with what the user changed.
''' </summary>
Public Class Browser

    Private ReadOnly _client As HttpClient
    ''' <summary>
    ''' The name and value pairs to post next, in page order; a name may occur more than once, as
    ''' for a list with several selected options, and the list is rebuilt on each response that
    ''' holds a form.
    ''' </summary>
    Private _fields As New List(Of KeyValuePair(Of String, String))
    ''' <summary>
    ''' Absolute URL of the last form read; a response with no form, such as a redirect, keeps the
    ''' previous action and fields.
    ''' </summary>
    Private _action As String

    Public Property Html As String = ""
    Public Property Status As HttpStatusCode
    Public Property Location As String
    Public Property ContentType As String

    Public Sub New(ByVal baseUrl As String)
        ' The cookie container carries the session cookie across requests, and with redirects off
        ' a test can read the 302 status and its Location itself.
        _client = New HttpClient(New HttpClientHandler With {.CookieContainer = New CookieContainer(), .AllowAutoRedirect = False}) With {.BaseAddress = New Uri(baseUrl)}
    End Sub

    Public Function Open(ByVal url As String) As Browser
        Load(_client.GetAsync(url).Result, url)
        Return Me
    End Function

    Private Sub Load(ByVal response As HttpResponseMessage, ByVal url As String)
        Status = response.StatusCode
        Location = If(response.Headers.Location Is Nothing, Nothing, response.Headers.Location.ToString())
        ContentType = If(response.Content.Headers.ContentType Is Nothing, Nothing, response.Content.Headers.ContentType.ToString())
        Html = response.Content.ReadAsStringAsync().Result
        Dim form As Match = Regex.Match(Html, "<form\b([^>]*)>", RegexOptions.IgnoreCase)
        If Not form.Success Then Return
        ' The action is resolved against the URL just requested, so a relative action such as a
        ' bare page name lands beside that page.
        _action = New Uri(New Uri(_client.BaseAddress, url), HttpUtility.HtmlDecode(Attribute(form.Groups(1).Value, "action"))).ToString()
        _fields = New List(Of KeyValuePair(Of String, String))
        ' Group 1 is the tag name, group 2 its attributes and group 3 the inner text up to the
        ' matching closing tag, which only select and textarea have.
        For Each field As Match In Regex.Matches(Html, "<(input|select|textarea)\b([^>]*)>(?:(.*?)</\1>)?", RegexOptions.Singleline Or RegexOptions.IgnoreCase)
            Dim attributes As String = field.Groups(2).Value, name As String = Attribute(attributes, "name")
            ' Fields with no name or with a disabled attribute are skipped, as a browser leaves
            ' them out of the post.
            If name Is Nothing OrElse Attribute(attributes, "disabled") IsNot Nothing Then Continue For
            ' An input without a type counts as a text box.
            Select Case If(field.Groups(1).Value = "input", If(Attribute(attributes, "type"), "text"), field.Groups(1).Value)
                Case "select"
                    ' A select adds one pair per selected option, so a list with none selected
                    ' posts nothing under its name.
                    For Each value As String In Options(name).Where(Function(o) o.Selected).Select(Function(o) o.Value)
                        _fields.Add(New KeyValuePair(Of String, String)(name, value))
                    Next
                Case "textarea"
                    ' The first line break after the opening tag is dropped, as HTML parsing drops
                    ' it from a textarea's value.
                    [Set](name, Regex.Replace(HttpUtility.HtmlDecode(field.Groups(3).Value), "^\r?\n", ""))
                Case "checkbox", "radio"
                    ' Checked boxes and radio buttons are added without replacing, so several
                    ' checked boxes of one name all post.
                    If Attribute(attributes, "checked") IsNot Nothing Then _fields.Add(New KeyValuePair(Of String, String)(name, Attribute(attributes, "value")))
                ' Buttons are never posted here; Click and ClickImage add only the one pressed.
                Case "submit", "image", "button"
                Case Else
                    ' Text, hidden and other inputs replace any earlier pair of the same name.
                    [Set](name, Attribute(attributes, "value"))
            End Select
        Next
    End Sub

    Private Shared Function Attribute(ByVal attributes As String, ByVal name As String) As String
        ' Only double-quoted attributes match; the result is decoded, or Nothing when the
        ' attribute is absent, which lets callers test boolean attributes for Nothing.
        Dim found As Match = Regex.Match(attributes, "\b" & name & "=""([^""]*)""", RegexOptions.IgnoreCase)
        Return If(found.Success, HttpUtility.HtmlDecode(found.Groups(1).Value), Nothing)
    End Function

    ''' <summary>The options of a list: text, value, whether selected and disabled, and tooltip.</summary>
    Public Function Options(ByVal name As String) As List(Of ListOption)
        ' If no select has this name the group is empty and the result is an empty list, not an
        ' error.
        Dim list As Match = Regex.Match(Html, "<select\b[^>]*\bname=""" & Regex.Escape(name) & """[^>]*>(.*?)</select>", RegexOptions.Singleline)
        Return Regex.Matches(list.Groups(1).Value, "<option\b([^>]*)>(.*?)</option>", RegexOptions.Singleline).Cast(Of Match)().Select(
            Function(o) New ListOption With {.Text = HttpUtility.HtmlDecode(o.Groups(2).Value.Trim()), .Value = Attribute(o.Groups(1).Value, "value"),
                .Selected = Attribute(o.Groups(1).Value, "selected") IsNot Nothing, .Disabled = Attribute(o.Groups(1).Value, "disabled") IsNot Nothing,
                .ToolTip = Attribute(o.Groups(1).Value, "title")}).ToList()
    End Function

    Public Function Texts(ByVal name As String) As List(Of String)
        Return Options(name).Select(Function(o) o.Text).ToList()
    End Function

    ''' <summary>Whether the element is disabled; Mono marks a disabled image button by its class only.</summary>
    Public Function IsDisabled(ByVal id As String) As Boolean
        Dim element As String = Tag(id)
        Return Attribute(element, "disabled") IsNot Nothing OrElse Attribute(element, "class") = "aspNetDisabled"
    End Function

    Public Function Tag(ByVal id As String) As String
        ' The pattern skips a '>' inside quoted values so a whole tag is taken; First throws when
        ' no tag has this id.
        Return Regex.Matches(Html, "<(?:[^>""]|""[^""]*"")*>").Cast(Of Match)().Select(Function(m) m.Value).First(Function(t) Attribute(t, "id") = id)
    End Function

    Public Function Field(ByVal name As String) As String
        Return _fields.Where(Function(f) f.Key = name).Select(Function(f) f.Value).FirstOrDefault()
    End Function

    Public Function [Set](ByVal name As String, ByVal value As String) As Browser
        ' Removing every pair of the name first leaves exactly one value, unlike Choose, which may
        ' leave several or none.
        _fields.RemoveAll(Function(f) f.Key = name)
        _fields.Add(New KeyValuePair(Of String, String)(name, value))
        Return Me
    End Function

    ''' <summary>Selects these values of a list, as a user's click (with Ctrl for several) does.</summary>
    Public Function Choose(ByVal name As String, ByVal ParamArray values As String()) As Browser
        _fields.RemoveAll(Function(f) f.Key = name)
        _fields.AddRange(values.Select(Function(v) New KeyValuePair(Of String, String)(name, v)))
        Return Me
    End Function

    ''' <summary>The postback that __doPostBack makes for a control with AutoPostBack, or a link button.</summary>
    Public Function PostBack(ByVal target As String) As Browser
        ' __EVENTTARGET names the control the server treats as the postback's source; the other
        ' fields go as read, including __EVENTARGUMENT.
        Return Submit(New KeyValuePair(Of String, String)("__EVENTTARGET", target))
    End Function

    Public Function Click(ByVal button As String) As Browser
        ' The server finds the pressed submit button by its name being among the posted keys; the
        ' value is not checked here.
        Return Submit(New KeyValuePair(Of String, String)(button, "Click"))
    End Function

    Public Function ClickImage(ByVal button As String) As Browser
        ' An image button posts its click point as name.x and name.y instead of its name alone.
        Return Submit(New KeyValuePair(Of String, String)(button & ".x", "5"), New KeyValuePair(Of String, String)(button & ".y", "5"))
    End Function

    Private Function Submit(ByVal ParamArray extra As KeyValuePair(Of String, String)()) As Browser
        ' Extra pairs replace fields of the same key and go after the rest, so a PostBack's
        ' __EVENTTARGET overrides the empty one read from the page.
        Dim posted As List(Of KeyValuePair(Of String, String)) = _fields.Where(Function(f) Not extra.Any(Function(e) e.Key = f.Key)).Concat(extra).ToList()
        ' Blocking on Result keeps each step in order; the reply then becomes the page for the
        ' next step.
        Load(_client.PostAsync(_action, New FormUrlEncodedContent(posted)).Result, _action)
        Return Me
    End Function

End Class

Public Class ListOption
    Public Property Text As String
    Public Property Value As String
    Public Property Selected As Boolean
    Public Property Disabled As Boolean
    Public Property ToolTip As String
End Class
