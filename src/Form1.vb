''' <summary>
''' Renames the files directly inside a chosen folder by applying the text edits picked with the
''' check boxes to each file name. Browse fills the path box from a folder dialog and lists that
''' folder's files. Do It strips one trailing backslash from the path and calls RenameFiles, which
''' relies on the path having no trailing separator when it cuts names out of full paths and builds
''' the new targets. The path text box is the state the two buttons share, and the list box is
''' cleared and refilled with the renamed paths.
''' </summary>
Public Class Form1

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub cmdBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBrowse.Click
        Dim strCurrentFile As String
        With FolderBrowserDialog1
            .ShowDialog()
            txtDirectoryPath.Text = .SelectedPath
        End With
        ' Nothing is listed when the dialog leaves the path empty.
        If txtDirectoryPath.Text = "" Then Exit Sub
        Dim strFiles() As String = System.IO.Directory.GetFiles(txtDirectoryPath.Text)
        lstFiles.Items.Clear()
        For Each strCurrentFile In strFiles
            lstFiles.Items.Add(strCurrentFile)
        Next
    End Sub

    Private Sub cmdDoIt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDoIt.Click
        ' Only one trailing backslash is removed, so the later joins insert exactly one separator.
        If Len(txtDirectoryPath.Text) > 0 AndAlso Mid(txtDirectoryPath.Text, Len(txtDirectoryPath.Text), 1) = _
            "\" Then
            txtDirectoryPath.Text = Mid(txtDirectoryPath.Text, 1, _
                Len(txtDirectoryPath.Text) - 1)
        End If
        RenameFiles()
    End Sub

    Private Sub RenameFiles()
        ' Any failure jumps to the handler and ends the loop, and files already moved keep their
        ' new names.
        On Error GoTo HandleErrors
        ' A drive root such as "C:\" is trimmed to "C:", which alone names that drive's current
        ' folder, so the listing puts its backslash back.
        Dim strFiles() As String = System.IO.Directory.GetFiles(txtDirectoryPath.Text & _
            IIf(txtDirectoryPath.Text.EndsWith(":"), "\", ""))
        Dim strCurrentFile As String
        lstFiles.Items.Clear()
        For Each strCurrentFile In strFiles
            Dim strPath As String
            strPath = txtDirectoryPath.Text
            Dim strCurFile As String
            ' Skips the folder path and its separator: for folder "C:\Tmp" (6 chars),
            ' "C:\Tmp\a_b.txt" starts at character 8, giving "a_b.txt".
            strCurFile = Mid(strCurrentFile, Len(txtDirectoryPath.Text) + 2)
            If ckUnderscore.CheckState = CheckState.Checked Then
                strCurFile = Replace(strCurFile, "_", " ")
            End If
            If ckDVD.CheckState = CheckState.Checked Then
                strCurFile = Replace(strCurFile, ".(DVD).", ".")
            End If
            Dim intIndex As Integer
            If ckAddSpaces.CheckState = CheckState.Checked Then
                ' Only the first hyphen is tested, but each Replace spaces every hyphen:
                ' "Band-Song" becomes "Band -Song", then "Band - Song".
                intIndex = InStr(strCurFile, "-")
                If intIndex > 0 Then
                    If intIndex > 1 AndAlso Mid(strCurFile, intIndex - 1, 1) <> " " Then
                        strCurFile = Replace(strCurFile, "-", " -")
                    End If
                    intIndex = InStr(strCurFile, "-")
                    If Mid(strCurFile, intIndex + 1, 1) <> " " Then
                        strCurFile = Replace(strCurFile, "-", "- ")
                    End If
                End If
            End If

            If ckMiscText.CheckState = CheckState.Checked And Trim(txtMiscText.Text) <> "" Then
                strCurFile = Replace(strCurFile, txtMiscText.Text, "")
            End If

            If ckReplaceOneWithTwo.CheckState = CheckState.Checked And Trim(txtOne.Text) <> "" Then
                strCurFile = Replace(strCurFile, txtOne.Text, txtTwo.Text)
            End If

            ' File.Move throws if a file with the target name already exists, which ends the run
            ' through the handler.
            System.IO.File.Move(strCurrentFile, strPath & "\" & strCurFile)
            lstFiles.Items.Add(strPath & "\" & strCurFile)
        Next
        MsgBox("Done")
        Exit Sub
HandleErrors:
        MsgBox("An error has ocurred!" & vbCrLf & "Error: " & _
            Err.Description & vbCrLf & "Error Number:" & _
            Err.Number & vbCrLf, vbOKOnly, "Error")
    End Sub

End Class
