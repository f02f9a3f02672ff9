Imports System.IO
Imports System.Net.Sockets
Imports Mono.Data.Sqlite

''' <summary>
''' The site as its users reach it: built and started by scripts/start.sh on free loopback ports,
''' in a folder of its own, over a fresh database made from the schema and TestData.sql.
''' </summary>
Public Class SiteFixture
    Implements IDisposable

    ''' <summary>
    ''' Each fixture gets its own temp folder named from a fresh GUID in "N" form (hex digits, no
    ''' dashes), and Dispose deletes it recursively along with the database and logs.
    ''' </summary>
    Public ReadOnly SiteDir As String = Path.Combine(Path.GetTempPath(), "bulkpermissions-tests-" & Guid.NewGuid().ToString("N"))
    Public ReadOnly BaseUrl As String
    Private ReadOnly _server As Process

    Public Sub New()
        Dim root As String = AppDomain.CurrentDomain.BaseDirectory
        ' Walks up from the test binary folder to the first folder that holds scripts/start.sh,
        ' which then serves as the script's working directory and the base for the SQL paths;
        ' TrimEnd drops a trailing slash so GetDirectoryName returns the parent instead of the
        ' same folder.
        While Not File.Exists(Path.Combine(root, "scripts", "start.sh"))
            root = Path.GetDirectoryName(root.TrimEnd("/"c))
        End While
        Directory.CreateDirectory(Path.Combine(SiteDir, "App_Data"))
        ' Schema and test data run as one batch, and the first open creates database.db; App_Data
        ' must already exist because Connect points inside it.
        Execute(File.ReadAllText(Path.Combine(root, "src", "site", "App_Data", "schema.sql")) & File.ReadAllText(Path.Combine(root, "tests", "App.Tests", "TestData.sql")))
        Dim httpPort As Integer = FreePort(), fastCgiPort As Integer = FreePort()
        BaseUrl = "http://127.0.0.1:" & httpPort & "/"
        ' Passes both ports as the script's first two arguments and the quoted site folder as the
        ' third.
        _server = Process.Start(New ProcessStartInfo("bash", String.Format("scripts/start.sh {0} {1} ""{2}""", httpPort, fastCgiPort, SiteDir)) With {.WorkingDirectory = root, .UseShellExecute = False, .RedirectStandardOutput = True})
        _server.StandardOutput.ReadLine()
        Dim started As Date = Date.Now
        Do
            Try
                ' Polls the page for list 1 once a second until it contains "Test Vault",
                ' swallowing any error while the site is still starting; after 180 seconds the
                ' fastcgi log goes into the TimeoutException message.
                If New Browser(BaseUrl).Open(PageUrl(1)).Html.Contains("Test Vault") Then Exit Do
            Catch ex As Exception
            End Try
            If (Date.Now - started).TotalSeconds > 180 Then Throw New TimeoutException("The site did not start: " & File.ReadAllText(Path.Combine(SiteDir, "App_Data", "run", "fastcgi.log")))
            Threading.Thread.Sleep(1000)
        Loop
    End Sub

    Public Function OpenPage() As Browser
        Return New Browser(BaseUrl).Open(PageUrl(1))
    End Function

    Public Shared Function PageUrl(ByVal passwordListID As Integer) As String
        Return "admin/passwords/bulkpermissionspasswords.aspx?PasswordListID=" & passwordListID
    End Function

    Private Shared Function FreePort() As Integer
        ' Port 0 makes the OS choose a free loopback port, and the listener stops at once so the
        ' site can bind that port.
        Dim listener As New TcpListener(Net.IPAddress.Loopback, 0)
        listener.Start()
        Dim port As Integer = CType(listener.LocalEndpoint, Net.IPEndPoint).Port
        listener.Stop()
        Return port
    End Function

    Private Function Connect() As SqliteConnection
        Dim connection As New SqliteConnection("Data Source=" & Path.Combine(SiteDir, "App_Data", "database.db"))
        connection.Open()
        Return connection
    End Function

    Public Sub Execute(ByVal sql As String, ByVal ParamArray values As Object())
        Using connection As SqliteConnection = Connect(), command As New SqliteCommand(sql, connection)
            For i As Integer = 0 To values.Length - 1
                command.Parameters.AddWithValue("@p" & i, values(i))
            Next
            command.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>Access rows of a user or group to the list 1 as "PasswordID:Permissions", ordered.</summary>
    Public Function Access(ByVal principalColumn As String, ByVal principal As Object) As List(Of String)
        Dim rows As New List(Of String)
        ' principalColumn goes into the SQL text as given, while the principal is bound; a row
        ' with PasswordID 7 and Permissions P comes back as "7:P".
        Using connection As SqliteConnection = Connect(), command As New SqliteCommand("SELECT PasswordID, Permissions FROM PasswordsACL WHERE " & principalColumn & " = @p0 AND PasswordListID = 1 ORDER BY PasswordID, Permissions", connection)
            command.Parameters.AddWithValue("@p0", principal)
            Using reader As SqliteDataReader = command.ExecuteReader()
                While reader.Read()
                    rows.Add(reader.GetInt64(0) & ":" & reader.GetString(1))
                End While
            End Using
        End Using
        Return rows
    End Function

    Public Function Row(ByVal sql As String, ByVal ParamArray values As Object()) As Object()
        Using connection As SqliteConnection = Connect(), command As New SqliteCommand(sql, connection)
            For i As Integer = 0 To values.Length - 1
                command.Parameters.AddWithValue("@p" & i, values(i))
            Next
            Using reader As SqliteDataReader = command.ExecuteReader()
                ' Only the first row is read, and a query with no rows returns Nothing rather than
                ' an empty array.
                If Not reader.Read() Then Return Nothing
                Dim result(reader.FieldCount - 1) As Object
                reader.GetValues(result)
                Return result
            End Using
        End Using
    End Function

    ''' <summary>The mails delivered to the pickup folder so far.</summary>
    Public Function Mails() As List(Of String)
        Dim folder As String = Path.Combine(SiteDir, "App_Data", "Mail")
        ' The folder may not exist before any mail is sent, so this returns an empty list.
        If Not Directory.Exists(folder) Then Return New List(Of String)
        Return Directory.GetFiles(folder, "*.eml").Select(Function(f) File.ReadAllText(f)).ToList()
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Sends SIGTERM through kill and waits for kill itself, then gives the script up to 30
        ' seconds to exit before the folder is deleted.
        Process.Start("kill", "-TERM " & _server.Id).WaitForExit()
        _server.WaitForExit(30000)
        Directory.Delete(SiteDir, True)
    End Sub

End Class

''' <summary>
''' xUnit shares one SiteFixture across all classes in the "Site" collection, so the site starts
''' once and database changes carry over between tests.
''' </summary>
<CollectionDefinition("Site")>
Public Class SiteCollection
    Implements ICollectionFixture(Of SiteFixture)
End Class
