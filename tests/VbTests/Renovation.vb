<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts renovation.exe as a user does, in a folder of its own, and watches the display's
''' top-level windows until the program exits or a window with the awaited title shows; then the
''' program is ended, so no modal box keeps a test waiting.
''' </summary>
Public Class Renovation
    Public ReadOnly Folder As String
    Public ReadOnly Windows As New List(Of String)
    Public Exited As Boolean

    Public Sub New()
        Folder = Path.Combine(Path.GetTempPath(), "renovation-" & Guid.NewGuid().ToString("N"))
        Dim bin As String = AppDomain.CurrentDomain.BaseDirectory
        For Each f As String In Directory.GetFiles(bin, "*", SearchOption.AllDirectories)
            Dim target As String = Path.Combine(Folder, f.Substring(bin.Length).TrimStart("/"c))
            Directory.CreateDirectory(Path.GetDirectoryName(target))
            File.Copy(f, target)
        Next
    End Sub

    Public Function Run(ByVal arguments As String, Optional ByVal untilTitle As String = Nothing, Optional ByVal seconds As Integer = 60) As Renovation
        Dim start As New ProcessStartInfo("mono", "renovation.exe " & arguments) With {.WorkingDirectory = Folder, .UseShellExecute = False}
        Using p As Process = Process.Start(start)
            Dim until As Date = Date.Now.AddSeconds(seconds)
            Do
                Exited = p.WaitForExit(500)
                For Each name As String In WindowNames()
                    If Not Windows.Contains(name) Then Windows.Add(name)
                Next
            Loop Until Exited OrElse Date.Now > until OrElse (untilTitle IsNot Nothing AndAlso Windows.Contains(untilTitle))
            If Not Exited Then p.Kill() : p.WaitForExit()
        End Using
        Return Me
    End Function

    Private Shared Function WindowNames() As List(Of String)
        Dim names As New List(Of String)
        Using x As Process = Process.Start(New ProcessStartInfo("xwininfo", "-root -children") With {.UseShellExecute = False, .RedirectStandardOutput = True})
            For Each line As String In x.StandardOutput.ReadToEnd().Split(ChrW(10))
                Dim m = System.Text.RegularExpressions.Regex.Match(line, "^\s+0x[0-9a-f]+ ""(.*)"": ")
                If m.Success Then names.Add(m.Groups(1).Value)
            Next
            x.WaitForExit()
        End Using
        Return names
    End Function

    Public Function FilePath(ByVal relative As String) As String
        Return Path.Combine(Folder, relative)
    End Function
End Class
