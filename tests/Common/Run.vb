Imports System.IO
Imports Xunit

''' <summary>Runs a program's import-and-check job as the host does, for the tests.</summary>
Public Module Run

    Public Function SamplePath(ByVal prog As String) As String
        Return Path.Combine(Path.GetDirectoryName(Path.GetDirectoryName(Host.ProgramPath(prog))), "..", "..", "..", "stubs", "samples", prog & ".txt")
    End Function

    ''' <summary>
    ''' Writes the Import key for prog's sample export with the given host settings, runs the
    ''' program with /S=0 and returns the work file it wrote.
    ''' </summary>
    Public Function ImportSample(ByVal prog As String, ByVal ParamArray settings() As String) As String
        Return ImportExport(prog, SamplePath(prog), settings)
    End Function

    ''' <summary>Imports an export made of the given lines, written as the host writes them (CRLF).</summary>
    Public Function ImportLines(ByVal prog As String, ByVal lines As IEnumerable(Of String), ByVal ParamArray settings() As String) As String
        Dim export As String = Path.GetTempFileName()
        File.WriteAllText(export, String.Join(vbCrLf, lines) & vbCrLf)
        Try
            Return ImportExport(prog, export, settings)
        Finally
            File.Delete(export)
        End Try
    End Function

    Private Function ImportExport(ByVal prog As String, ByVal export As String, ByVal settings() As String) As String
        Dim work As String = Host.Prepare(prog, export, settings)
        Assert.Equal(0, Host.RunProgram(prog, "/S=0", 120000))
        Assert.True(New FileInfo(work).Length > 0, "no work file")
        Return work
    End Function

End Module
