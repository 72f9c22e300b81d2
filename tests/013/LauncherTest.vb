Imports System.IO
Imports System.IO.Compression
Imports System.Reflection
Imports Project
Imports Xunit

''' <summary>
''' Runs the data list of the launcher through frmMain's own handlers, on a folder made for each
''' test. A timer answers every dialog the handlers open: it records each message box's text and
''' closes it, and types Answer into the name dialog and presses OK, so no test waits on a box.
''' </summary>
Public Class LauncherTest
    Implements IDisposable

    ''' <summary>
    ''' Each test gets its own temporary folder under a fresh GUID, so tests never see each other's
    ''' files.
    ''' </summary>
    Private ReadOnly dir As String = Path.Combine(Path.GetTempPath(), "launcher-" & Guid.NewGuid().ToString("N"))
    Private ReadOnly frm As New frmMain()
    Private ReadOnly seen As New List(Of String)
    ''' <summary>
    ''' This is a Forms timer because it raises Tick. It ticks inside a modal dialog's message loop,
    ''' so it can answer a dialog opened by a handler that Run is still waiting on.
    ''' </summary>
    Private WithEvents answerer As New Timer With {.Interval = 50}
    ''' <summary>
    ''' Answer is typed into the name dialog. ShowFolder and DefaultDir are copied into the view
    ''' options dialog before OK is pressed.
    ''' </summary>
    Private Answer As String = ""
    Private ShowFolder, DefaultDir As Boolean

    Public Sub New()
        ' The fixture holds a folder with one data file, two data files beside it, a text file and
        ' an archive of three entries. The lists expect the text files to be left out.
        Directory.CreateDirectory(Path.Combine(dir, "v1.2"))
        File.WriteAllText(Path.Combine(dir, "v1.2", "inner.ble"), "")
        File.WriteAllText(Path.Combine(dir, "b.ble"), "")
        ' b.ble gets the oldest write time, so sorting by date puts it first in one direction and
        ' last in the other.
        File.SetLastWriteTime(Path.Combine(dir, "b.ble"), New Date(2020, 1, 1))
        File.WriteAllText(Path.Combine(dir, "a.blw"), "")
        File.WriteAllText(Path.Combine(dir, "note.txt"), "")
        Using zip As ZipArchive = ZipFile.Open(Path.Combine(dir, "set.zip"), ZipArchiveMode.Create)
            zip.CreateEntry("x.ble") : zip.CreateEntry("y.blw") : zip.CreateEntry("z.txt")
        End Using
        frm.Show()
        frm.TabControl1.SelectedTab = frm.TabPageEx
        answerer.Start()
        ' Every test starts from the listing that SearchFiles builds for the fixture folder.
        Open(dir)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The timer is disposed first so that no tick reaches a disposed form. The folder is
        ' deleted last, with its contents.
        answerer.Dispose()
        frm.Dispose()
        Directory.Delete(dir, True)
    End Sub

    Private Sub answerer_Tick(sender As Object, e As EventArgs) Handles answerer.Tick
        ' The list is a copy because closing a form during the loop changes OpenForms.
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If TypeOf f Is ViewOptDlg Then
                CType(f, ViewOptDlg).ChkShowFolder.Checked = ShowFolder
                CType(f, ViewOptDlg).ChkDefaultExDir.Checked = DefaultDir
                CType(f, ViewOptDlg).btnOK.PerformClick()
            ElseIf TypeOf f Is InpNameDlg Then
                CType(f, InpNameDlg).txtName.Text = Answer
                CType(f, InpNameDlg).btnOK.PerformClick()
            ElseIf f.GetType().Name = "MessageBoxForm" Then
                ' A message box is found by its type name, and its text is read from a non-public
                ' field. Setting DialogResult closes the modal box and lets the handler go on.
                seen.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)))
                f.DialogResult = DialogResult.OK
            End If
        Next
    End Sub

    ''' <summary>Calls one of frmMain's own private handlers; returns the messages it showed.</summary>
    Private Function Run(ByVal name As String, ParamArray args() As Object) As List(Of String)
        ' The list returned is the shared seen list itself. The next Run clears it, so a result
        ' must be checked before another call.
        seen.Clear()
        ' Reflection wraps any exception the handler throws in a TargetInvocationException.
        GetType(frmMain).GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(frm, args)
        Return seen
    End Function

    Private Function Link(ByVal name As String) As List(Of String)
        ' A link handler receives the form as sender and Nothing as its event args.
        Return Run(name & "_LinkClicked", frm, Nothing)
    End Function

    Private Sub SetField(ByVal name As String, ByVal value As Object)
        GetType(frmMain).GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(frm, value)
    End Sub

    Private Function Open(ByVal folder As String) As List(Of String)
        SetField("strExDir", folder)
        Return Run("SearchFiles")
    End Function

    Private Sub Pick(ByVal ParamArray names() As String)
        For Each item As ListViewItem In frm.ListViewEx.Items
            ' Items are matched by the name column, and every other item is deselected. With no
            ' names, the selection ends up empty.
            item.Selected = names.Contains(item.SubItems(1).Text)
        Next
    End Sub

    Private Function Rows() As String
        ' Each row reads as "type:name". A folder's type column is empty, as in ":v1.2".
        Return String.Join(",", frm.ListViewEx.Items.Cast(Of ListViewItem).Select(Function(i) i.Text & ":" & i.SubItems(1).Text))
    End Function

    Private Function Names() As String
        Return String.Join(",", frm.ListViewEx.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(1).Text))
    End Function

    <Fact>
    Public Sub ListsDataFilesArchivesAndFoldersAndEntersAFolder()
        Assert.Equal("Building Editor:b,Building Editor/W:a,書庫ファイル:set,:v1.2", Rows())
        Pick("v1.2")
        ' Running a selected folder enters it, and LinkUpperFolder returns to the parent.
        Run("RunFromEx")
        Assert.Equal("Building Editor:inner", Rows())
        Link("LinkUpperFolder")
        Assert.Equal("b,a,set,v1.2", Names())
    End Sub

    <Fact>
    Public Sub SortsByEachColumn()
        ' Each click on column 1 reverses its order: a,b,set,v1.2 becomes v1.2,set,b,a.
        Dim click = Sub(n As Integer) Run("ListViewEx_ColumnClick", frm.ListViewEx, New ColumnClickEventArgs(n))
        click(0)
        Assert.Equal("v1.2,set,a,b", Names())
        click(1)
        Assert.Equal("a,b,set,v1.2", Names())
        click(1)
        Assert.Equal("v1.2,set,b,a", Names())
        click(2)
        Assert.Equal("b", Names().Split(","c).First())
        click(2)
        Assert.Equal("b", Names().Split(","c).Last())
    End Sub

    <Fact>
    Public Sub ListsRenamesAndDeletesInsideAnArchive()
        Pick("set")
        Run("RunFromEx")
        Assert.Equal("Building Editor:x,Building Editor/W:y", Rows())
        Answer = "x2"
        Pick("x")
        ' A rename that succeeds shows no message.
        Assert.Empty(Link("LinkRename"))
        Assert.Equal("x2,y", Names())
        ' A name left empty is refused, not made ".ble".
        Answer = ""
        Pick("x2")
        Assert.Equal({"操作に失敗しました"}, Link("LinkRename"))
        Pick("y")
        Assert.Empty(Link("LinkDelete"))
        Assert.Equal("x2", Names())
        Using zip As ZipArchive = ZipFile.OpenRead(Path.Combine(dir, "set.zip"))
            ' The deleted y.blw is gone and z.txt is kept. The renamed entry comes after it, as
            ' x2.ble.
            Assert.Equal({"z.txt", "x2.ble"}, zip.Entries.Select(Function(en) en.FullName).ToArray())
        End Using
    End Sub

    <Fact>
    Public Sub ViewOptionsAreSavedAndReadAtTheNextStart()
        ShowFolder = False : DefaultDir = True
        Link("LinkViewOpt")
        ' With ShowFolder off, v1.2 is left out of the list. A new frmMain shows the same list,
        ' which means the setting was saved.
        Assert.Equal("b,a,set", Names())
        Using again As New frmMain()
            again.Show()
            Assert.Equal("b,a,set", String.Join(",", again.ListViewEx.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(1).Text)))
        End Using
        ShowFolder = True : DefaultDir = False
        Link("LinkViewOpt")
        Assert.Equal("b,a,set,v1.2", Names())
        Using key As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\ExampleSoft\BuildingEditor Professional\Startup")
            ' ShowFolder is stored as "1", and DefFolder is empty when the default folder option
            ' is off.
            Assert.Equal({"1", ""}, {CStr(key.GetValue("ShowFolder")), CStr(key.GetValue("DefFolder"))})
        End Using
        ' Started with no folder shown, the current folder chosen as the default is none.
        Using again As New frmMain()
            again.Show()
            DefaultDir = True
            ' Link only calls handlers on frm, so the handler of the second form is invoked
            ' directly.
            GetType(frmMain).GetMethod("LinkViewOpt_LinkClicked", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(again, {again, Nothing})
        End Using
        Using key As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\ExampleSoft\BuildingEditor Professional\Startup")
            Assert.Equal("", CStr(key.GetValue("DefFolder")))
        End Using
    End Sub

    <Fact>
    Public Sub ErrorPathsShowTheirMessages()
        Assert.Equal({"項目を選択してください"}, Link("LinkRun"))
        Assert.Equal({"項目を選択してください"}, Link("LinkDelete"))
        Pick("a", "b")
        Assert.Equal({"項目を一つだけ選択してください"}, Link("LinkRename"))
        Pick("v1.2")
        Assert.Equal({"フォルダの名前を変更することはできません"}, Link("LinkRename"))
        ' taken.ble is written after the listing, so renaming b to "taken" collides with it.
        File.WriteAllText(Path.Combine(dir, "taken.ble"), "")
        Answer = "taken"
        Pick("b")
        Assert.Equal({"ファイル名の変更に失敗しました"}, Link("LinkRename"))
        Answer = "v1.2"
        Assert.Equal({"同名のフォルダがすでに存在します"}, Link("LinkMakeDir"))
        ' strBE52 points to the fixture folder, where the editor, the updater and the help file do
        ' not exist.
        SetField("strBE52", dir & "\")
        Assert.Equal({"ファイルが見つかりません"}, Link("LinkBldEdit"))
        Assert.Equal({"ファイル wiseupdt.exe が見つかりません"}, Link("LinkUpdate"))
        Assert.Equal({"ヘルプファイルが見つかりません"}, Link("LinkHelp"))
        ' "/" is a root, so it has no upper folder.
        Open("/")
        Assert.Equal({"上位のフォルダを表示できません"}, Link("LinkUpperFolder"))
        ' An archive can be opened as the current folder, but a folder cannot be made inside it.
        Open(Path.Combine(dir, "set.zip"))
        Assert.Equal({"書庫ファイル内にフォルダを作成することはできません"}, Link("LinkMakeDir"))
        ' DeleteZipFile is called directly with an entry name that the archive lacks.
        Assert.Equal({"操作に失敗しました"}, Run("DeleteZipFile", "none.ble"))
        Open(Path.Combine(dir, "gone"))
        Assert.Equal({"現在のフォルダが指定されていません"}, Link("LinkMakeDir"))
        File.WriteAllText(Path.Combine(dir, "bad.zip"), "not an archive")
        ' The message for a corrupt archive comes from SearchFiles, so it is returned by Open.
        Assert.Equal({"無効な ZIP ファイルです"}, Open(Path.Combine(dir, "bad.zip")))
        Assert.False(frm.Visible)
    End Sub

End Class
