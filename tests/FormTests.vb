' Drives Form1 as the program joins it and as a user would. A MsgBox is closed by a Windows Forms
' Timer that finds the open message box form; its text is collected.
Public Class FormTests
    Implements IDisposable

    ''' <summary>
    ''' Every test gets its own folder under the temp path, and the random suffix keeps runs apart.
    ''' xUnit builds a new instance for each test, and Dispose deletes this folder when the test
    ''' ends.
    ''' </summary>
    Private ReadOnly Root As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "copylotw-" & Guid.NewGuid().ToString("N"))).FullName
    ''' <summary>
    ''' Some tests change the process's current directory, so the starting value is saved here to be
    ''' put back.
    ''' </summary>
    Private ReadOnly StartDirectory As String = Environment.CurrentDirectory

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The old directory is put back before Root is deleted, so later tests never resolve
        ' relative paths against a folder that no longer exists.
        Environment.CurrentDirectory = StartDirectory
        Directory.Delete(Root, True)
    End Sub

    ''' <summary>
    ''' Each file gets the text "isi " plus its relative name, creating any subfolders it needs. For
    ''' example, "certs/b.p12" gets the text "isi certs/b.p12", which lets a test tell copied files
    ''' apart. The folder is returned so calls can be nested.
    ''' </summary>
    Private Function MakeFiles(folder As String, ParamArray names() As String) As String
        For Each name In names
            Dim file = Path.Combine(folder, name)
            Directory.CreateDirectory(Path.GetDirectoryName(file))
            IO.File.WriteAllText(file, "isi " & name)
        Next
        Return folder
    End Function

    ''' <summary>
    ''' MsgBox blocks until closed, so the timer is started before the action and ticks inside the
    ''' modal loop. It reads each open message box's text from its private field, then closes the
    ''' box so the action can return. The texts come back in the order shown, and the list is empty
    ''' if no box opened.
    ''' </summary>
    Private Shared Function Messages(action As Action) As List(Of String)
        Dim texts As New List(Of String)
        Using closer As New Timer With {.Interval = 100}
            AddHandler closer.Tick,
                Sub()
                    ' ToList takes a snapshot so that closing a box does not change OpenForms
                    ' while it is being enumerated.
                    For Each box In Application.OpenForms.Cast(Of Form).Where(Function(f) f.GetType().Name = "MessageBoxForm").ToList()
                        texts.Add(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box))
                        box.Close()
                    Next
                End Sub
            closer.Start()
            action()
        End Using
        Return texts
    End Function

    ''' <summary>
    ''' Takes the first-column value of every row as a string; Convert.ToString turns Nothing into
    ''' an empty string.
    ''' </summary>
    Private Shared Function Names(grid As DataGridView) As String()
        Return grid.Rows.Cast(Of DataGridViewRow).Select(Function(r) Convert.ToString(r.Cells(0).Value)).ToArray()
    End Function

    Private Shared Sub ClickCell(grid As DataGridView, column As Integer, row As Integer)
        ' Calls the protected OnCellClick to raise CellClick as a real click would. Any exception
        ' from the form's handler arrives wrapped in a TargetInvocationException.
        GetType(DataGridView).GetMethod("OnCellClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(grid, {New DataGridViewCellEventArgs(column, row)})
    End Sub

    ' Timer1 ticks every 2 s; its first tick fills the drive label list.
    Private Shared Function WaitForDrives(form As Form1) As DataGridView
        Dim waited = Stopwatch.StartNew()
        ' Pumps messages so Timer1 can tick, for at most 5 s. After a timeout the grid is returned
        ' anyway and the test's assertions fail.
        While CType(form.Controls("LstDriveLabel"), ListBox).Items.Count = 0 AndAlso waited.ElapsedMilliseconds < 5000
            Application.DoEvents()
        End While
        Return form.Controls("DgvDrive")
    End Function

    Private Shared Function Cari(form As Form1, folder As String) As List(Of String)
        ' Puts the folder in the source box and clicks BtnCari; the messages that search shows are
        ' returned.
        form.Controls("TxtSourceFolder").Text = folder
        Return Messages(Sub() CType(form.Controls("BtnCari"), Button).PerformClick())
    End Function

    <Fact>
    Public Sub StartListsFilesOfDefaultFolder()
        ' With the current directory at Root, the C: tree built below is where the form is
        ' expected to find its default folder when shown.
        Environment.CurrentDirectory = Root
        MakeFiles(Path.Combine(Root, "C:", "Program Files (x86)", "TrustedQSL"), "a.p12", Path.Combine("certs", "b.p12"), Path.Combine("keys", "c.tq6"))
        Using form As New Form1
            form.Show()
            Dim p12 = Names(form.Controls("DGV_P12"))
            ' Two p12 files are expected because the one in certs must be found too, so the search
            ' looks into subfolders.
            Assert.Equal(2, p12.Length)
            Assert.Contains(p12, Function(n) n.EndsWith("a.p12"))
            Assert.Contains(p12, Function(n) n.EndsWith(Path.Combine("certs", "b.p12")))
            Assert.Single(Names(form.Controls("DGV_TQ6")), Function(n) n.EndsWith(Path.Combine("keys", "c.tq6")))
        End Using
    End Sub

    <Fact>
    Public Sub TimerTickListsDrives()
        Using form As New Form1
            form.Show()
            Dim grid = WaitForDrives(form)
            Dim labels As ListBox = form.Controls("LstDriveLabel")
            Dim drives = DriveInfo.GetDrives()
            ' The drive grid holds each drive's root in DriveInfo order, and the label list has
            ' one entry per drive.
            Assert.Equal(drives.Select(Function(d) d.RootDirectory.ToString()), Names(grid))
            Assert.Equal(drives.Length, labels.Items.Count)
            Assert.Contains("/ - HD - /", labels.Items.Cast(Of String))
        End Using
    End Sub

    <Fact>
    Public Sub DriveClickSetsTargetDrive()
        Using form As New Form1
            form.Show()
            Dim grid = WaitForDrives(form)
            ' Clicking column 0 of the last row should copy that drive's root into
            ' TxtSelectedDrive.
            ClickCell(grid, 0, grid.Rows.Count - 1)
            Assert.Equal(DriveInfo.GetDrives().Last().RootDirectory.ToString(), form.Controls("TxtSelectedDrive").Text)
        End Using
    End Sub

    <Fact>
    Public Sub NameClickShowsPathAndOpensIt()
        Dim folder = MakeFiles(Root, "a.p12", "b.tq6")
        Using form As New Form1
            form.Show()
            Cari(form, folder)
            For Each grid As DataGridView In {form.Controls("DGV_P12"), form.Controls("DGV_TQ6")}
                ' Clicking the second column (the tick box) must show no message.
                Assert.Empty(Messages(Sub() ClickCell(grid, 1, 0)))
                Dim opened As Exception = Nothing
                Dim shown = Messages(Sub()
                                         Try
                                             ClickCell(grid, 0, 0)
                                         Catch ex As TargetInvocationException
                                             opened = ex.InnerException
                                         End Try
                                     End Sub)
                ' The message joins the folder and the row's name with a backslash on every
                ' platform.
                Assert.Equal({folder & "\" & grid.Rows(0).Cells(0).Value}, shown)
                ' Under Mono, the desktop's part of Process.Start refuses the document.
                Assert.IsType(Of ComponentModel.Win32Exception)(opened)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub CariListsRelativeNamesAndReplacesRows()
        Dim first = MakeFiles(Path.Combine(Root, "first"), "b.p12", Path.Combine("certs", "a.p12"), Path.Combine("keys", "c.tq6"))
        Dim second = MakeFiles(Path.Combine(Root, "second"), "d.tq6")
        Using form As New Form1
            form.Show()
            Assert.Empty(Cari(form, first))
            ' Names are relative to the searched folder. Sorting by length drops any dependence on
            ' the order files are found.
            Assert.Equal({"b.p12", Path.Combine("certs", "a.p12")}, Names(form.Controls("DGV_P12")).OrderBy(Function(n) n.Length))
            Assert.Equal({Path.Combine("keys", "c.tq6")}, Names(form.Controls("DGV_TQ6")))
            ' The second search shows no message because it finds a tq6, and it replaces the rows
            ' of both grids instead of adding to them.
            Assert.Empty(Cari(form, second))
            Assert.Empty(Names(form.Controls("DGV_P12")))
            Assert.Equal({"d.tq6"}, Names(form.Controls("DGV_TQ6")))
        End Using
    End Sub

    <Fact>
    Public Sub CariMessages()
        Using form As New Form1
            form.Show()
            ' A folder with neither file type gives this message.
            Assert.Equal({"Pada folder tersebut tidak ditemukan file p12 atau tq6"}, Cari(form, MakeFiles(Root, "catatan.txt")))
            Environment.CurrentDirectory = Root
            MakeFiles(Path.Combine(Root, "C:", "Program Files (x86)", "TrustedQSL"), "c.tq6")
            ' Typing the default path as a literal string gives this message instead of a listing,
            ' even though a tq6 exists under it.
            Assert.Equal({"Teks Folder LOTW harus sama persis dengan aslinya"}, Cari(form, "C:\Program Files (x86)\TrustedQSL"))
        End Using
    End Sub

    <Fact>
    Public Sub CopyCopiesTickedFiles()
        Dim source = MakeFiles(Path.Combine(Root, "lotw"), "b.p12", Path.Combine("certs", "a.p12"), Path.Combine("keys", "c.tq6"), "d.tq6")
        Dim target = Path.Combine(Root, "backup")
        Using form As New Form1
            form.Show()
            Cari(form, source)
            For Each grid As DataGridView In {form.Controls("DGV_P12"), form.Controls("DGV_TQ6")}
                For Each row As DataGridViewRow In grid.Rows
                    ' Only rows in subfolders are ticked, here certs/a.p12 and keys/c.tq6.
                    If CStr(row.Cells(0).Value).Contains(Path.DirectorySeparatorChar) Then row.Cells(1).Value = True
                Next
            Next
            form.Controls("TxtSelectedDrive").Text = "/"
            ' The target folder loses its leading "/" because the drive field already supplies it,
            ' e.g. "/tmp/copylotw-x/backup" becomes "tmp/copylotw-x/backup".
            form.Controls("TxtTargetFolder").Text = target.Substring(1)
            Assert.Equal({"Proses selesai"}, Messages(Sub() CType(form.Controls("BtnCopy"), Button).PerformClick()))
        End Using
        Assert.Equal("isi " & Path.Combine("certs", "a.p12"), IO.File.ReadAllText(Path.Combine(target, "certs", "a.p12")))
        Assert.Equal("isi " & Path.Combine("keys", "c.tq6"), IO.File.ReadAllText(Path.Combine(target, "keys", "c.tq6")))
        ' Only the two ticked files are copied, each keeping its relative subfolder.
        Assert.Equal(2, Directory.GetFiles(target, "*", SearchOption.AllDirectories).Length)
    End Sub

    <Fact>
    Public Sub CopyNeedsDriveAndFolder()
        Dim source = MakeFiles(Path.Combine(Root, "lotw"), "a.p12")
        Using form As New Form1
            form.Show()
            Cari(form, source)
            CType(form.Controls("DGV_P12"), DataGridView).Rows(0).Cells(1).Value = True
            Environment.CurrentDirectory = Root
            ' Only one of the two fields is filled on each pass, and either alone must be
            ' rejected.
            For Each filled In {"TxtSelectedDrive", "TxtTargetFolder"}
                form.Controls("TxtSelectedDrive").Text = ""
                form.Controls("TxtTargetFolder").Text = ""
                ' Each value would be valid if the other field were filled as well.
                form.Controls(filled).Text = If(filled = "TxtSelectedDrive", Root & "/", "backup")
                Assert.Equal({"Target Drive dan Folder tujuan harus diisi"}, Messages(Sub() CType(form.Controls("BtnCopy"), Button).PerformClick()))
            Next
        End Using
        ' Only the source a.p12 remains under Root, which shows that neither rejected copy wrote
        ' anything.
        Assert.Single(Directory.GetFiles(Root, "*", SearchOption.AllDirectories))
    End Sub
End Class
