' Runs a launcher window that starts the editor programs, opens their documents and help, and
' browses data folders or ZIP archives in one list view. Load reads the per-user registry settings
' into fields and fills the list; the handlers that change settings write them back to the same
' key. SearchFiles scans the current folder, or SearchZipFiles scans the current archive. Either
' one fills three parallel ArrayLists, and InitExList turns them into list rows. The file actions
' (run, delete, copy, move, rename, compress) first resolve the selected rows into file names
' through GetSelIndex or SetExSel. They then use either shell file operations or the open
' C1ZipFile, depending on whether strExDir points at a .zip file.
Imports Microsoft.Win32
Imports C1.C1Zip

Public Class frmMain

    ''' <summary>
    ''' Per-user key under HKEY_CURRENT_USER that holds every setting read in Load; the VAL_
    ''' constants below are value names inside it, and Load creates the key if it is missing.
    ''' </summary>
    Private Const KEY_START As String = "Software\ExampleSoft\BuildingEditor Professional\Startup"

    Private Const PATH_CHAR As String = "\"
    Private Const ERR_MSG1 As String = "項目を選択してください"
    Private Const ERR_MSG2 As String = "ファイルが見つかりません"

    Private Const VAL_DIR As String = "Dir"
    Private Const MAIN_EXE As String = "BldEdit52.Exe"

    Private Const VAL_FOLDER As String = "ShowFolder"
    Private Const VAL_DEFAULT_FOLDER As String = "DefFolder"
    Private Const VAL_AUTO_UPDATE As String = "Auto"

    ''' <summary>
    ''' These equal the row type codes that SearchFiles passes as literals: 1 is a .ble file, 3 a
    ''' .blw file, 4 a folder and 5 a zip archive.
    ''' </summary>
    Private Const FOLDER_INDEX As Integer = 4

    Private Const VIEWER_EXE As String = "BldView.Exe"
    Private Const XML_EXE As String = "BldXml.Exe"
    Private Const CNV_EXE As String = "ChartCnv.Exe"
    Private Const E2C_EXE As String = "E2C.Exe"
    Private Const HELP_FILE As String = "BE5.CHM"
    ''' <summary>
    ''' Subfolder names end with a backslash, so they can be appended straight to strBE52 or
    ''' strBEW1, which also end with one.
    ''' </summary>
    Private Const DIR_TOOLS As String = "Tools\"
    Private Const DIR_DOCS As String = "Docs\"
    Private Const DIR_SAMPLES As String = "Samples\"
    Private Const EXT_BE As String = "ble"

    Private Const VAL_GAIYO As String = "Gaiyo1"
    Private Const GAIYO_EXE As String = "Gaiyo.exe"
    Private Const EXT_GAIYO As String = "blex"

    Private Const VAL_BEW1 As String = "BEW1"
    Private Const BEW1_EXE As String = "BldEditW.exe"
    Private Const EXT_BEW1 As String = "blw"

    Private Const VAL_USER_PATH As String = "UserPath"
    ''' <summary>
    ''' Appended directly to the Documents folder path, so it starts with the separator itself.
    ''' </summary>
    Private Const DEFAULT_USER_PATH As String = "\BuildingEditor5"

    Private Const VAL_PATH_BE52 As String = "Path1"
    Private Const VAL_PATH_BEW1 As String = "Path2"
    Private Const FOLDER_BE52 As String = "BE52\"
    Private Const FOLDER_BEW1 As String = "BEW1\"

    Private Const EXT_ZIP As String = "zip"
    Private Const ZIP_INDEX As Integer = 5

    ''' <summary>
    ''' Folder of the running executable, always ending in a backslash once Load has run; helper
    ''' files such as the updater and the help file are looked up here.
    ''' </summary>
    Private strApp As String
    Private strDefaultDir As String
    Private strProgramPath As String
    Private strUserPath As String

    Private strMyDoc As String
    ''' <summary>
    ''' Install folders of the two editors, ending in a backslash; taken from the registry or
    ''' defaulting to subfolders of strApp.
    ''' </summary>
    Private strBE52 As String
    Private strBEW1 As String

    ''' <summary>
    ''' Location being listed: a folder path without a trailing separator, the full path of a .zip
    ''' file when an archive is browsed, or "" when nothing is shown.
    ''' </summary>
    Private strExDir As String = ""
    Private strDefaultExDir As String
    ''' <summary>
    ''' Same index across strExIndex, strExName and strExTime describes one entry; codes and
    ''' timestamps are kept as strings and converted back in InitExList. strExSel holds the file
    ''' names chosen by SetExSel.
    ''' </summary>
    Private strExIndex As New ArrayList
    Private strExName As New ArrayList
    Private strExTime As New ArrayList
    Private strExSel As New ArrayList

    Private ColumnSort As Integer
    ''' <summary>
    ''' SortContents is 0 for scan order and 1 for reversed; SortName and SortTime start at -1 so
    ''' the first column click turns them into 0.
    ''' </summary>
    Private SortContents As Integer
    Private SortName As Integer
    Private SortTime As Integer

    Private bShowFolder As Boolean
    Private bDefaultExDir As Boolean

    ''' <summary>
    ''' Archive currently browsed; SearchZipFiles opens it, and the *ZipFile helpers act on its
    ''' entries.
    ''' </summary>
    Private m_Zip As C1ZipFile

    ''' <summary>
    ''' Order matters: the registry key must exist before it is opened for writing, and the list
    ''' columns must exist before SearchFiles adds rows.
    ''' </summary>
    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim bAutoUpdate As Boolean = False

        strApp = System.Windows.Forms.Application.ExecutablePath
        strApp = System.IO.Path.GetDirectoryName(strApp)
        ' Ensures the trailing backslash that every later strApp & name concatenation relies on.
        If Microsoft.VisualBasic.Right(strApp, 1) <> PATH_CHAR Then
            strApp = strApp & PATH_CHAR
        End If

        'レジストリに登録
        Dim strVal As String
        Dim strVer As String
        Dim nFolder As Integer
        Dim nAuto As Integer
        Dim keyStartup As Microsoft.Win32.RegistryKey

        ' OpenSubKey returns Nothing for a missing key, so Close throws and the Catch creates the
        ' key; an existing key is just opened and closed.
        Try

            Dim key_del As RegistryKey
            key_del = Registry.CurrentUser.OpenSubKey(KEY_START, True)
            key_del.Close()

        Catch ex As Exception

            Dim key_create As RegistryKey
            key_create = Registry.CurrentUser.CreateSubKey(KEY_START)
            key_create.Close()

        End Try

        strMyDoc = System.Environment.GetFolderPath(Environment.SpecialFolder.Personal)
        ' Opened writable; the handlers that save settings reopen it the same way.
        keyStartup = Registry.CurrentUser.OpenSubKey(KEY_START, True)

        'BE5.2の標準インストール先
        strVal = keyStartup.GetValue(VAL_PATH_BE52, "")
        ' An empty registry value falls back to a subfolder of the program folder, e.g. strApp
        ' "C:\App\" gives strBE52 "C:\App\BE52\".
        If strVal <> "" Then
            If Microsoft.VisualBasic.Right(strVal, 1) <> PATH_CHAR Then
                strVal = strVal & PATH_CHAR
            End If
            strBE52 = strVal
        Else
            strBE52 = strApp & FOLDER_BE52
        End If

        'BEW1の標準インストール先
        strVal = keyStartup.GetValue(VAL_PATH_BEW1, "")
        If strVal <> "" Then
            If Microsoft.VisualBasic.Right(strVal, 1) <> PATH_CHAR Then
                strVal = strVal & PATH_CHAR
            End If
            strBEW1 = strVal
        Else
            strBEW1 = strApp & FOLDER_BEW1
        End If

        '初期表示フォルダの指定
        strDefaultDir = keyStartup.GetValue(VAL_DIR, "")

        '自動更新の設定
        nAuto = keyStartup.GetValue(VAL_AUTO_UPDATE, 0)

        'フォルダの表示
        nFolder = keyStartup.GetValue(VAL_FOLDER, 1)
        ' Stored 0 hides folders; any other value, including the default 1 when the value is
        ' absent, shows them.
        If nFolder = 0 Then
            bShowFolder = False
        Else
            bShowFolder = True
        End If

        'データ一覧の表示フォルダ
        bDefaultExDir = False
        strVal = keyStartup.GetValue(VAL_DEFAULT_FOLDER, "")
        ' The saved default data folder is used only if it still exists; otherwise bDefaultExDir
        ' stays False and nothing is listed at startup.
        If strVal <> "" And IO.Directory.Exists(strVal) Then
            strDefaultExDir = strVal
            bDefaultExDir = True
        End If

        'ユーザー定義ファイル格納先
        strUserPath = strMyDoc & DEFAULT_USER_PATH
        strVal = keyStartup.GetValue(VAL_USER_PATH, "")
        If strVal <> "" And IO.Directory.Exists(strVal) Then
            strUserPath = strVal
        End If
        txtUserPath.Text = strUserPath

        'BE 5.2 のバージョン
        strVal = strBE52 & MAIN_EXE
        ' The version label is set only when the executable is found; otherwise it keeps its
        ' designer text.
        If IO.File.Exists(strVal) Then

            Dim fileVer As System.Diagnostics.FileVersionInfo = System.Diagnostics.FileVersionInfo.GetVersionInfo(strVal)
            strVer = "Ver." & fileVer.FileMajorPart & "." & fileVer.FileMinorPart
            ' The build number is padded to three digits by two conditional prepends: build 5
            ' becomes "005", 42 becomes "042", 123 stays "123", giving e.g. "Ver.5.2.005".
            strVal = fileVer.FileBuildPart

            If strVal.Length < 3 Then
                strVal = "0" & strVal
            End If
            If strVal.Length < 3 Then
                strVal = "0" & strVal
            End If

            LabelVerBE.Text = strVer & "." & strVal

        End If

        'BEW1 のバージョン
        strVal = strBEW1 & BEW1_EXE
        If IO.File.Exists(strVal) Then

            Dim fileVer As System.Diagnostics.FileVersionInfo = System.Diagnostics.FileVersionInfo.GetVersionInfo(strVal)
            strVer = "Ver." & fileVer.FileMajorPart & "." & fileVer.FileMinorPart
            strVal = fileVer.FileBuildPart

            If strVal.Length < 3 Then
                strVal = "0" & strVal
            End If
            If strVal.Length < 3 Then
                strVal = "0" & strVal
            End If

            LabelVerBEW.Text = strVer & "." & strVal

        End If

        keyStartup.Close()

        ' InitExList adds two subitems per row to fill these three columns: type, name and
        ' modified time.
        With ListViewEx
            .Columns.Add("種類", 120, HorizontalAlignment.Left)
            .Columns.Add("名前", 180, HorizontalAlignment.Left)
            .Columns.Add("更新日時", 110, HorizontalAlignment.Left)
        End With

        SortContents = 0
        SortName = -1
        SortTime = -1

        ' With a valid default folder the list is filled immediately; otherwise it stays empty
        ' until the user picks a folder.
        If bDefaultExDir Then
            strExDir = strDefaultExDir
            SearchFiles()
        End If

        m_Zip = New C1.C1Zip.C1ZipFile()

        ' SaveFileDialog1 is used only by LinkCompress, to choose the target archive.
        SaveFileDialog1.Filter = "ZIPファイル(*.ZIP)|*.ZIP"
        SaveFileDialog1.Title = "書庫ファイルに保存"
        SaveFileDialog1.DefaultExt = EXT_ZIP

        ' The auto-update value written on close decides here whether the info page loads at
        ' startup.
        If nAuto > 0 Then
            ChkAutoUpdate.Checked = True
            UpdateBrowser()
        End If

    End Sub

    ''' <summary>
    ''' Persists the auto-update checkbox as 1 or 0, which Load reads back as nAuto &gt; 0.
    ''' </summary>
    Private Sub frmMain_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        'レジストリに登録
        Dim nAuto As Integer
        Dim keyStartup As Microsoft.Win32.RegistryKey
        keyStartup = Registry.CurrentUser.OpenSubKey(KEY_START, True)
        If ChkAutoUpdate.Checked = True Then
            nAuto = 1
        Else
            nAuto = 0
        End If
        keyStartup.SetValue(VAL_AUTO_UPDATE, nAuto)
        keyStartup.Close()

    End Sub

    ''' <summary>
    ''' Product codes choose the executable: 0 main editor, 1 XML tool, 2 chart converter, 4 the W
    ''' editor, any other value except 3 the E2C tool; code 3 returns without doing anything.
    ''' </summary>
    Private Sub RunExe(ByVal nProduct As Integer, ByVal strParam As String)

        Dim strCmdLine As String = ""
        Dim strExe As String

        If nProduct = 0 Then
            strExe = strBE52 & MAIN_EXE
        ElseIf nProduct = 1 Then
            strExe = strBE52 & DIR_TOOLS & XML_EXE
        ElseIf nProduct = 2 Then
            strExe = strBE52 & DIR_TOOLS & CNV_EXE
        ElseIf nProduct = 3 Then
            Exit Sub
        ElseIf nProduct = 4 Then
            strExe = strBEW1 & BEW1_EXE
        Else
            strExe = strBE52 & DIR_TOOLS & E2C_EXE
        End If

        ' A missing executable only shows the "file not found" message.
        If IO.File.Exists(strExe) Then

            ' The executable path and the parameter are each wrapped in double quotes, so paths
            ' with spaces reach Shell as single arguments.
            strExe = """" & strExe & """"
            If strCmdLine <> "" Then
                strExe = strExe & " " & strCmdLine
            End If
            If strParam <> "" Then
                strParam = """" & strParam & """"
                strExe = strExe & " " & strParam

            End If
            Dim nErr As Microsoft.VisualBasic.MsgBoxResult
            Try
                ' Any exception from Shell is turned into a message box, and the launcher keeps
                ' running.
                Dim retValue As Integer = Shell(strExe, AppWinStyle.NormalFocus)
            Catch e As System.Exception
                nErr = MsgBox("プログラムの起動に失敗しました", MsgBoxStyle.Critical, "エラー")
                Exit Sub
            End Try
        Else
            MsgBox(ERR_MSG2, MsgBoxStyle.Critical, "エラー")
        End If

    End Sub

    ''' <summary>
    ''' Builds one dialog filter pair, e.g. ("ZIP", "zip") gives "ZIP(.zip)|*.zip".
    ''' </summary>
    Private Function GetFilterName(ByVal strName As String, ByVal strExt As String) As String
        GetFilterName = strName & "(." & strExt & ")|*." & strExt
    End Function

    ''' <summary>
    ''' Starts the updater program found in the program folder, after checking that it exists.
    ''' </summary>
    Private Sub LinkUpdate_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkUpdate.LinkClicked

        Dim nErr As Microsoft.VisualBasic.MsgBoxResult

        Dim strPath As String = strApp & "wiseupdt.exe"

        If Not IO.File.Exists(strPath) Then
            nErr = MsgBox("ファイル wiseupdt.exe が見つかりません", MsgBoxStyle.Critical, "エラー")
            Exit Sub
        End If

        Process.Start(strPath)

    End Sub

    ''' <summary>
    ''' Shortens paths under the Documents folder for the folder label; other paths are returned
    ''' unchanged.
    ''' </summary>
    Private Function GetShortPath(ByVal PathName As String) As String

        Dim pathTop As String

        If PathName.StartsWith(strMyDoc) Then
            If PathName = strMyDoc Then
                GetShortPath = PathName
            Else
                pathTop = strMyDoc.Substring(0, 3) & "..."
                GetShortPath = PathName.Replace(strMyDoc, pathTop)
            End If
        Else
            GetShortPath = PathName
        End If

    End Function

    Private Sub LinkInfo1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkInfo1.LinkClicked

        Dim nErr As Microsoft.VisualBasic.MsgBoxResult
        Dim strPath As String = strApp & "About.htm"

        If Not IO.File.Exists(strPath) Then
            nErr = MsgBox("ファイル About.htm が見つかりません", MsgBoxStyle.Critical, "エラー")
            Exit Sub
        End If

        Process.Start(strPath)

    End Sub

    ''' <summary>
    ''' Appends every file in strExDir with the given extension to the parallel lists, tagged with
    ''' the type code nIndex; the lists are not cleared here.
    ''' </summary>
    Private Sub SearchFile(ByVal strExt As String, ByVal nIndex As Integer)

        Dim strFile As String

        Dim strPaths As String() = IO.Directory.GetFiles(strExDir, "*." & strExt)
        For Each strFile In strPaths

            strExIndex.Add(CStr(nIndex))
            strExName.Add(IO.Path.GetFileName(strFile))
            ' The time is stored through CStr and parsed back with CDate in InitExList, so both
            ' conversions use the same current culture.
            strExTime.Add(CStr(IO.File.GetLastWriteTime(strFile)))

        Next

    End Sub

    ''' <summary>
    ''' Appends every subfolder of strExDir with the given type code, using the same list layout as
    ''' SearchFile.
    ''' </summary>
    Private Sub SearchFolder(ByVal nIndex As Integer)

        Dim strFolder As String

        Dim strDirs As String() = IO.Directory.GetDirectories(strExDir)
        For Each strFolder In strDirs

            strExIndex.Add(CStr(nIndex))
            strExName.Add(IO.Path.GetFileName(strFolder))
            strExTime.Add(CStr(IO.File.GetLastWriteTime(strFolder)))

        Next

    End Sub

    ''' <summary>
    ''' Rebuilds the lists for strExDir: an archive path goes to SearchZipFiles, a vanished folder
    ''' clears everything, and a real folder is scanned by type.
    ''' </summary>
    Private Sub SearchFiles()

        If QueryZip() Then
            SearchZipFiles()
            Exit Sub
        End If

        ' If the folder no longer exists, the view resets to "nothing selected" so later actions
        ' see strExDir = "".
        If Not IO.Directory.Exists(strExDir) Then
            strExDir = ""
            LabelExDir.Text = ""
            strExIndex.Clear()
            strExName.Clear()
            strExTime.Clear()
            ListViewEx.Items.Clear()
            Exit Sub
        End If

        LabelExDir.Text = GetShortPath(strExDir)
        strExIndex.Clear()
        strExName.Clear()
        strExTime.Clear()

        ' Scan order sets the default row order: .ble files, then .blw files, then zip archives,
        ' then folders if enabled.
        SearchFile(EXT_BE, 1)
        If strBEW1 <> "" Then
            SearchFile(EXT_BEW1, 3)
        End If
        SearchFile(EXT_ZIP, 5)

        If bShowFolder Then
            SearchFolder(4)
        End If

        ' A fresh scan restores scan order, and InitExList resets the name and time sort states.
        SortContents = 0
        InitExList()

    End Sub

    ''' <summary>
    ''' Lists the .ble and .blw entries of the archive at strExDir; the folder label shows the
    ''' archive path itself.
    ''' </summary>
    Private Sub SearchZipFiles()

        LabelExDir.Text = GetShortPath(strExDir)
        strExIndex.Clear()
        strExName.Clear()
        strExTime.Clear()

        Try

            With m_Zip
                ' An archive that cannot be opened shows an error and closes the whole window.
                .Open(strExDir)
            End With

        Catch

            MsgBox("無効な ZIP ファイルです", MsgBoxStyle.Critical, "エラー")
            Me.Close()
            Exit Sub

        End Try

        ' Only editor files are listed inside an archive; nested zips and folders are not.
        SearchZipFile(".ble", 1)
        SearchZipFile(".blw", 3)

        SortContents = 0
        InitExList()

    End Sub

    ''' <summary>
    ''' Adds archive entries whose extension matches strExt, ignoring case; an empty strExt accepts
    ''' every entry.
    ''' </summary>
    Private Sub SearchZipFile(ByVal strExt As String, ByVal nIndex As Integer)

        Dim aFile1 As C1ZipEntry

        For Each aFile1 In m_Zip.Entries

            ' Example: entry "Plans/A.BLE" has extension ".BLE", which matches ".ble" after both
            ' are lowercased; the stored name drops the "Plans/" part.
            If strExt <> "" AndAlso System.IO.Path.GetExtension(aFile1.FileName).ToLower() <> strExt.ToLower() Then
                Continue For
            End If

            strExIndex.Add(CStr(nIndex))
            strExName.Add(IO.Path.GetFileName(aFile1.FileName))
            strExTime.Add(CStr(aFile1.Date))

        Next

    End Sub

    ''' <summary>
    ''' Rebuilds the list view from the parallel lists; the item sorter is removed first, so rows
    ''' appear in list order instead of being re-sorted on insertion.
    ''' </summary>
    Private Sub InitExList()

        ListViewEx.ListViewItemSorter = Nothing
        ListViewEx.Items.Clear()

        Dim nIndex As Integer
        Dim nSort As Integer
        Dim i As Integer

        Dim strFolder As String
        Dim nFolder As Integer

        Dim dateTime As Date
        Dim strTime As String

        For i = 0 To strExName.Count - 1

            ' SortContents 1 walks the lists backwards, e.g. with three entries i = 0, 1, 2 reads
            ' indices 2, 1, 0.
            If SortContents = 0 Then

                nSort = i

            Else

                nSort = strExName.Count - 1 - i

            End If

            ' Code 4 (folder) gets an empty type text, so folders are told apart by their icon.
            nFolder = CInt(strExIndex(nSort))
            If nFolder = 1 Then
                strFolder = "Building Editor"
            ElseIf nFolder = 2 Then
                strFolder = "概要書の作成"
            ElseIf nFolder = 3 Then
                strFolder = "Building Editor/W"
            ElseIf nFolder = 4 Then
                strFolder = ""
            ElseIf nFolder = 5 Then
                strFolder = "書庫ファイル"
            End If

            ' The timestamp text round-trips through CDate and is shown as, e.g., "2020/01/31
            ' 09:05".
            dateTime = CDate(strExTime(nSort))
            strTime = Format(dateTime, "yyyy/MM/dd HH:mm")

            ' The image index is the type code minus one: 0 .ble, 1 code 2, 2 .blw, 3 folder, 4
            ' zip. The action handlers branch on this index.
            Dim lvi As New ListViewItem(strFolder, CInt(nFolder - 1))
            ListViewEx.Items.Add(lvi)
            ' Files are shown without their extension and folders with their full name, so the
            ' handlers re-append the extension from the image index.
            lvi.SubItems.Add(If(nFolder = 4, CStr(strExName(nSort)), IO.Path.GetFileNameWithoutExtension(CStr(strExName(nSort)))))
            lvi.SubItems.Add(strTime)

        Next

        ' After a rebuild the next name or time click starts again from 0.
        SortName = -1
        SortTime = -1

    End Sub

    ''' <summary>
    ''' Column 0 toggles scan order and rebuilds the rows; columns 1 and 2 toggle their own 0/1
    ''' state and hand it to a new comparer.
    ''' </summary>
    Private Sub ListViewEx_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles ListViewEx.ColumnClick

        Select Case e.Column

            Case 0

                ListViewEx.ListViewItemSorter = Nothing
                SortContents = (SortContents + 1) Mod 2
                InitExList()

            Case 1

                ' (-1 + 1) Mod 2 = 0 on the first click, then it alternates 1, 0, 1.
                SortName = (SortName + 1) Mod 2
                ListViewEx.ListViewItemSorter = New ListViewItemComparer(e.Column, SortName)

            Case 2

                SortTime = (SortTime + 1) Mod 2
                ListViewEx.ListViewItemSorter = New ListViewItemComparer(e.Column, SortTime)

        End Select

    End Sub

    Private Sub ShowWarning(ByVal strMessage As String)
        Dim nReturn As MsgBoxResult = MsgBox(strMessage, MsgBoxStyle.Exclamation, "警告")
    End Sub

    ''' <summary>
    ''' Returns the index of the single selected row, or -1 after a warning when none or more than
    ''' one is selected.
    ''' </summary>
    Private Function GetSelIndex() As Integer

        Dim nCount As Integer = ListViewEx.SelectedItems.Count

        If nCount = 0 Then

            ShowWarning(ERR_MSG1)
            Return -1

        ElseIf nCount <> 1 Then

            ShowWarning("項目を一つだけ選択してください")
            Return -1

        End If

        GetSelIndex = ListViewEx.SelectedIndices(0)

    End Function

    ''' <summary>
    ''' Acts on the single selected row by its icon: opens editor files in their program, enters
    ''' folders, and opens zip archives as the listed location.
    ''' </summary>
    Private Sub RunFromEx()

        Dim nIndex As Integer = GetSelIndex
        If nIndex = -1 Then Exit Sub

        Dim strObj As String = ListViewEx.Items.Item(nIndex).SubItems(1).Text
        Dim strPath As String

        If ListViewEx.Items(nIndex).ImageIndex = 0 Then
            ' The full path is rebuilt from strExDir, the shown name and the extension implied by
            ' the icon.
            strPath = strExDir & PATH_CHAR & strObj & "." & EXT_BE
            RunExe(0, strPath)
        ElseIf ListViewEx.Items(nIndex).ImageIndex = 1 Then
        ElseIf ListViewEx.Items(nIndex).ImageIndex = 2 Then
            strPath = strExDir & PATH_CHAR & strObj & "." & EXT_BEW1
            RunExe(4, strPath)
        ElseIf ListViewEx.Items(nIndex).ImageIndex = 3 Then
            ' Entering a folder or an archive extends strExDir and rescans; RunFromEx does not
            ' check that the path exists, and SearchFiles clears the view if it is gone.
            strExDir &= PATH_CHAR & strObj
            SearchFiles()
        ElseIf ListViewEx.Items(nIndex).ImageIndex = 4 Then
            strExDir &= PATH_CHAR & strObj & "." & EXT_ZIP
            SearchZipFiles()
        End If

        ' The selection is cleared; for folders and archives the rows have already been rebuilt.
        ListViewEx.SelectedItems.Clear()

    End Sub

    Private Sub LinkRun_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkRun.LinkClicked
        RunFromEx()
    End Sub

    Private Sub ListViewEx_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewEx.DoubleClick
        RunFromEx()
    End Sub

    ''' <summary>
    ''' Lets the user pick a folder to list; the dialog starts at the current location.
    ''' </summary>
    Private Sub LinkNewFolder_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkNewFolder.LinkClicked

        Dim strPath As String

        FolderBrowserDialog1.Description = "表示するフォルダを選択してください"
        FolderBrowserDialog1.SelectedPath = strExDir

        If FolderBrowserDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then

            strPath = FolderBrowserDialog1.SelectedPath
            If Microsoft.VisualBasic.Right(strPath, 1) = PATH_CHAR Then
            End If

            strExDir = strPath

            SearchFiles()

        End If

    End Sub

    ''' <summary>
    ''' Moves strExDir to its parent; from inside an archive this returns to the folder holding the
    ''' .zip file.
    ''' </summary>
    Private Sub LinkUpperFolder_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkUpperFolder.LinkClicked

        If strExDir = "" Then Exit Sub

        Dim strPath As String = IO.Path.GetDirectoryName(strExDir)

        ' Parents of three characters or fewer, such as "C:\", are refused: "C:\Data\Sub" goes to
        ' "C:\Data", but "C:\Data" cannot go up. A root has no parent, and the comparison with ""
        ' treats that Nothing as empty.
        If strPath = "" OrElse strPath.Length <= 3 Then

            ShowWarning("上位のフォルダを表示できません")
            Exit Sub

        End If

        strExDir = strPath

        SearchFiles()

    End Sub

    Private Sub LinkRefreshEx_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkRefreshEx.LinkClicked
        If strExDir <> "" Then SearchFiles()
    End Sub

    ''' <summary>
    ''' Edits the view options in a dialog; on OK the folder visibility and default folder are
    ''' copied back and saved to the registry.
    ''' </summary>
    Private Sub LinkViewOpt_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkViewOpt.LinkClicked

        Dim dlg As New ViewOptDlg
        Dim bShowFolderOld As Boolean = bShowFolder
        Dim ret As MsgBoxResult
        Dim nFolder As Integer

        dlg.m_strDefaultExDir = strDefaultExDir
        dlg.m_strExDir = strExDir
        dlg.m_bShowFolder = bShowFolder
        dlg.m_bDefaultExDir = bDefaultExDir

        dlg.SetData()

        If dlg.ShowDialog() = Windows.Forms.DialogResult.OK Then

            strDefaultExDir = dlg.m_strDefaultExDir
            bShowFolder = dlg.m_bShowFolder
            bDefaultExDir = dlg.m_bDefaultExDir

            'レジストリに登録
            Dim keyStartup As Microsoft.Win32.RegistryKey
            keyStartup = Registry.CurrentUser.OpenSubKey(KEY_START, True)
            If bShowFolder Then
                nFolder = 1
            Else
                nFolder = 0
            End If
            keyStartup.SetValue(VAL_FOLDER, nFolder)
            keyStartup.SetValue(VAL_DEFAULT_FOLDER, strDefaultExDir)
            keyStartup.Close()

            ' A rescan is needed only when folder visibility changed, since that alone changes
            ' which rows exist.
            If bShowFolderOld <> bShowFolder Then
                SearchFiles()
            End If

        End If

        dlg.Dispose()

    End Sub

    ''' <summary>
    ''' Fills strExSel with the file names, with extension, of the selected .ble and .blw rows;
    ''' folders and archives are skipped. Returns False when nothing qualifies.
    ''' </summary>
    Private Function SetExSel() As Boolean

        Dim i As Integer
        Dim nCount As Integer = ListViewEx.SelectedItems.Count
        Dim nIndex As Integer
        Dim nFile As Integer
        Dim strFile As String

        If nCount = 0 Then

            ShowWarning(ERR_MSG1)
            SetExSel = False
            Exit Function

        End If

        nFile = 0

        strExSel.Clear()

        For i = 0 To nCount - 1

            nIndex = ListViewEx.SelectedItems(i).Index

            ' Only the file name is kept, so callers rebuild full paths or use it as an archive
            ' entry name.
            If ListViewEx.Items(nIndex).ImageIndex = 0 Then
                strFile = strExDir & PATH_CHAR & ListViewEx.Items(nIndex).SubItems(1).Text & "." & EXT_BE
                strExSel.Add(IO.Path.GetFileName(strFile))
                nFile += 1
            ElseIf ListViewEx.Items(nIndex).ImageIndex = 2 Then
                strFile = strExDir & PATH_CHAR & ListViewEx.Items(nIndex).SubItems(1).Text & "." & EXT_BEW1
                strExSel.Add(IO.Path.GetFileName(strFile))
                nFile += 1
            End If

        Next

        ' Selecting only folders or archives returns False without a second warning.
        If nFile > 0 Then
            SetExSel = True
        Else
            SetExSel = False
        End If

    End Function

    ''' <summary>
    ''' Deletes the selected editor files: through SHFileOperation in a folder, or by removing
    ''' entries from the open archive. The list is rescanned in both cases.
    ''' </summary>
    Private Sub LinkDelete_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkDelete.LinkClicked

        Dim i As Integer
        Dim strRef As String
        Dim nRet As Integer
        Dim typeSHFO As NativeMethods.SHFILEOPSTRUCT = New NativeMethods.SHFILEOPSTRUCT()

        If SetExSel() Then

            strRef = ""

            If Not QueryZip() Then

                ' Each path ends with a null character, building the null-separated list that
                ' SHFileOperation reads from pFrom.
                For i = 0 To strExSel.Count - 1
                    strRef &= strExDir & PATH_CHAR & strExSel(i) & vbNullChar
                Next

                Try

                    With typeSHFO
                        .hwnd = IntPtr.Zero
                        .wFunc = NativeMethods.FO_DELETE
                        .pFrom = strRef
                        .pTo = Nothing
                        .fFlags = &H40
                        .fAnyOperationsAborted = 0
                        .hNameMappings = IntPtr.Zero
                    End With

                    nRet = NativeMethods.SHFileOperation(typeSHFO)

                Catch ex As Exception
                    ShowWarning("ファイルの削除に失敗しました")
                    ' The warning is shown, then the exception is rethrown to the caller of the
                    ' event handler.
                    Throw
                End Try

            Else

                ' Inside an archive each entry is removed one by one; a missing entry shows
                ' ShowError but the loop continues.
                For i = 0 To strExSel.Count - 1
                    DeleteZipFile(strExSel(i))
                Next

            End If

        End If

        ListViewEx.SelectedItems.Clear()

        SearchFiles()

    End Sub

    ''' <summary>
    ''' Copies the selected editor files to a chosen folder: SHFileOperation for a folder,
    ''' extraction for an archive. No rescan follows, since the listed location itself does not
    ''' change.
    ''' </summary>
    Private Sub LinkCopy_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkCopy.LinkClicked

        Dim i As Integer
        Dim strRef, strDes As String
        Dim nRet As Integer
        Dim typeSHFO As NativeMethods.SHFILEOPSTRUCT = New NativeMethods.SHFILEOPSTRUCT()

        If SetExSel() Then

            strRef = ""
            strDes = ""

            FolderBrowserDialog1.Description = "コピー先のフォルダを指定してください"

            If FolderBrowserDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then

                Dim strPath As String = FolderBrowserDialog1.SelectedPath

                If Not QueryZip() Then

                    ' Copying into the folder being listed is refused before any file operation.
                    If strPath = strExDir Then

                        ShowWarning("コピー先とコピー元が同じになっています")
                        ListViewEx.SelectedItems.Clear()
                        Exit Sub

                    End If

                    ' Each source path is paired with one copy of the destination folder in pTo.
                    For i = 0 To strExSel.Count - 1
                        strRef &= strExDir & PATH_CHAR & strExSel(i) & vbNullChar
                        strDes &= strPath & vbNullChar
                    Next

                    Try

                        With typeSHFO
                            .hwnd = IntPtr.Zero
                            .wFunc = NativeMethods.FO_COPY
                            .pFrom = strRef
                            .pTo = strDes
                            .fFlags = &H40
                            .fAnyOperationsAborted = 0
                            .hNameMappings = IntPtr.Zero
                        End With

                        nRet = NativeMethods.SHFileOperation(typeSHFO)

                    Catch ex As Exception
                        ShowWarning("ファイルのコピーに失敗しました")
                        Throw
                    End Try

                Else

                    For i = 0 To strExSel.Count - 1
                        ' When the target is the folder holding the archive, an empty destination
                        ' makes ExtractZipFile call Extract with the entry name alone.
                        If System.IO.Path.GetDirectoryName(strExDir) = strPath Then
                            strDes = ""
                        Else
                            strDes = strPath & PATH_CHAR & strExSel(i)
                        End If
                        ExtractZipFile(strExSel(i), strDes)
                    Next

                End If

            End If

        End If

        ListViewEx.SelectedItems.Clear()

    End Sub

    ''' <summary>
    ''' Moves the selected editor files: SHFileOperation for a folder; for an archive, each entry is
    ''' extracted to the target and then removed from the archive.
    ''' </summary>
    Private Sub LinkMove_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkMove.LinkClicked

        Dim i As Integer
        Dim strRef, strDes As String
        Dim nRet As Integer
        Dim typeSHFO As NativeMethods.SHFILEOPSTRUCT = New NativeMethods.SHFILEOPSTRUCT()

        If SetExSel() Then

            strRef = ""
            strDes = ""

            FolderBrowserDialog1.Description = "移動先のフォルダを指定してください"

            If FolderBrowserDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then

                Dim strPath As String = FolderBrowserDialog1.SelectedPath

                If Not QueryZip() Then

                    If strPath = strExDir Then

                        ShowWarning("移動先と移動元が同じになっています")
                        ListViewEx.SelectedItems.Clear()
                        Exit Sub

                    End If

                    For i = 0 To strExSel.Count - 1
                        strRef &= strExDir & PATH_CHAR & strExSel(i) & vbNullChar
                        strDes &= strPath & vbNullChar
                    Next

                    Try

                        With typeSHFO
                            .hwnd = IntPtr.Zero
                            .wFunc = NativeMethods.FO_MOVE
                            .pFrom = strRef
                            .pTo = strDes
                            .fFlags = &H40
                            .fAnyOperationsAborted = 0
                            .hNameMappings = IntPtr.Zero
                        End With

                        nRet = NativeMethods.SHFileOperation(typeSHFO)

                    Catch ex As Exception
                        ShowWarning("ファイルの移動に失敗しました")
                        Throw
                    End Try

                Else

                    For i = 0 To strExSel.Count - 1
                        strDes = strPath & PATH_CHAR & strExSel(i)
                        MoveZipFile(strExSel(i), strDes)
                    Next

                End If

            End If

        End If

        ListViewEx.SelectedItems.Clear()

        SearchFiles()

    End Sub

    ''' <summary>
    ''' Renames one selected file or archive: File.Move in a folder, or RenameZipFile inside an
    ''' archive. Folders are refused.
    ''' </summary>
    Private Sub LinkRename_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkRename.LinkClicked

        Dim dlg As InpNameDlg
        Dim nCount As Integer = ListViewEx.SelectedItems.Count
        Dim nIndex As Integer = GetSelIndex()

        If nIndex = -1 Then Exit Sub

        Dim strExt As String

        ' The icon decides which extension the shown name lacks; image index 3 (folder) and 1 fall
        ' to Case Else.
        Select Case ListViewEx.Items(nIndex).ImageIndex
            Case 0 : strExt = EXT_BE
            Case 2 : strExt = EXT_BEW1
            Case 4 : strExt = EXT_ZIP
            Case Else
                ShowWarning("フォルダの名前を変更することはできません")
                ListViewEx.SelectedItems.Clear()
                Exit Sub
        End Select

        strExt = "." & strExt

        Dim strNewPath As String
        ' The old path is built before the dialog, from the name currently shown in the row.
        Dim strOldPath As String = strExDir & PATH_CHAR & ListViewEx.Items.Item(nIndex).SubItems(1).Text & strExt

        dlg = New InpNameDlg()

        dlg.m_Info1 = "新しいファイル名を入力してください"
        dlg.m_Info2 = "注） 拡張子の入力は不要です"
        dlg.m_Name = ListViewEx.Items.Item(nIndex).SubItems(1).Text

        dlg.SetData()

        If dlg.ShowDialog() = Windows.Forms.DialogResult.OK Then

            Dim strName As Object = dlg.m_Name

            If Not QueryZip() Then

                strNewPath = strExDir & PATH_CHAR & strName & strExt

                ' An unchanged name skips the move; File.Move errors, such as an existing target,
                ' become a warning and return before the list is rescanned.
                If strNewPath <> strOldPath Then

                    Try

                        System.IO.File.Move(strOldPath, strNewPath)
                        ListViewEx.Items.Item(nIndex).SubItems(1).Text = strName

                    Catch ex As Exception

                        ShowWarning("ファイル名の変更に失敗しました")
                        Exit Sub

                    End Try

                End If

            Else

                ' Inside an archive the rename goes through a temporary file, and both names carry
                ' the extension; a name left empty stays empty, so that RenameZipFile refuses it.
                RenameZipFile(ListViewEx.Items.Item(nIndex).SubItems(1).Text & strExt, If(strName = "", "", strName & strExt))

            End If

        End If

        dlg.Dispose()

        ListViewEx.SelectedItems.Clear()

        SearchFiles()

    End Sub

    ''' <summary>
    ''' Creates a subfolder of the current folder; this is refused when nothing is listed or an
    ''' archive is being browsed.
    ''' </summary>
    Private Sub LinkMakeDir_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkMakeDir.LinkClicked

        If strExDir = "" Then

            ShowWarning("現在のフォルダが指定されていません")
            Exit Sub

        End If

        If QueryZip() Then
            ShowWarning("書庫ファイル内にフォルダを作成することはできません")
            Exit Sub
        End If

        Dim dlg As New InpNameDlg
        Dim strPath As Object

        dlg.m_Info1 = "現在のフォルダ内に新しいフォルダを作成します"
        dlg.m_Info2 = "新しいフォルダ名を入力してください"
        dlg.m_Name = ""

        dlg.SetData()

        If dlg.ShowDialog() = Windows.Forms.DialogResult.OK Then

            ' The name from the dialog is joined as-is; an existing folder of that name only
            ' produces a warning.
            strPath = strExDir & PATH_CHAR & dlg.m_Name

            If IO.Directory.Exists(strPath) Then

                ShowWarning("同名のフォルダがすでに存在します")

            Else

                Try

                    IO.Directory.CreateDirectory(strPath)

                Catch ex As Exception

                    ShowWarning("フォルダの作成に失敗しました")

                End Try

            End If

        End If

        dlg.Dispose()

        ' Folders appear in the list only when bShowFolder is set, so only then does a rescan
        ' change anything.
        If bShowFolder Then SearchFiles()

    End Sub

    Private Sub LinkBldEdit_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkBldEdit.LinkClicked
        RunExe(0, "")
    End Sub

    Private Sub LinkBldXml_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkBldXml.LinkClicked
        RunExe(1, "")
    End Sub

    Private Sub LinkChartCnv_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkChartCnv.LinkClicked
        RunExe(2, "")
    End Sub

    ''' <summary>
    ''' Each document link checks for the file in the matching product's Docs folder before opening
    ''' it with the shell's associated program.
    ''' </summary>
    Private Sub LinkTutrial1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkTutrial1.LinkClicked

        Dim nErr As Microsoft.VisualBasic.MsgBoxResult
        Dim strPath As String = strBE52 & DIR_DOCS & "Tutrial.pdf"

        If Not IO.File.Exists(strPath) Then
            nErr = MsgBox("ファイル Tutrial.pdf が見つかりません", MsgBoxStyle.Critical, "エラー")
            Exit Sub
        End If

        Process.Start(strPath)

    End Sub

    Private Sub LinkTutrial2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkTutrial2.LinkClicked

        Dim nErr As Microsoft.VisualBasic.MsgBoxResult
        Dim strPath As String = strBEW1 & DIR_DOCS & "Tutrial.pdf"

        If Not IO.File.Exists(strPath) Then
            nErr = MsgBox("ファイル Tutrial.pdf が見つかりません", MsgBoxStyle.Critical, "エラー")
            Exit Sub
        End If

        Process.Start(strPath)

    End Sub

    Private Sub LinkClose_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkClose.LinkClicked
        Me.Close()
    End Sub

    Private Sub LinkManual1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkManual1.LinkClicked

        ' Opens the online manual with the default handler; any failure becomes a message box.
        Try
            Process.Start("http://www.examplesoft.example/manual/be52.pdf")

        Catch ex As Exception

            MsgBox("ファイルを表示できません", MsgBoxStyle.Critical, "エラー")

        End Try

    End Sub

    Private Sub LinkManual2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkManual2.LinkClicked

        Try
            Process.Start("http://www.examplesoft.example/manual/bew1.pdf")

        Catch ex As Exception

            MsgBox("ファイルを表示できません", MsgBoxStyle.Critical, "エラー")

        End Try

    End Sub

    Private Sub LinkHistory1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkHistory1.LinkClicked

        Dim nErr As Microsoft.VisualBasic.MsgBoxResult
        Dim strPath As String = strBE52 & DIR_DOCS & "history.htm"

        If Not IO.File.Exists(strPath) Then
            nErr = MsgBox("ファイル History.htm が見つかりません", MsgBoxStyle.Critical, "エラー")
            Exit Sub
        End If

        Process.Start(strPath)

    End Sub

    Private Sub LinkHistory2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkHistory2.LinkClicked

        Dim nErr As Microsoft.VisualBasic.MsgBoxResult
        Dim strPath As String = strBEW1 & DIR_DOCS & "history.htm"

        If Not IO.File.Exists(strPath) Then
            nErr = MsgBox("ファイル History.htm が見つかりません", MsgBoxStyle.Critical, "エラー")
            Exit Sub
        End If

        Process.Start(strPath)

    End Sub

    Private Sub LinkBldEditW_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkBldEditW.LinkClicked
        RunExe(4, "")
    End Sub

    ''' <summary>
    ''' Points the embedded browser at the product information page; any exception is ignored, so
    ''' failure to load is silent here.
    ''' </summary>
    Private Sub UpdateBrowser()

        Try
            WebBrowser1.Url = New System.Uri("http://www.examplesoft.example/bepro_info.html")

        Catch ex As Exception

        End Try

    End Sub

    Private Sub LinkUpdateInfo_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkUpdateInfo.LinkClicked
        UpdateBrowser()
    End Sub

    ''' <summary>
    ''' Chooses the folder for user-defined files and saves it to the registry; Load uses the saved
    ''' folder only if it still exists.
    ''' </summary>
    Private Sub LinkUserPath_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkUserPath.LinkClicked

        FolderBrowserDialog1.Description = "ユーザー定義ファイルの格納先を選択してください"

        'フォルダ参照ダイアログに初期値を設定する
        '実在しないフォルダやnullを指定すると何も選択されていない
        If IO.Directory.Exists(strUserPath) Then
            FolderBrowserDialog1.SelectedPath = strUserPath
        End If

        If FolderBrowserDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then

            strUserPath = FolderBrowserDialog1.SelectedPath
            txtUserPath.Text = strUserPath

            'レジストリに登録
            Dim keyStartup As Microsoft.Win32.RegistryKey
            keyStartup = Registry.CurrentUser.OpenSubKey(KEY_START, True)
            keyStartup.SetValue(VAL_USER_PATH, strUserPath)
            keyStartup.Close()


        End If

    End Sub

    ''' <summary>
    ''' Opens the help file from the program folder at its table of contents.
    ''' </summary>
    Private Sub LinkHelp_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkHelp.LinkClicked

        'リンクをクリックしたときにHTMLヘルプを表示
        Dim strHelp As String = strApp & "BEPro.chm"
        If IO.File.Exists(strHelp) Then
            Help.ShowHelp(Me, strHelp, HelpNavigator.TableOfContents)
        Else
            MsgBox("ヘルプファイルが見つかりません", MsgBoxStyle.Critical, "エラー")
        End If

    End Sub

    ''' <summary>
    ''' Archive mode is decided only by the extension of strExDir, case-insensitively, e.g.
    ''' "D:\Data\Set.ZIP" is an archive.
    ''' </summary>
    Private Function QueryZip() As Boolean

        Dim strExt As String = IO.Path.GetExtension(strExDir).ToUpper()

        If strExt = ".ZIP" Then
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Adds a disk file to the open archive; returns 1 on success, or 0 when the file is missing or
    ''' the add throws.
    ''' </summary>
    Private Function CompressZipFile(ByVal aFile2 As String) As Integer

        Dim result As Integer = 1 ' successfull, else error

        ' Check that the file exists.
        If Not IO.File.Exists(aFile2) Then

            MsgBox("無効なファイルです", MsgBoxStyle.Critical, "致命的エラー")
            Return 0

        End If

        Try

            ' Add the files to zipfile.
            With m_Zip
                .Entries.Add(aFile2)
            End With

        Catch

            ' Error in adding the files.
            ShowError()
            result = 0

        End Try

        Return result

    End Function

    ''' <summary>
    ''' Extracts one archive entry, to aFile3 when given, otherwise by the entry name alone. Returns
    ''' 1 on success and 0 when the entry is absent or extraction throws.
    ''' </summary>
    Private Function ExtractZipFile(ByVal aFile2 As String, ByVal aFile3 As String) As Integer

        Dim result As Integer = 1 ' Successfull, else error

        With m_Zip
            If .Entries.Contains(aFile2) Then

                Try
                    If aFile3 = "" Then

                        .Entries.Extract(aFile2)

                    Else

                        .Entries.Extract(aFile2, aFile3)

                    End If


                Catch
                    ShowError()
                    result = 0
                End Try

            Else

                ShowError()
                Return 0

            End If
        End With

        Return result

    End Function

    ''' <summary>
    ''' Removes one entry from the open archive; returns 0 after ShowError when it is absent or
    ''' removal throws.
    ''' </summary>
    Private Function DeleteZipFile(ByVal aFile2 As String) As Integer

        Dim result As Integer = 1 ' Successfull, else error

        With m_Zip
            If .Entries.Contains(aFile2) Then

                Try
                    ' Delete the files from zipfile.
                    .Entries.Remove(aFile2)

                Catch
                    ShowError()
                    result = 0
                End Try

            Else

                ShowError()
                Return 0

            End If
        End With

        Return result

    End Function

    ''' <summary>
    ''' Moves an entry out of the archive: extraction comes first, so if it throws, the Remove is
    ''' skipped and the entry stays in the archive.
    ''' </summary>
    Private Function MoveZipFile(ByVal aFile2 As String, ByVal aFile3 As String) As Integer

        If aFile3 = "" Then

            ShowError()
            Return 0

        End If

        Dim result As Integer = 1 ' Successfull, else error

        With m_Zip
            If .Entries.Contains(aFile2) Then

                Try
                    ' Extract the file and delete it from zipfile.
                    .Entries.Extract(aFile2, aFile3)
                    .Entries.Remove(aFile2)

                Catch
                    ShowError()
                    result = 0
                End Try

            Else
                ShowError()
                Return 0
            End If
        End With

        Return result

    End Function

    ''' <summary>
    ''' Renames an entry by extracting it to the temp folder under the new name, removing the old
    ''' entry and re-adding the temp copy. An empty new name is rejected up front.
    ''' </summary>
    Private Function RenameZipFile(ByVal aFile2 As String, ByVal aFile3 As String) As Integer

        If aFile3 = "" Then

            ShowError()
            Return 0

        End If

        Dim strDir As String
        Dim result As Integer = 1 ' Successfull, else error

        With m_Zip
            If .Entries.Contains(aFile2) Then

                ' The temp path gets a trailing backslash if needed before the new name is
                ' appended, e.g. "...\Temp\" & "B.ble".
                strDir = IO.Path.GetTempPath()
                If Microsoft.VisualBasic.Right(strDir, 1) <> PATH_CHAR Then
                    strDir = strDir & PATH_CHAR
                End If
                strDir = strDir & aFile3

                Try
                    ' Delete the files from zipfile 
                    ' and add with a different name.
                    .Entries.Extract(aFile2, strDir)
                    .Entries.Remove(aFile2)
                    .Entries.Add(strDir)
                    ' The temp copy is deleted only when the steps before it succeed; if any step
                    ' throws, the remaining steps are skipped.
                    IO.File.Delete(strDir)

                Catch
                    ShowError()
                    result = 0
                End Try

            Else
                ShowError()
                Return 0
            End If
        End With

        Return result

    End Function

    ''' <summary>
    ''' Shared failure message for the archive helpers; it does not say which step failed.
    ''' </summary>
    Private Sub ShowError()
        MsgBox("操作に失敗しました", MsgBoxStyle.Critical, "致命的エラー")
    End Sub

    ''' <summary>
    ''' Adds the selected editor files to an archive chosen in the save dialog, which is opened
    ''' through a separate C1ZipFile so the browsed archive stays open.
    ''' </summary>
    Private Sub LinkCompress_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkCompress.LinkClicked

        If Not SetExSel() Then
            Exit Sub
        End If

        If SaveFileDialog1.ShowDialog() <> DialogResult.OK Then
            Exit Sub
        End If

        Dim strFile As String = SaveFileDialog1.FileName
        Dim strFileTarget As String

        Dim m_Zip_To As C1ZipFile = New C1ZipFile()

        Try

            With m_Zip_To
                .Open(strFile)
            End With

        Catch

            MsgBox("無効な ZIP ファイルです", MsgBoxStyle.Critical, "エラー")
            Exit Sub

        End Try

        Dim i As Integer
        Dim strTempDir As String

        ' From a folder the files are added directly. From an archive each one is first extracted
        ' to the temp folder, added, then deleted.
        If Not QueryZip() Then

            For i = 0 To strExSel.Count - 1
                strFileTarget = strExDir & PATH_CHAR & strExSel(i)
                m_Zip_To.Entries.Add(strFileTarget)
            Next

        Else

            strTempDir = System.IO.Path.GetTempPath()
            If Microsoft.VisualBasic.Right(strTempDir, 1) <> PATH_CHAR Then
                strTempDir = strTempDir & PATH_CHAR
            End If

            For i = 0 To strExSel.Count - 1
                strFileTarget = strTempDir & strExSel(i)
                ExtractZipFile(strExSel(i), strTempDir & strExSel(i))
                m_Zip_To.Entries.Add(strFileTarget)
                IO.File.Delete(strFileTarget)
            Next

        End If

    End Sub

End Class
