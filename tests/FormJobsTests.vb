Imports System.IO
Imports System.Reflection
Imports Xunit

''' <summary>
''' Drives a shown frmModifyDbid_ALM through its own controls, on dbid.xml files written to a
''' temporary folder, and reads the results back from disk or from the controls.
''' </summary>
Public Class FormJobsTests
    Implements IDisposable

    Private Shared ReadOnly Names As String() = {"PROJECT_NAME", "DB_TYPE", "DESCRIPTION", "DB_CONNSTR_FORMAT",
        "DB_NATIVE_AUTHENTICATION", "DB_NAME", "DBSERVER_NAME", "DB_USER_PASS", "PR_HAS_VCSDB", "PHYSICAL_DIRECTORY",
        "USERS_QUOTA", "PR_IS_ACTIVE", "SAQ_IS_ACTIVE", "VM_REPOSITORY", "PR_LANGUAGE", "PROJECT_TYPE", "IS_TEMPLATE",
        "PROJECT_UID", "PR_IS_UNICODE", "PR_SMART_REPOSITORY_ENABLED", "PR_IS_QPM_AUTO_CALC_ENABLED"}

    ''' <summary>
    ''' Each test gets a new instance under xUnit, so each test works in its own randomly named
    ''' folder and with its own form, and no files leak between tests.
    ''' </summary>
    Private ReadOnly root As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    ''' <summary>
    ''' The form is created with the test instance, and the constructor shows it, so each test
    ''' starts with a fresh form and no folder chosen.
    ''' </summary>
    Private ReadOnly form As New frmModifyDbid_ALM

    Public Sub New()
        Directory.CreateDirectory(root)
        ' The form is shown before any test drives it, so its controls exist on screen the way a
        ' user would meet them.
        form.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
        ' The folder is deleted recursively, which also removes backups and stray files the tests
        ' wrote.
        Directory.Delete(root, True)
    End Sub

    ''' <summary>Writes folder/dbid.xml with every element valued "tag" & "_" & its name, and returns its path.</summary>
    Private Function WriteDbid(folder As String, tag As String, physical As String, Optional omit As String = "") As String
        Dim dir = Path.Combine(root, folder)
        Directory.CreateDirectory(dir)
        Dim doc As New XElement("ProjectDescription")
        For Each name In Names
            ' When omit names an element, that element is left out entirely rather than written
            ' empty. PHYSICAL_DIRECTORY takes the given path unchanged so tests control its
            ' prefix. For example, tag "a" gives DB_NAME the value "a_DB_NAME".
            If name <> omit Then doc.Add(New XElement(name, If(name = "PHYSICAL_DIRECTORY", physical, tag & "_" & name)))
        Next
        Dim file = Path.Combine(dir, "dbid.xml")
        doc.Save(file)
        Return file
    End Function

    Private Shared Function ReadValue(file As String, name As String) As String
        ' Element returns Nothing for a missing name, so callers only read elements they know the
        ' file holds.
        Return XDocument.Load(file).Root.Element(name).Value
    End Function

    Private Function Boxes() As String()
        ' Looks up each box by name as "txt" plus the element name among grpDbid's controls, in
        ' Names order. The result lines up index by index with the values WriteDbid wrote.
        Return Names.Select(Function(n) form.grpDbid.Controls("txt" & n).Text).ToArray()
    End Function

    ''' <summary>
    ''' Walks the tree depth-first, yielding each node before its descendants, so searches reach
    ''' nested folders at any depth.
    ''' </summary>
    Private Iterator Function AllNodes(nodes As TreeNodeCollection) As IEnumerable(Of TreeNode)
        For Each node As TreeNode In nodes
            Yield node
            For Each child In AllNodes(node.Nodes)
                Yield child
            Next
        Next
    End Function

    Private Function NodeOf(tag As String) As TreeNode
        ' File nodes carry the full file path in Tag and folder nodes the folder path. First
        ' throws when no node matches, so a missing node fails the test.
        Return AllNodes(form.tvwDirectory.Nodes).First(Function(n) CStr(n.Tag) = tag)
    End Function

    ''' <summary>Presses the named button of the next dialog that opens over the form, as a user would.</summary>
    Private Sub Answer(button As String)
        ' The timer must be started before the click that opens a modal dialog, because that click
        ' does not return until the dialog closes. The timer then fires while the dialog is open.
        ' It keeps trying every 200 ms until a matching button appears.
        Dim timer As New Timer With {.Interval = 200}
        AddHandler timer.Tick,
            Sub()
                ' The open forms are copied to a list first, because pressing a button can close a
                ' form while the loop is still running. The form under test is skipped.
                For Each dialog In Application.OpenForms.Cast(Of Form)().Where(Function(f) f IsNot form).ToList()
                    ' The "&" is removed before comparing, so a caption with a mnemonic such as
                    ' "&Yes" still matches "Yes".
                    Dim found = AllControls(dialog.Controls).OfType(Of Button)().FirstOrDefault(Function(b) b.Text.Replace("&", "") = button)
                    If found IsNot Nothing Then
                        ' The timer is disposed before the click, so the answer is given only
                        ' once.
                        timer.Dispose()
                        found.PerformClick()
                        Return
                    End If
                Next
            End Sub
        timer.Start()
    End Sub

    Private Shared Iterator Function AllControls(controls As Control.ControlCollection) As IEnumerable(Of Control)
        For Each c As Control In controls
            Yield c
            For Each child In AllControls(c.Controls)
                Yield child
            Next
        Next
    End Function

    ''' <summary>Chooses the temporary folder through "..." and its folder dialog.</summary>
    Private Sub ChooseRoot()
        ' SelectedPath is preset so that pressing OK hands the temporary folder back to the form.
        form.FolderBrowserDialog1.SelectedPath = root
        Answer("OK")
        form.btnDirectory.PerformClick()
    End Sub

    ''' <summary>Writes P1/dbid.xml, chooses the folder, selects the file and edits DB_NAME.</summary>
    Private Function SelectFileAndEdit() As String
        Dim file = WriteDbid("P1", "a", "D:\repo\qc\P1")
        ChooseRoot()
        form.tvwDirectory.SelectedNode = NodeOf(file)
        form.txtDB_NAME.Text = "edited"
        Return file
    End Function

    Private Shared Function Backups(file As String) As String()
        Return Directory.GetFiles(Path.GetDirectoryName(file), "*_backup_dbid.xml")
    End Function

    <Fact>
    Public Sub Start_CreatesMainFormWithItsResources()
        ' The main form is created through the application's own OnCreateMainForm and MainForm
        ' members. These are reached by reflection because they are not public, and no message
        ' loop is started.
        Dim app As New ModifyDbid_ALM.My.MyApplication
        GetType(ModifyDbid_ALM.My.MyApplication).GetMethod("OnCreateMainForm", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(app, Nothing)
        Dim main = DirectCast(GetType(ModifyDbid_ALM.My.MyApplication).GetProperty("MainForm", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(app), frmModifyDbid_ALM)
        main.Show()
        Assert.Equal("ModifyDbid_ALM", main.Text)
        Assert.Equal(3, main.ImageList1.Images.Count)
        Assert.Contains("\qc", main.lblNote.Text)
        ' The form's icon is compared with a blank form's default icon, which shows that the form
        ' sets its own icon.
        Using blank As New Form
            Assert.NotSame(blank.Icon, main.Icon)
        End Using
        main.Close()
    End Sub

    <Fact>
    Public Sub ChooseFolder_FillsPathAndEnablesBothGroups()
        WriteDbid("P1", "a", "D:\repo\qc\P1")
        ' Both groups stay disabled until a folder has been chosen.
        Assert.False(form.grpDbid.Enabled)
        ChooseRoot()
        Assert.Equal(root, form.txtPath.Text)
        Assert.True(form.grpDbid.Enabled)
        Assert.True(form.grpGlobal.Enabled)
        Assert.Single(AllNodes(form.tvwDirectory.Nodes), Function(n) n.Text = "dbid.xml")
    End Sub

    <Fact>
    Public Sub Scan_ListsEachDbidXmlAndSkipsReservedFolders()
        ' Only these two files should be listed. One is directly under the root and one is nested
        ' under "deep".
        Dim kept = {WriteDbid("P1", "a", "x"), WriteDbid(Path.Combine("deep", "P2"), "b", "x")}
        ' ProjRep, sa and productData are skipped at the top level, and the nested "deep\sa" shows
        ' that "sa" is also skipped below the top level.
        For Each skipped In {"ProjRep", "sa", "productData", Path.Combine("deep", "sa", "P3")}
            WriteDbid(skipped, "c", "x")
        Next
        ' The assertions below let only nodes with the text "dbid.xml" carry image 2, and they
        ' expect the tags of those nodes to equal the kept paths exactly.
        File.WriteAllText(Path.Combine(root, "P1", "other.xml"), "<x/>")
        File.WriteAllText(Path.Combine(root, "P1", "DBID.XML"), "<x/>")
        ' Setting the path text directly, without the folder dialog, is enough to start the scan.
        ' The test expects it to have finished by the next line.
        form.txtPath.Text = root
        Assert.Equal("Search complete!!!", form.sbMainStatus.Text)
        Assert.Single(form.tvwDirectory.Nodes(0).Nodes)
        Dim found = AllNodes(form.tvwDirectory.Nodes).Where(Function(n) n.Text = "dbid.xml").Select(Function(n) CStr(n.Tag))
        Assert.Equal(kept.OrderBy(Function(s) s), found.OrderBy(Function(s) s))
        ' Every dbid.xml node shows image 2 and every other node shows image 0.
        Assert.All(AllNodes(form.tvwDirectory.Nodes), Sub(n) Assert.Equal(If(n.Text = "dbid.xml", 2, 0), n.ImageIndex))
    End Sub

    <Fact>
    Public Sub ViewFile_FillsBoxesAndFolderClearsThem_AndAMissingElementReadsEmpty()
        Dim windows = WriteDbid("P1", "a", "D:\repo\qc\P1")
        Dim unix = WriteDbid("P2", "b", "/opt/repo/qc/P2")
        Dim broken = WriteDbid("P3", "c", "x", omit:="PHYSICAL_DIRECTORY")
        ChooseRoot()
        form.tvwDirectory.SelectedNode = NodeOf(windows)
        ' The boxes take the file's values, and the file path is shown as the group caption.
        Assert.Equal(Names.Select(Function(n) If(n = "PHYSICAL_DIRECTORY", "D:\repo\qc\P1", "a_" & n)), Boxes())
        Assert.Equal(windows, form.grpDbid.Text)
        ' A drive-letter path is reported as "Windows FS", while the slash path below is reported
        ' as "Unix FS".
        Assert.Equal("Windows FS", form.lblOSType.Text)
        Assert.True(form.btnApplySingle.Enabled AndAlso form.btnResetSingle.Enabled)

        ' Selecting a folder node empties every box and disables the single-file buttons.
        form.tvwDirectory.SelectedNode = NodeOf(Path.Combine(root, "P1"))
        Assert.All(Boxes(), Sub(b) Assert.Equal("", b))
        Assert.False(form.btnApplySingle.Enabled OrElse form.btnResetSingle.Enabled)

        form.tvwDirectory.SelectedNode = NodeOf(unix)
        Assert.Equal("Unix FS", form.lblOSType.Text)

        ' None of the last file's values stay, neither for the missing element nor after it.
        form.tvwDirectory.SelectedNode = NodeOf(broken)
        Assert.Equal(Names.Select(Function(n) If(n = "PHYSICAL_DIRECTORY", "", "c_" & n)), Boxes())
    End Sub

    <Fact>
    Public Sub ApplyFile_WritesBackupOfValuesAsReadThenTheEdits()
        Dim file = SelectFileAndEdit()
        form.btnApplySingle.PerformClick()

        Dim backup = Assert.Single(Backups(file))
        Dim stub = Path.GetFileName(backup).Replace("_backup_dbid.xml", "")
        ' The backup name has a four-digit group followed by six underscore-separated groups of
        ' one to three digits, for example "1234_1_22_333_4_5_6".
        Assert.Matches("^\d{4}(_\d{1,3}){6}$", stub)
        ' The backup holds the values as they were read, not the edit typed into the box.
        Assert.Equal("a_DB_NAME", ReadValue(backup, "DB_NAME"))
        Assert.Equal("edited", ReadValue(file, "DB_NAME"))
        Assert.Equal("a_DB_TYPE", ReadValue(file, "DB_TYPE"))
        Assert.Equal("Backup file: " & stub & "_backup_dbid.xml saved! and dbid.xml saved!", form.sbMainStatus.Text)
    End Sub

    <Fact>
    Public Sub ResetFile_DiscardsEdits()
        Dim file = SelectFileAndEdit()
        form.txtPHYSICAL_DIRECTORY.Text = "edited"
        ' Reset reloads the boxes from the file, so every edit is discarded, including the edit to
        ' PHYSICAL_DIRECTORY.
        form.btnResetSingle.PerformClick()
        Assert.Equal("a_DB_NAME", form.txtDB_NAME.Text)
        Assert.Equal("D:\repo\qc\P1", form.txtPHYSICAL_DIRECTORY.Text)
    End Sub

    <Fact>
    Public Sub ApplyGlobal_AsksThenRewritesEveryFileWithTheFilledValues()
        ' The three files cover a Windows path, a nested path with a Default segment, and a Unix
        ' path in a file missing one element.
        Dim files = {WriteDbid("P1", "a", "D:\repo\qc\P1"), WriteDbid(Path.Combine("deep", "P2"), "b", "E:\old\qc\Default\P2"),
                     WriteDbid("P3", "c", "/old/qc/P3", omit:="PR_SMART_REPOSITORY_ENABLED")}
        ChooseRoot()
        form.radWinToUx.Checked = True
        form.txtDB_TYPEGlobal.Text = "ORACLE"
        form.txtPHYSICAL_DIRECTORYGlobal.Text = "/opt/repo"
        ' Global boxes that have a value are marked "Will Change", and empty ones get no mark.
        Assert.Equal("Will Change", form.lblDB_TYPEGlobalChange.Text)
        Assert.Equal("", form.lblDB_USER_PASSGlobalChange.Text)
        Assert.True(form.btnApplyAllGlobal.Enabled)

        ' Answering No writes nothing, not even a backup.
        Answer("No")
        form.btnApplyAllGlobal.PerformClick()
        Assert.All(files, Sub(f) Assert.Empty(Backups(f)))

        Answer("Yes")
        form.btnApplyAllGlobal.PerformClick()
        Assert.All(files, Sub(f) Assert.Single(Backups(f)))
        Assert.Equal({"ORACLE", "ORACLE", "ORACLE"}, files.Select(Function(f) ReadValue(f, "DB_TYPE")))
        Assert.Equal({"a_DB_TYPE", "b_DB_TYPE", "c_DB_TYPE"}, files.Select(Function(f) ReadValue(Backups(f)(0), "DB_TYPE")))
        ' A global box left empty leaves that element's value untouched in every file.
        Assert.Equal({"a_DB_USER_PASS", "b_DB_USER_PASS", "c_DB_USER_PASS"}, files.Select(Function(f) ReadValue(f, "DB_USER_PASS")))
        ' The file missing an element keeps its own value after it, in the backup and in the file.
        Assert.Equal({"c_PR_IS_QPM_AUTO_CALC_ENABLED", "c_PR_IS_QPM_AUTO_CALC_ENABLED"},
                     {Backups(files(2))(0), files(2)}.Select(Function(f) ReadValue(f, "PR_IS_QPM_AUTO_CALC_ENABLED")))
        ' The part of each path before "qc" is replaced by the new prefix, and the rest is kept
        ' with "/" separators. For example, "E:\old\qc\Default\P2" becomes
        ' "/opt/repo/qc/Default/P2", and the already Unix "/old/qc/P3" becomes "/opt/repo/qc/P3".
        Assert.Equal({"/opt/repo/qc/P1", "/opt/repo/qc/Default/P2", "/opt/repo/qc/P3"}, files.Select(Function(f) ReadValue(f, "PHYSICAL_DIRECTORY")))

        ' Back to Windows: the Unix paths written above get their prefix swapped as well.
        form.txtPHYSICAL_DIRECTORYGlobal.Text = "W:\new"
        form.radUxToWin.Checked = True
        Answer("Yes")
        form.btnApplyAllGlobal.PerformClick()
        ' In the reverse direction the separators become "\". For example,
        ' "/opt/repo/qc/Default/P2" becomes "W:\new\qc\Default\P2".
        Assert.Equal({"W:\new\qc\P1", "W:\new\qc\Default\P2", "W:\new\qc\P3"}, files.Select(Function(f) ReadValue(f, "PHYSICAL_DIRECTORY")))
    End Sub

    <Fact>
    Public Sub ResetGlobal_EmptiesBoxesClearsMarksAndDisablesApply()
        ChooseRoot()
        form.txtDB_TYPEGlobal.Text = "ORACLE"
        form.txtDB_USER_PASSGlobal.Text = "pw"
        form.btnResetGlobal.PerformClick()
        Dim globals = {form.txtDB_TYPEGlobal, form.txtDB_CONNSTR_FORMATGlobal, form.txtDB_NATIVE_AUTHENTICATIONGlobal,
                       form.txtDBSERVER_NAMEGlobal, form.txtDB_USER_PASSGlobal, form.txtPHYSICAL_DIRECTORYGlobal}
        Assert.All(globals, Sub(t) Assert.Equal("", t.Text))
        Assert.Equal("", form.lblDB_TYPEGlobalChange.Text)
        Assert.Equal("", form.lblDB_USER_PASSGlobalChange.Text)
        ' After a reset, nothing is left to apply, so the global apply button is disabled.
        Assert.False(form.btnApplyAllGlobal.Enabled)
    End Sub

    <Fact>
    Public Sub Exit_ClosesTheWindow()
        form.btnExit.PerformClick()
        ' Closing a form that was shown without a dialog also disposes it, which is what
        ' IsDisposed checks.
        Assert.True(form.IsDisposed)
    End Sub

    <Fact>
    Public Sub EvaluatePhysicalDirectory_ReturnsThePrefixBeforeTheLastQc()
        ' The private method is called by reflection on this form instance, so it reads the form's
        ' current labels and option buttons.
        Dim evaluate = Function(physical As String) CStr(GetType(frmModifyDbid_ALM).GetMethod("Evaluate_PHYSICAL_DIRECTORY", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(form, {physical}))
        form.lblOSType.Text = "Windows FS"
        ' The cut is made at the last "\qc", so an earlier "qc" in the path stays in the prefix.
        ' For example, "D:\repo\qc\x\qc\P1" gives "D:\repo\qc\x".
        Assert.Equal("D:\repo\qc\x", evaluate("D:\repo\qc\x\qc\P1"))
        form.lblOSType.Text = "Unix FS"
        form.radWinToUx.Checked = True
        Assert.Equal("/opt/repo", evaluate("/opt/repo/qc/P1"))
        ' A path with no qc segment returns an empty string and reports a format error in the
        ' status bar.
        Assert.Equal("", evaluate("/opt/repo/P1"))
        Assert.StartsWith("Repository format error.", form.sbMainStatus.Text)
    End Sub
End Class
