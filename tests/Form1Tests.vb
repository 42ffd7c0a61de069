' Drives the real Form1 as a user does; a timer closes each box that the form opens and keeps its caption.
Public Class Form1Tests
    Implements IDisposable

    ''' <summary>
    ''' A fresh random folder under the temp path gives each test its own empty directory, because
    ''' xUnit builds a new instance of this class for every test and disposes it afterwards.
    ''' </summary>
    Private ReadOnly strFolder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    Private ReadOnly frmMain As New Form1()
    Private ReadOnly lstCaptions As New List(Of String)
    ''' <summary>
    ''' The 300 ms ticks are still handled while a modal box runs its own message loop, so a blocked
    ''' PerformClick call can return once the box is closed.
    ''' </summary>
    Private WithEvents tmrClose As New Timer With {.Interval = 300}

    Public Sub New()
        Directory.CreateDirectory(strFolder)
        frmMain.Show()
        tmrClose.Start()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        tmrClose.Dispose()
        frmMain.Dispose()
        Directory.Delete(strFolder, True)
    End Sub

    Private Sub tmrClose_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles tmrClose.Tick
        ' The newest entry in OpenForms is treated as the open box; when only the main form is
        ' open, the tick does nothing.
        Dim frmBox As Form = Application.OpenForms(Application.OpenForms.Count - 1)
        If frmBox IsNot frmMain Then
            lstCaptions.Add(frmBox.Text)
            frmBox.Close()
        End If
    End Sub

    Private Sub MakeFiles(ByVal ParamArray strNames() As String)
        For Each strName As String In strNames
            File.WriteAllText(Path.Combine(strFolder, strName), strName)
        Next
    End Sub

    Private Function FilesOnDisk() As String()
        Dim strNames() As String = Directory.GetFiles(strFolder).Select(Function(f) Path.GetFileName(f)).ToArray()
        ' An ordinal sort makes comparisons independent of enumeration order; for example,
        ' "Episode 1.(DVD).txt" sorts before "My Show.txt" because 'E' is below 'M'.
        Array.Sort(strNames, StringComparer.Ordinal)
        Return strNames
    End Function

    Private Function ListedFiles() As String()
        Dim strNames() As String = frmMain.lstFiles.Items.Cast(Of String)().ToArray()
        Array.Sort(strNames, StringComparer.Ordinal)
        Return strNames
    End Function

    Private Sub DoIt(ByVal strPath As String)
        frmMain.txtDirectoryPath.Text = strPath
        ' PerformClick runs the click handler synchronously, so the asserts that follow see the
        ' finished result.
        frmMain.cmdDoIt.PerformClick()
    End Sub

    <Fact>
    Public Sub BrowseListsTheFolderFiles()
        MakeFiles("a.txt", "b.txt")
        frmMain.FolderBrowserDialog1.SelectedPath = strFolder
        frmMain.cmdBrowse.PerformClick()
        ' Exactly one box is expected, and the path and listing come from the SelectedPath set
        ' before the click.
        Assert.Equal(1, lstCaptions.Count)
        Assert.Equal(strFolder, frmMain.txtDirectoryPath.Text)
        Assert.Equal({Path.Combine(strFolder, "a.txt"), Path.Combine(strFolder, "b.txt")}, ListedFiles())
    End Sub

    <Fact>
    Public Sub DoItRenamesEveryFile()
        ' Expected trace: "My_Show[rip].txt" loses its underscore and "[rip]" to give "My
        ' Show.txt", while "Ep_1.(DVD).txt" becomes "Episode 1.(DVD).txt" and keeps "(DVD)"
        ' because ckDVD is left unchecked.
        MakeFiles("My_Show[rip].txt", "Ep_1.(DVD).txt")
        frmMain.ckUnderscore.Checked = True
        frmMain.ckMiscText.Checked = True
        frmMain.txtMiscText.Text = "[rip]"
        frmMain.ckReplaceOneWithTwo.Checked = True
        frmMain.txtOne.Text = "Ep"
        frmMain.txtTwo.Text = "Episode"
        DoIt(strFolder)
        Assert.Equal({"Episode 1.(DVD).txt", "My Show.txt"}, FilesOnDisk())
        Assert.Equal({strFolder & "\Episode 1.(DVD).txt", strFolder & "\My Show.txt"}, ListedFiles())
        Assert.Equal({"FileRenameTool"}, lstCaptions)
    End Sub

    <Fact>
    Public Sub DoItTakesOutDVD()
        MakeFiles("Movie.(DVD).avi", "Show.(DVD).Part1.avi", "Other.avi")
        frmMain.ckDVD.Checked = True
        DoIt(strFolder)
        Assert.Equal({"Movie.avi", "Other.avi", "Show.Part1.avi"}, FilesOnDisk())
        Assert.Equal({strFolder & "\Movie.avi", strFolder & "\Other.avi", strFolder & "\Show.Part1.avi"}, ListedFiles())
    End Sub

    <Fact>
    Public Sub DoItPutsOneSpaceOnEitherSideOfTheDash()
        ' Each dash ends up with exactly one space on each side, except "-i.txt", whose leading
        ' dash is expected to get only the space after it.
        MakeFiles("a-b.txt", "c -d.txt", "e- f.txt", "g - h.txt", "-i.txt")
        frmMain.ckAddSpaces.Checked = True
        DoIt(strFolder)
        Assert.Equal({"- i.txt", "a - b.txt", "c - d.txt", "e - f.txt", "g - h.txt"}, FilesOnDisk())
    End Sub

    <Fact>
    Public Sub DoItTrimsTheTrailingBackslashAndIgnoresBlankTexts()
        MakeFiles("a  b.txt")
        frmMain.ckMiscText.Checked = True
        frmMain.txtMiscText.Text = "  "
        frmMain.ckReplaceOneWithTwo.Checked = True
        frmMain.txtOne.Text = " "
        frmMain.txtTwo.Text = "x"
        ' The trailing backslash is expected to be stripped from the text box, and the blank texts
        ' must leave the double space in "a  b.txt" untouched.
        DoIt(strFolder & "\")
        Assert.Equal(strFolder, frmMain.txtDirectoryPath.Text)
        Assert.Equal({"a  b.txt"}, FilesOnDisk())
        Assert.Equal({"FileRenameTool"}, lstCaptions)
    End Sub

    <Fact>
    Public Sub DoItStopsAtTheFirstError()
        ' Both names become "ab.txt": the first file processed is renamed, the second clashes.
        MakeFiles("#ab.txt", "a#b.txt")
        frmMain.ckMiscText.Checked = True
        frmMain.txtMiscText.Text = "#"
        ' Whichever file is processed first is renamed; the other keeps its name, so the disk
        ' still holds two files while the list shows only the renamed one.
        DoIt(strFolder)
        Assert.Equal({"Error"}, lstCaptions)
        Assert.Equal({strFolder & "\ab.txt"}, ListedFiles())
        Assert.Contains("ab.txt", FilesOnDisk())
        Assert.Equal(2, FilesOnDisk().Length)

        ' The captions are cleared so that the next assert counts only boxes opened by the
        ' empty-path run.
        lstCaptions.Clear()
        DoIt("")
        Assert.Equal({"Error"}, lstCaptions)
        Assert.Equal(2, FilesOnDisk().Length)
    End Sub

End Class
