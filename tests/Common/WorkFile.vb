Imports System.Reflection

''' <summary>
''' Visual Basic keeps file numbers per assembly, so a program's own record reader (FileGet on file
''' number 1) sees only the files its own assembly opened. These open and close the work file as
''' file number 1 on behalf of the program's assembly, through the runtime's own open routine.
''' </summary>
Public Module WorkFile

    Private Const Flags As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Static

    Public Sub OpenAs(ByVal owner As Type, ByVal path As String)
        GetType(FileSystem).GetMethod("vbIOOpenFile", Flags).Invoke(Nothing,
            {owner.Assembly, 1, path, OpenMode.Binary, OpenAccess.ReadWrite, OpenShare.Default, -1})
    End Sub

    Public Sub CloseAs(ByVal owner As Type)
        GetType(FileSystem).GetMethod("CloseAllFiles", Flags, Nothing, {GetType(Assembly)}, Nothing).Invoke(Nothing, {owner.Assembly})
    End Sub

End Module
