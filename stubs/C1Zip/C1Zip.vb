' Stands in for ComponentOne's zip classes (C1.C1Zip: C1ZipFile, C1ZipEntryCollection,
' C1ZipEntry), which no package registry here serves. Only the members the launcher (013) calls;
' the zip work is handed to System.IO.Compression of .NET Framework 4.8. Each change is written to
' the archive file at once. Entry names are compared without regard to case. Paths may be joined
' with "\" as on Windows.
Imports System.IO
Imports System.IO.Compression

Namespace Global.C1.C1Zip

    Public Class C1ZipFile

        Private m_Entries As C1ZipEntryCollection

        ''' <summary>Opens an archive, making an empty one when the file does not exist yet.</summary>
        Public Sub Open(ByVal fileName As String)
            fileName = C1ZipEntryCollection.Native(fileName)
            If Not File.Exists(fileName) Then
                ZipFile.Open(fileName, ZipArchiveMode.Create).Dispose()
            End If
            ZipFile.OpenRead(fileName).Dispose()
            m_Entries = New C1ZipEntryCollection(fileName)
        End Sub

        Public ReadOnly Property Entries As C1ZipEntryCollection
            Get
                Return m_Entries
            End Get
        End Property

    End Class

    Public Class C1ZipEntry

        Public ReadOnly Property FileName As String
        Public ReadOnly Property [Date] As Date

        Friend Sub New(ByVal entry As ZipArchiveEntry)
            FileName = entry.FullName
            [Date] = entry.LastWriteTime.DateTime
        End Sub

    End Class

    Public Class C1ZipEntryCollection
        Implements IEnumerable

        Private ReadOnly m_File As String

        Friend Sub New(ByVal fileName As String)
            m_File = fileName
        End Sub

        Friend Shared Function Native(ByVal strPath As String) As String
            Return strPath.Replace("\"c, Path.DirectorySeparatorChar)
        End Function

        Private Shared Function Find(ByVal zip As ZipArchive, ByVal name As String) As ZipArchiveEntry
            Return zip.Entries.FirstOrDefault(Function(e) String.Equals(e.FullName, name, StringComparison.OrdinalIgnoreCase))
        End Function

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Using zip As ZipArchive = ZipFile.OpenRead(m_File)
                Return zip.Entries.Select(Function(e) New C1ZipEntry(e)).ToList().GetEnumerator()
            End Using
        End Function

        Public Function Contains(ByVal name As String) As Boolean
            Using zip As ZipArchive = ZipFile.OpenRead(m_File)
                Return Find(zip, name) IsNot Nothing
            End Using
        End Function

        ''' <summary>Adds a file under its bare file name, replacing an entry of that name.</summary>
        Public Sub Add(ByVal fileName As String)
            fileName = Native(fileName)
            Using zip As ZipArchive = ZipFile.Open(m_File, ZipArchiveMode.Update)
                Dim old As ZipArchiveEntry = Find(zip, Path.GetFileName(fileName))
                If old IsNot Nothing Then old.Delete()
                zip.CreateEntryFromFile(fileName, Path.GetFileName(fileName))
            End Using
        End Sub

        ''' <summary>Extracts an entry into the archive's folder, overwriting.</summary>
        Public Sub Extract(ByVal name As String)
            Extract(name, Path.Combine(Path.GetDirectoryName(m_File), name))
        End Sub

        Public Sub Extract(ByVal name As String, ByVal destFileName As String)
            destFileName = Native(destFileName)
            Using zip As ZipArchive = ZipFile.OpenRead(m_File)
                Directory.CreateDirectory(Path.GetDirectoryName(Path.GetFullPath(destFileName)))
                Find(zip, name).ExtractToFile(destFileName, True)
            End Using
        End Sub

        Public Sub Remove(ByVal name As String)
            Using zip As ZipArchive = ZipFile.Open(m_File, ZipArchiveMode.Update)
                Find(zip, name).Delete()
            End Using
        End Sub

    End Class

End Namespace
