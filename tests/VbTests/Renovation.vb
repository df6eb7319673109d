<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts renovation.exe (or another of the programs) as a user does, in a folder of its own, and watches the display's
''' top-level windows until the program exits or a window with the awaited title shows; then the
''' program is ended, so no modal box keeps a test waiting. A box without a title is seen as "".
''' </summary>
Public Class Renovation
    Public Shared ReadOnly Bin As String = AppDomain.CurrentDomain.BaseDirectory
    ''' <summary>
    ''' Each instance gets a new temp folder, so separate instances do not share files.
    ''' </summary>
    Public ReadOnly Folder As String
    ''' <summary>
    ''' Holds distinct titles in first-seen order, and the list keeps growing over every Run on the
    ''' same instance.
    ''' </summary>
    Public ReadOnly Windows As New List(Of String)
    ''' <summary>
    ''' True only when the program ended by itself before polling stopped; a killed run leaves it
    ''' False.
    ''' </summary>
    Public Exited As Boolean
    Public ProxyPort As Integer
    Public Program As String = "renovation.exe"

    Public Sub New()
        Folder = Path.Combine(Path.GetTempPath(), "renovation-" & Guid.NewGuid().ToString("N"))
        For Each f As String In Directory.GetFiles(Bin, "*", SearchOption.AllDirectories)
            ' Keeps the path below Bin, trimming the leading "/" because Path.Combine would
            ' otherwise return that rooted part alone, outside Folder.
            Dim target As String = Path.Combine(Folder, f.Substring(Bin.Length).TrimStart("/"c))
            Directory.CreateDirectory(Path.GetDirectoryName(target))
            File.Copy(f, target)
        Next
    End Sub

    Public Function Run(ByVal arguments As String, Optional ByVal untilTitle As String = Nothing, Optional ByVal seconds As Integer = 60) As Renovation
        ' UseShellExecute must be False for the EnvironmentVariables set below to apply, and the
        ' program name is resolved in Folder.
        Dim start As New ProcessStartInfo("mono", Program & " " & arguments) With {.WorkingDirectory = Folder, .UseShellExecute = False}
        ' Puts stubs/explorer, five levels above Bin, ahead of the inherited PATH, so commands the
        ' program starts by name are found there first.
        start.EnvironmentVariables("PATH") = Path.GetFullPath(Path.Combine(Bin, "../../../../../stubs/explorer")) & ":" & Environment.GetEnvironmentVariable("PATH")
        If ProxyPort <> 0 Then start.EnvironmentVariables("http_proxy") = "http://127.0.0.1:" & ProxyPort
        Using p As Process = Process.Start(start)
            Dim until As Date = Date.Now.AddSeconds(seconds)
            ' Stops on exit, at the deadline, or once untilTitle is seen; a Nothing untilTitle
            ' never matches, while "" matches any untitled box.
            Do
                ' Each poll waits up to 500 ms and then lists windows, so the list is also taken
                ' on the poll where the program exits.
                Exited = p.WaitForExit(500)
                For Each name As String In WindowNames()
                    If Not Windows.Contains(name) Then Windows.Add(name)
                Next
            Loop Until Exited OrElse Date.Now > until OrElse (untilTitle IsNot Nothing AndAlso Windows.Contains(untilTitle))
            ' Ending the program stops a modal box from holding the test, and the wait makes sure
            ' the process is gone before Run returns.
            If Not Exited Then p.Kill()
            p.WaitForExit()
        End Using
        Return Me
    End Function

    Private Shared Function WindowNames() As List(Of String)
        Dim names As New List(Of String)
        Using x As Process = Process.Start(New ProcessStartInfo("xwininfo", "-root -children") With {.UseShellExecute = False, .RedirectStandardOutput = True})
            For Each line As String In x.StandardOutput.ReadToEnd().Split(ChrW(10))
                Dim m = Text.RegularExpressions.Regex.Match(line, "^\s+0x[0-9a-f]+ (?:""(.*)""|\(has no name\)): \(.*\)\s+(\d+)x")
                ' The pattern takes an indented hex id, then a quoted title or "(has no name)",
                ' then the size. Untitled windows count only when wider than 1 pixel, and they are
                ' added as "" because an unmatched group's Value is empty.
                If m.Success AndAlso (m.Groups(1).Success OrElse CInt(m.Groups(2).Value) > 1) Then names.Add(m.Groups(1).Value)
            Next
            x.WaitForExit()
        End Using
        Return names
    End Function

    Public Function FilePath(ByVal relative As String) As String
        Return Path.Combine(Folder, relative)
    End Function

    ''' <summary>Copies input files from tests/data into the program's folder.</summary>
    Public Function Input(ParamArray names() As String) As Renovation
        For Each name As String In names
            File.Copy(Path.Combine(Bin, "data", name), FilePath(name), True)
        Next
        Return Me
    End Function

    ''' <summary>Makes Build.mdb from the shipped Build.sql and the case in tests/data/case.</summary>
    Public Function WithBuildMdb() As Renovation
        ' The database is SQLite despite the .mdb name, and opening the connection creates the
        ' file if it is absent.
        Using connection As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & FilePath("Build.mdb"))
            connection.Open()
            Using command As New Mono.Data.Sqlite.SqliteCommand(File.ReadAllText(FilePath("Build.sql")), connection)
                command.ExecuteNonQuery()
            End Using
            For Each csv As String In Directory.GetFiles(Path.Combine(Bin, "data", "case"), "*.csv")
                Using parser As New FileIO.TextFieldParser(csv) With {.Delimiters = {","}}
                    Dim columns() As String = parser.ReadFields()
                    ' Each CSV is named after its table, and its first row lists the columns. For
                    ' example, T.csv with header A,B gives INSERT INTO T (A,B) VALUES (?,?).
                    Dim sql As String = "INSERT INTO " & Path.GetFileNameWithoutExtension(csv) & " (" & String.Join(",", columns) & ") VALUES (" & String.Join(",", columns.Select(Function(c) "?")) & ")"
                    Do Until parser.EndOfData
                        Using command As New Mono.Data.Sqlite.SqliteCommand(sql, connection)
                            For Each value As String In parser.ReadFields()
                                ' Fields bind to the placeholders by position, and an empty field
                                ' is stored as NULL rather than as "".
                                command.Parameters.Add(New Mono.Data.Sqlite.SqliteParameter With {.Value = If(value = "", CObj(DBNull.Value), value)})
                            Next
                            command.ExecuteNonQuery()
                        End Using
                    Loop
                End Using
            Next
        End Using
        Return Me
    End Function

    ''' <summary>The texts that the FastReport stand-in keeps in a PNG's iTXt chunk.</summary>
    Public Function PngText(ByVal relative As String) As String
        Dim data() As Byte = File.ReadAllBytes(FilePath(relative))
        ' Skips the 8-byte PNG signature; each chunk after it is a 4-byte big-endian length, a
        ' 4-byte type, the data and a 4-byte CRC.
        Dim i As Integer = 8
        Do While i < data.Length
            Dim length As Integer = (CInt(data(i)) << 24) Or (CInt(data(i + 1)) << 16) Or (CInt(data(i + 2)) << 8) Or data(i + 3)
            If Text.Encoding.ASCII.GetString(data, i + 4, 4) = "iTXt" Then
                ' Only the first iTXt chunk is read: its data starts at i + 8, a fixed 12 bytes
                ' are skipped, and the remaining length - 12 bytes are decoded as UTF-8.
                Return Text.Encoding.UTF8.GetString(data, i + 8 + 12, length - 12)
            End If
            ' Steps past the length, type, data and CRC, so a chunk with 13 data bytes moves i
            ' forward by 25.
            i += 12 + length
        Loop
        Return ""
    End Function

    ''' <summary>The text of every cell of every sheet of an .xls file.</summary>
    Public Function XlsText(ByVal relative As String) As List(Of String)
        Dim cells As New List(Of String)
        Using fs As New FileStream(FilePath(relative), FileMode.Open, FileAccess.Read)
            Dim book As New NPOI.HSSF.UserModel.HSSFWorkbook(fs)
            For s As Integer = 0 To book.NumberOfSheets - 1
                For Each row As NPOI.SS.UserModel.IRow In book.GetSheetAt(s)
                    For Each cell As NPOI.SS.UserModel.ICell In row.Cells
                        cells.Add(cell.ToString())
                    Next
                Next
            Next
        End Using
        Return cells
    End Function

    ''' <summary>Starts the docimp stand-in on a free port and points http_proxy at it.</summary>
    Public Function WithDocimp() As Process
        ' Port 0 lets the system pick a free port, and the listener is stopped again so docimp can
        ' bind that port.
        Dim listener As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        listener.Start()
        ProxyPort = CType(listener.LocalEndpoint, Net.IPEndPoint).Port
        listener.Stop()
        Dim server As Process = Process.Start(New ProcessStartInfo("mono", "docimp.exe " & ProxyPort & " docimp") With {.WorkingDirectory = Folder, .UseShellExecute = False, .RedirectStandardOutput = True})
        ' Takes docimp's first output line as the sign that it is ready; the caller owns the
        ' returned process and must end it.
        server.StandardOutput.ReadLine()
        Return server
    End Function
End Class
