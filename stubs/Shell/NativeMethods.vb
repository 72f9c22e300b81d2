' Stands in for the Windows shell's file operation (shell32's SHFileOperation with SHFILEOPSTRUCT
' and FO_MOVE, FO_COPY, FO_DELETE), which no machine here has. Like the shell it deletes, copies or
' moves the files of the NUL-separated list pFrom, into the folder named first in pTo; it asks
' before a delete and before replacing a file unless fFlags holds FOF_NOCONFIRMATION (&H10), shows
' an error as the shell does and returns non-zero then. A file copied or moved onto itself is left
' as it is, with a message and fAnyOperationsAborted. The delete is for good: there is no
' Recycle Bin here. Paths may be joined with "\" as on Windows.
Imports System.IO

Friend NotInheritable Class NativeMethods

    Friend Const FO_MOVE As Integer = 1
    Friend Const FO_COPY As Integer = 2
    Friend Const FO_DELETE As Integer = 3
    Private Const FOF_NOCONFIRMATION As Integer = &H10

    Friend Structure SHFILEOPSTRUCT
        Public hwnd As IntPtr
        Public wFunc As Integer
        Public pFrom As String
        Public pTo As String
        Public fFlags As Short
        Public fAnyOperationsAborted As Boolean
        Public hNameMappings As IntPtr
    End Structure

    Private Shared Function Native(ByVal strPath As String) As String
        Return strPath.Replace("\"c, Path.DirectorySeparatorChar)
    End Function

    Friend Shared Function SHFileOperation(ByRef lpFileOp As SHFILEOPSTRUCT) As Integer

        Dim bAsk As Boolean = (lpFileOp.fFlags And FOF_NOCONFIRMATION) = 0
        Dim files As String() = lpFileOp.pFrom.Split(New Char() {vbNullChar}, StringSplitOptions.RemoveEmptyEntries)
        lpFileOp.fAnyOperationsAborted = False

        If lpFileOp.wFunc = FO_DELETE AndAlso bAsk Then
            Dim strAsk As String = If(files.Length = 1, "'" & Path.GetFileName(Native(files(0))) & "' を削除しますか?",
                                      "これらの " & files.Length & " 個の項目を削除しますか?")
            If MsgBox(strAsk, MsgBoxStyle.YesNo Or MsgBoxStyle.Exclamation, "ファイルの削除") <> MsgBoxResult.Yes Then
                lpFileOp.fAnyOperationsAborted = True
                Return 0
            End If
        End If

        For Each strFile As String In files
            Dim strFrom As String = Native(strFile)
            Try
                If lpFileOp.wFunc = FO_DELETE Then
                    File.Delete(strFrom)
                Else
                    Dim strTo As String = Path.Combine(Native(lpFileOp.pTo.Split(vbNullChar)(0)), Path.GetFileName(strFrom))
                    If Path.GetFullPath(strTo) = Path.GetFullPath(strFrom) Then
                        MsgBox("'" & Path.GetFileName(strTo) & "' を" & If(lpFileOp.wFunc = FO_MOVE, "移動", "コピー") &
                               "できません: 元と先のファイル名が同じです。", MsgBoxStyle.Critical, "エラー")
                        lpFileOp.fAnyOperationsAborted = True
                        Continue For
                    End If
                    If File.Exists(strTo) Then
                        If bAsk AndAlso MsgBox("'" & Path.GetFileName(strTo) & "' は既にあります。置き換えますか?",
                                               MsgBoxStyle.YesNo Or MsgBoxStyle.Exclamation, "ファイルの置き換え") <> MsgBoxResult.Yes Then
                            lpFileOp.fAnyOperationsAborted = True
                            Continue For
                        End If
                        If lpFileOp.wFunc = FO_MOVE Then File.Delete(strTo)
                    End If
                    If lpFileOp.wFunc = FO_MOVE Then File.Move(strFrom, strTo) Else File.Copy(strFrom, strTo, True)
                End If
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "エラー")
                Return 1
            End Try
        Next

        Return 0

    End Function

End Class
