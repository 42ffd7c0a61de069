Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents txtDirectoryPath As System.Windows.Forms.TextBox
    Friend WithEvents cmdBrowse As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmdDoIt As System.Windows.Forms.Button
    Friend WithEvents lstFiles As System.Windows.Forms.ListBox
    Friend WithEvents grpbxReplace As System.Windows.Forms.GroupBox
    Friend WithEvents ckUnderscore As System.Windows.Forms.CheckBox
    Friend WithEvents ckDVD As System.Windows.Forms.CheckBox
    Friend WithEvents txtMiscText As System.Windows.Forms.TextBox
    Friend WithEvents ckMiscText As System.Windows.Forms.CheckBox
    Friend WithEvents ckAddSpaces As System.Windows.Forms.CheckBox
    Friend WithEvents ckReplaceOneWithTwo As System.Windows.Forms.CheckBox
    Friend WithEvents txtOne As System.Windows.Forms.TextBox
    Friend WithEvents txtTwo As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.txtDirectoryPath = New System.Windows.Forms.TextBox()
        Me.cmdBrowse = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmdDoIt = New System.Windows.Forms.Button()
        Me.lstFiles = New System.Windows.Forms.ListBox()
        Me.grpbxReplace = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtTwo = New System.Windows.Forms.TextBox()
        Me.txtOne = New System.Windows.Forms.TextBox()
        Me.ckReplaceOneWithTwo = New System.Windows.Forms.CheckBox()
        Me.ckAddSpaces = New System.Windows.Forms.CheckBox()
        Me.txtMiscText = New System.Windows.Forms.TextBox()
        Me.ckMiscText = New System.Windows.Forms.CheckBox()
        Me.ckDVD = New System.Windows.Forms.CheckBox()
        Me.ckUnderscore = New System.Windows.Forms.CheckBox()
        Me.grpbxReplace.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtDirectoryPath
        '
        Me.txtDirectoryPath.ForeColor = System.Drawing.Color.Blue
        Me.txtDirectoryPath.Location = New System.Drawing.Point(6, 29)
        Me.txtDirectoryPath.Name = "txtDirectoryPath"
        Me.txtDirectoryPath.Size = New System.Drawing.Size(458, 20)
        Me.txtDirectoryPath.TabIndex = 0
        Me.txtDirectoryPath.Text = ""
        '
        'cmdBrowse
        '
        Me.cmdBrowse.ForeColor = System.Drawing.Color.Blue
        Me.cmdBrowse.Location = New System.Drawing.Point(476, 28)
        Me.cmdBrowse.Name = "cmdBrowse"
        Me.cmdBrowse.Size = New System.Drawing.Size(75, 20)
        Me.cmdBrowse.TabIndex = 1
        Me.cmdBrowse.Text = "Browse"
        '
        'Label1
        '
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.Location = New System.Drawing.Point(3, 11)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(236, 18)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Directory containing the files to be renamed:"
        '
        'cmdDoIt
        '
        Me.cmdDoIt.ForeColor = System.Drawing.Color.Blue
        Me.cmdDoIt.Location = New System.Drawing.Point(205, 345)
        Me.cmdDoIt.Name = "cmdDoIt"
        Me.cmdDoIt.Size = New System.Drawing.Size(128, 23)
        Me.cmdDoIt.TabIndex = 5
        Me.cmdDoIt.Text = "Do It"
        '
        'lstFiles
        '
        Me.lstFiles.Location = New System.Drawing.Point(8, 63)
        Me.lstFiles.Name = "lstFiles"
        Me.lstFiles.Size = New System.Drawing.Size(543, 108)
        Me.lstFiles.TabIndex = 6
        '
        'grpbxReplace
        '
        Me.grpbxReplace.Controls.Add(Me.Label3)
        Me.grpbxReplace.Controls.Add(Me.Label2)
        Me.grpbxReplace.Controls.Add(Me.txtTwo)
        Me.grpbxReplace.Controls.Add(Me.txtOne)
        Me.grpbxReplace.Controls.Add(Me.ckReplaceOneWithTwo)
        Me.grpbxReplace.Controls.Add(Me.ckAddSpaces)
        Me.grpbxReplace.Controls.Add(Me.txtMiscText)
        Me.grpbxReplace.Controls.Add(Me.ckMiscText)
        Me.grpbxReplace.Controls.Add(Me.ckDVD)
        Me.grpbxReplace.Controls.Add(Me.ckUnderscore)
        Me.grpbxReplace.Location = New System.Drawing.Point(5, 184)
        Me.grpbxReplace.Name = "grpbxReplace"
        Me.grpbxReplace.Size = New System.Drawing.Size(544, 155)
        Me.grpbxReplace.TabIndex = 7
        Me.grpbxReplace.TabStop = False
        Me.grpbxReplace.Text = "Replacement Options"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(310, 133)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(33, 15)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "New"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(46, 133)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(25, 15)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "Old"
        '
        'txtTwo
        '
        Me.txtTwo.Location = New System.Drawing.Point(345, 131)
        Me.txtTwo.Name = "txtTwo"
        Me.txtTwo.Size = New System.Drawing.Size(190, 20)
        Me.txtTwo.TabIndex = 8
        Me.txtTwo.Text = ""
        '
        'txtOne
        '
        Me.txtOne.Location = New System.Drawing.Point(74, 131)
        Me.txtOne.Name = "txtOne"
        Me.txtOne.Size = New System.Drawing.Size(190, 20)
        Me.txtOne.TabIndex = 7
        Me.txtOne.Text = ""
        '
        'ckReplaceOneWithTwo
        '
        Me.ckReplaceOneWithTwo.Location = New System.Drawing.Point(11, 103)
        Me.ckReplaceOneWithTwo.Name = "ckReplaceOneWithTwo"
        Me.ckReplaceOneWithTwo.Size = New System.Drawing.Size(213, 24)
        Me.ckReplaceOneWithTwo.TabIndex = 6
        Me.ckReplaceOneWithTwo.Text = "Replace One String With Another"
        '
        'ckAddSpaces
        '
        Me.ckAddSpaces.Location = New System.Drawing.Point(11, 59)
        Me.ckAddSpaces.Name = "ckAddSpaces"
        Me.ckAddSpaces.Size = New System.Drawing.Size(294, 20)
        Me.ckAddSpaces.TabIndex = 5
        Me.ckAddSpaces.Text = "Add spaces on either side of the dash"
        '
        'txtMiscText
        '
        Me.txtMiscText.Location = New System.Drawing.Point(232, 81)
        Me.txtMiscText.Name = "txtMiscText"
        Me.txtMiscText.Size = New System.Drawing.Size(300, 20)
        Me.txtMiscText.TabIndex = 4
        Me.txtMiscText.Text = ""
        '
        'ckMiscText
        '
        Me.ckMiscText.Location = New System.Drawing.Point(12, 85)
        Me.ckMiscText.Name = "ckMiscText"
        Me.ckMiscText.Size = New System.Drawing.Size(196, 14)
        Me.ckMiscText.TabIndex = 3
        Me.ckMiscText.Text = "Get rid of miscellaneous text"
        '
        'ckDVD
        '
        Me.ckDVD.Location = New System.Drawing.Point(12, 39)
        Me.ckDVD.Name = "ckDVD"
        Me.ckDVD.Size = New System.Drawing.Size(521, 14)
        Me.ckDVD.TabIndex = 1
        Me.ckDVD.Text = "Get rid of .(DVD)."
        '
        'ckUnderscore
        '
        Me.ckUnderscore.Location = New System.Drawing.Point(12, 19)
        Me.ckUnderscore.Name = "ckUnderscore"
        Me.ckUnderscore.Size = New System.Drawing.Size(521, 14)
        Me.ckUnderscore.TabIndex = 0
        Me.ckUnderscore.Text = "Get rid of underscore characters"
        '
        'Form1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(559, 371)
        Me.Controls.Add(Me.grpbxReplace)
        Me.Controls.Add(Me.lstFiles)
        Me.Controls.Add(Me.cmdDoIt)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmdBrowse)
        Me.Controls.Add(Me.txtDirectoryPath)
        Me.Name = "Form1"
        Me.Text = "FiRe - The File Renaming Tool"
        Me.grpbxReplace.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
