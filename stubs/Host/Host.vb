' Stand-in for the host program Building Editor, which is not part of this code. It does the one
' part of the host that the design programs rest on: it writes the export file and the registry
' key Import (Export, Work, Temp, Count and host settings such as Snow), then starts a design
' program with /S=0 (import and check every member into the work file) and, when that succeeded,
' with /S=1 (the viewer).
' Usage: Host NNN export.txt [Name=Value ...]   NNN is the program folder number (008 for 008_Project).
Imports System.IO
Imports Microsoft.Win32

Public Module Host

    ''' <summary>Header lines and lines per member of each program's export file.</summary>
    Private Function export_shape(ByVal prog As String, ByRef header As Integer) As Integer
        Select Case prog
            Case "001" : header = 1 : Return 6
            Case "002" : header = 3 : Return 10
            Case "003" : header = 2 : Return 7
            Case "004" : header = 2 : Return 10
            Case "005" : header = 2 : Return 7
            Case "006" : header = 2 : Return 4
            Case "007" : header = 2 : Return 6
            Case "008" : header = 2 : Return 6
            Case "009" : header = 2 : Return 5
            Case "010" : header = 0 : Return 3
            Case "011" : header = 5 : Return 7
            Case "012" : header = 2 : Return 12
            Case "014" : header = 2 : Return 9
            Case "015" : header = 3 : Return 6
            Case "016" : header = 1 : Return 7
        End Select
        Throw New ArgumentException("unknown program " & prog)
    End Function

    ''' <summary>The key the program reads: 006 and 008 read the BuildingEditorW1.1 one.</summary>
    Public Function ImportKey(ByVal prog As String) As String
        If prog = "006" Or prog = "008" Then
            Return "Software\Structure\BuildingEditorW1.1\Import"
        End If
        Return "Software\Structure\BuildingEditor5.2\Import"
    End Function

    Public Function ProgramPath(ByVal prog As String) As String
        Dim root As String = AppDomain.CurrentDomain.BaseDirectory
        Do While Not Directory.Exists(Path.Combine(root, "stubs"))
            root = Path.GetDirectoryName(root.TrimEnd(Path.DirectorySeparatorChar))
        Loop
        Return Path.Combine(root, prog & "_Project", "src", "bin", "Debug", "Project.exe")
    End Function

    ''' <summary>
    ''' Writes the export file and the Import key as the host does before it starts a program, and
    ''' returns the work file's path. settings are Name=Value pairs; a whole number is written as a
    ''' DWORD, anything else as a string.
    ''' </summary>
    Public Function Prepare(ByVal prog As String, ByVal export As String, ByVal settings As IEnumerable(Of String)) As String
        Dim header As Integer
        Dim per As Integer = export_shape(prog, header)
        Dim dir As String = Path.Combine(Path.GetTempPath(), "BuildingEditor", prog)
        Directory.CreateDirectory(dir)
        Dim exp As String = Path.Combine(dir, "export.txt")
        File.Copy(export, exp, True)
        Dim work As String = Path.Combine(dir, "work.wrk")
        If File.Exists(work) Then File.Delete(work)

        Dim lines As Integer = File.ReadAllLines(exp).Length
        Registry.CurrentUser.DeleteSubKeyTree(ImportKey(prog), False)
        Using key As RegistryKey = Registry.CurrentUser.CreateSubKey(ImportKey(prog))
            key.SetValue("Export", exp)
            key.SetValue("Work", work)
            key.SetValue("Temp", Path.Combine(dir, "temp.wrk"))
            key.SetValue("Count", (lines - header) \ per, RegistryValueKind.DWord)
            key.SetValue("Snow", 0, RegistryValueKind.DWord)
            For Each s As String In settings
                Dim p As Integer = s.IndexOf("="c)
                Dim v As Integer
                If Integer.TryParse(s.Substring(p + 1), v) Then
                    key.SetValue(s.Substring(0, p), v, RegistryValueKind.DWord)
                Else
                    key.SetValue(s.Substring(0, p), s.Substring(p + 1))
                End If
            Next
            key.Flush()
        End Using
        Return work
    End Function

    ''' <summary>Starts the program with one switch (/S=0 or /S=1) and waits for it (-1 when it is
    ''' still running after timeout milliseconds: it is then ended).</summary>
    Public Function RunProgram(ByVal prog As String, ByVal switch As String, Optional ByVal timeout As Integer = -1) As Integer
        Dim info As New ProcessStartInfo()
        If Type.GetType("Mono.Runtime") Is Nothing Then
            info.FileName = ProgramPath(prog)
            info.Arguments = switch
        Else
            info.FileName = "mono"
            info.Arguments = """" & ProgramPath(prog) & """ " & switch
        End If
        info.UseShellExecute = False
        Using p As Process = Process.Start(info)
            If Not p.WaitForExit(timeout) Then
                p.Kill()
                Return -1
            End If
            Return p.ExitCode
        End Using
    End Function

    Function Main(ByVal args() As String) As Integer
        If args.Length < 2 Then
            Console.Error.WriteLine("usage: Host NNN export.txt [Name=Value ...]")
            Return 2
        End If
        Dim work As String = Prepare(args(0), args(1), args.Skip(2))
        If RunProgram(args(0), "/S=0") <> 0 OrElse Not File.Exists(work) OrElse New FileInfo(work).Length = 0 Then
            Console.Error.WriteLine("import failed: " & args(0))
            Return 1
        End If
        Return RunProgram(args(0), "/S=1")
    End Function

End Module
