' Stands in for the programs that the launcher (013) starts, which are not part of this code: the
' editor BldEdit52.Exe and the tools Tools\BldXml.Exe and Tools\ChartCnv.Exe (in the folder of the
' registry value Path1), the editor BldEditW.exe (Path2) and the updater wiseupdt.exe (beside the
' launcher). start-013.sh places this one program under each of those names. It shows the name it
' was started as and the arguments it was given; its file version (5.2.7) is what the launcher's
' version labels read.
Public Module Programs

    Public Sub Main(ByVal args() As String)
        Dim strName As String = IO.Path.GetFileName(Application.ExecutablePath)
        Dim frm As New Form With {.Text = strName, .ClientSize = New Size(520, 120)}
        frm.Controls.Add(New Label With {.Dock = DockStyle.Fill, .Text = strName & vbCrLf & "引数: " & String.Join(" ", args)})
        Console.WriteLine(strName & " " & String.Join(" ", args))
        Application.Run(frm)
    End Sub

End Module
