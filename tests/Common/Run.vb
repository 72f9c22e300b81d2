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
        Dim work As String = Host.Prepare(prog, SamplePath(prog), settings)
        Assert.Equal(0, Host.RunProgram(prog, "/S=0", 120000))
        Assert.True(New FileInfo(work).Length > 0, "no work file")
        Return work
    End Function

End Module
