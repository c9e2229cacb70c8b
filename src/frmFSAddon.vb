Imports System.IO


Public Class frmFSAddon
    Dim FSATop As Integer
    Dim FSALeft As Integer
    ''' <summary>
    ''' The trailing backslash lets the ini file name be appended directly, so FSA.ini sits beside
    ''' the executable.
    ''' </summary>
    Dim AppPath As String = My.Application.Info.DirectoryPath & "\"
    Dim IniFile As String = AppPath & "FSA.ini"

    Private Sub frmFSAddon_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Call Loadini(IniFile)
        ' Comparing a String with Nothing in VB is the same as comparing it with "", so an empty
        ' saved path skips the listing.
        If txtSource.Text <> Nothing And My.Computer.FileSystem.DirectoryExists(txtSource.Text) Then
            GetFilesFolders(txtSource.Text)
        End If
    End Sub
    Private Sub frmFSAddon_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Call SaveIni(IniFile)

    End Sub

#Region "general functions"
    ' Subroutine to load form location and text boxes names
    Sub Loadini(ByVal IniFile)
        If My.Computer.FileSystem.FileExists(IniFile) Then
            ' File number 1 is also used by SaveIni and by the copy and restore handlers, so each
            ' must close it before another opens it.
            FileOpen(1, IniFile, OpenMode.Input, OpenAccess.Read)
            ' Lines are read in the order SaveIni writes them. If a line is missing, that value
            ' keeps its default; with no file at all, the window opens at 0,0.
            If Not EOF(1) Then FSATop = Val(LineInput(1))
            If Not EOF(1) Then FSALeft = Val(LineInput(1))
            If Not EOF(1) Then txtSource.Text = LineInput(1)
            If Not EOF(1) Then txtDest.Text = LineInput(1)
            If Not EOF(1) Then txtBackup.Text = LineInput(1)

            FileClose(1)
        End If
        Me.Top = FSATop
        Me.Left = FSALeft
    End Sub
    ' Subroutine to save form location and text boxes names
    Sub SaveIni(ByVal IniFile)
        FileOpen(1, IniFile, OpenMode.Output, OpenAccess.Write)
        ' Top and Left are written as text lines and read back with Val in Loadini. A minimized
        ' window stands off screen, so its normal place is written instead.
        Dim Place As System.Drawing.Rectangle = If(Me.WindowState = FormWindowState.Minimized, Me.RestoreBounds, Me.Bounds)
        PrintLine(1, Place.Top)
        PrintLine(1, Place.Left)
        PrintLine(1, txtSource.Text)
        PrintLine(1, txtDest.Text)
        PrintLine(1, txtBackup.Text)
        FileClose(1)
    End Sub
    'Subroutine Get files and folders from SrcFolder and populate the ListBox
    Sub GetFilesFolders(ByVal SrcFolder)
        Dim FoundFiles() As String
        Dim FoundFolders() As String
        Dim File As String
        If SrcFolder = "" Then Exit Sub
        '   get rid of everything in the ListBox
        lstAddon.Items.Clear()
        '   Get all subdirectories from the current directory
        FoundFolders = Directory.GetDirectories(SrcFolder)
        '   Get all Files from the current directory
        FoundFiles = Directory.GetFiles(SrcFolder)
        '   Add new files to the list box. But we wnat just the file name
        For Each File In FoundFiles
            '   We have to parse the path to get only the file name.
            lstAddon.Items.Add(Path.GetFileName(File))
        Next
        ' The list was just cleared, so the selected count shown here is always 0.
        lblTotalFiles.Text = "Total files in folder: " & lstAddon.Items.Count
        lblFilesSel.Text = "Files selected for copy: " & lstAddon.SelectedItems.Count
    End Sub


#End Region

#Region "Button and Text Boxes Functions"
    Private Sub btnSource_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSource.Click
        fbdFSAddon.Description = "Select the folder from which you want to copy files."
        fbdFSAddon.ShowNewFolderButton = False
        If fbdFSAddon.ShowDialog() <> DialogResult.OK Then Exit Sub
        txtSource.Text = fbdFSAddon.SelectedPath
        GetFilesFolders(fbdFSAddon.SelectedPath)
    End Sub

    Private Sub btnDest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDest.Click
        fbdFSAddon.Description = "Select the folder to which you want to copy files."
        fbdFSAddon.ShowNewFolderButton = True
        If fbdFSAddon.ShowDialog() <> DialogResult.OK Then Exit Sub
        ' The match is an exact string comparison, so only the very same path text is caught.
        If fbdFSAddon.SelectedPath = txtSource.Text Then
            MsgBox("Source and Destination folders can not be the same!", , "Select Folder error")
            ' Clearing SelectedPath makes the next line empty the box instead of keeping the
            ' rejected folder.
            fbdFSAddon.SelectedPath = ""
        End If
        txtDest.Text = fbdFSAddon.SelectedPath
    End Sub

    Private Sub btnBackup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBackup.Click
        fbdFSAddon.Description = "Select or create a folder into which backup files are copied."
        fbdFSAddon.ShowNewFolderButton = True
        If fbdFSAddon.ShowDialog() <> DialogResult.OK Then Exit Sub
        If fbdFSAddon.SelectedPath = txtSource.Text Or fbdFSAddon.SelectedPath = txtDest.Text Then
            MsgBox("Can not backup to Source or Destination folders!", , "Select Folder error")
            fbdFSAddon.SelectedPath = ""
        End If
        txtBackup.Text = fbdFSAddon.SelectedPath
    End Sub

    Private Sub txtSource_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSource.Leave
        '   relax if they did not put anything here.
        If txtSource.Text = Nothing Then Exit Sub
        If txtSource.Text.TrimEnd("\") = txtDest.Text Then
            MsgBox("Source folder may not be the same" & vbCrLf & "as the Destination folder!", , "Select Folder error")
            fbdFSAddon.SelectedPath = ""
            ' An emptied source box makes btnCopyFiles_Click stop at its blank-field check.
            txtSource.Text = Nothing
            Me.lstAddon.Items.Clear()
        Else
            '   Get rid of the trailing slash
            txtSource.Text = txtSource.Text.TrimEnd("\")
            If My.Computer.FileSystem.DirectoryExists(txtSource.Text) Then
                '   if there is a valid folder then get the files and folders
                GetFilesFolders(txtSource.Text)
            Else
                MsgBox(txtSource.Text & vbCrLf & " folder does not exist!")
                txtSource.Text = ""
                Me.lstAddon.Items.Clear()
            End If
        End If
    End Sub

    Private Sub txtDest_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDest.Leave
        '   relax if they did not put anything here.
        If txtDest.Text = Nothing Then Exit Sub
        If txtDest.Text.TrimEnd("\") = txtSource.Text Then
            MsgBox("Destination folder may not be the same" & vbCrLf & "as the Source folder!", , "Select Folder error")
            fbdFSAddon.SelectedPath = ""
            ' After this the trim below runs on an empty string, which leaves it empty.
            txtDest.Text = Nothing
        End If
        '   Get rid of the trailing slash
        txtDest.Text = txtDest.Text.TrimEnd("\")
    End Sub

    Private Sub txtBackup_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBackup.Leave
        '   relax if they did not put anything here.
        If txtBackup.Text = Nothing Then Exit Sub
        '   Get rid of the trailing slash if they did not use the folder browser dialog
        txtBackup.Text = txtBackup.Text.TrimEnd("\")
    End Sub
#End Region

#Region "Copy File Functions"
    Private Sub btnCopyFiles_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopyFiles.Click
        'make sure everything is selected before moving to the next step
        If (txtSource.Text = "" Or txtDest.Text = "" Or txtBackup.Text = "") And chkBuckup.Checked = True Then
            MsgBox("Please make sure that Source, Destination, or Backup Folder" & _
                   " boxes are Not left blank.")
            Exit Sub
        End If
        '   Source or dest can not be empty but backup can be if buckup checkbox is not checked
        If (txtSource.Text = "" Or txtDest.Text = "") And chkBuckup.Checked = False Then
            MsgBox("Please make sure that Source, or Destination Folder" & _
                   " boxes are Not left blank.")
            Exit Sub
        End If
        ' Refusing an empty selection keeps the progress bar's Maximum at 1 or more, and keeps the
        ' count in RestoreInfo.txt at 1 or more.
        If lstAddon.SelectedItems.Count = 0 Then
            MsgBox("No files selected for copy.")
            Exit Sub
        End If
        If My.Computer.FileSystem.DirectoryExists(txtSource.Text) = False Then
            MsgBox(txtSource.Text & vbCrLf & " folder does not exist!")
            txtSource.Text = ""
            Exit Sub
        ElseIf My.Computer.FileSystem.DirectoryExists(txtDest.Text) = False Then
            MsgBox(txtDest.Text & vbCrLf & " folder does not exist!")
            txtDest.Text = ""
            Exit Sub
        ElseIf My.Computer.FileSystem.DirectoryExists(txtBackup.Text) = False And chkBuckup.Checked = True Then
            MsgBox(txtBackup.Text & vbCrLf & " folder does not exist!")
            txtBackup.Text = ""
            Exit Sub
        End If
        '   Set progress bar
        pBar1.Minimum = 1
        ' PerformStep stops at Maximum, so the bar fills with the last file.
        pBar1.Maximum = lstAddon.SelectedItems.Count
        pBar1.Value = 1
        pBar1.Step = 1
        Dim TmpSubBUFdr As String
        Dim SubBUFdr As String
        Dim RestoreInfo As String
        'create new and unique backup folders for each addon in the Backup drive location
        TmpSubBUFdr = txtBackup.Text & "\" & My.Computer.FileSystem.GetName(txtSource.Text) & "000"
        ' Only the very first backup of a source folder takes the "000" name. Every later backup
        ' falls to the numbered search below, so each copy run gets its own new folder; with backup
        ' switched off no folder is made.
        If My.Computer.FileSystem.DirectoryExists(TmpSubBUFdr) = False And chkBuckup.Checked = True Then
            '   If buckup checkbox is not checked then no need to create a buckup folder
            My.Computer.FileSystem.CreateDirectory(TmpSubBUFdr)
            Me.lblSubBU.Text = "Sub backup folder: " & My.Computer.FileSystem.GetName(TmpSubBUFdr)
            ' Refresh repaints the label now, because the copy loop below runs on the UI thread
            ' and nothing repaints until it ends.
            Me.lblSubBU.Refresh()
            SubBUFdr = TmpSubBUFdr
        ElseIf chkBuckup.Checked = True Then
            'increment the folder name
            Dim Fdr As String
            Fdr = My.Computer.FileSystem.GetName(TmpSubBUFdr)
            Do Until My.Computer.FileSystem.DirectoryExists(My.Computer.FileSystem.GetParentPath(TmpSubBUFdr) & "\" & Fdr) = False
                ' Bumps the three-digit suffix until a free name is found, e.g. "Clouds000"
                ' becomes "Clouds001", then "Clouds002".
                Fdr = Strings.Left(Fdr, Len(Fdr) - 3) & Format(Val(Strings.Right(Fdr, 3)) + 1, "#000")
            Loop
            SubBUFdr = My.Computer.FileSystem.GetParentPath(TmpSubBUFdr) & "\" & Fdr
            My.Computer.FileSystem.CreateDirectory(SubBUFdr)
            Me.lblSubBU.Text = "Sub backup folder: " & My.Computer.FileSystem.GetName(SubBUFdr)
            Me.lblSubBU.Refresh()
        End If
        '   Save addon folder locations to a text file.
        If chkBuckup.Checked = True Then
            RestoreInfo = SubBUFdr & "\RestoreInfo.txt"
            FileOpen(1, RestoreInfo, OpenMode.Output, OpenAccess.Write)
            PrintLine(1, txtDest.Text)
            PrintLine(1, lstAddon.SelectedItems.Count)
        End If

        Dim Destfile As String
        Dim SrcFile As String
        ' Full paths are rebuilt as folder & "\" & name, so the path boxes must hold no trailing
        ' backslash; the Leave handlers trim it.
        Try
            For i = 0 To lstAddon.SelectedItems.Count - 1
                'add back the path informaion for the source folder and files
                SrcFile = txtSource.Text & "\" & lstAddon.SelectedItems(i)
                'add back the path informaion for the Dest folder and files
                Destfile = txtDest.Text & "\" & lstAddon.SelectedItems(i)

                ' The old file is copied out before the new one overwrites it. The backup folder was
                ' just created, so the copy without overwrite finds no file there already.
                If My.Computer.FileSystem.FileExists(Destfile) And chkBuckup.Checked = True Then
                    '   If buckup checkbox is not checked then no need to copy replaced file to buckup folder
                    My.Computer.FileSystem.CopyFile(Destfile, SubBUFdr & "\" & lstAddon.SelectedItems(i))
                    My.Computer.FileSystem.CopyFile(SrcFile, Destfile, True)
                    PrintLine(1, lstAddon.SelectedItems(i))
                Else
                    My.Computer.FileSystem.CopyFile(SrcFile, Destfile, True)
                End If
                pBar1.PerformStep()
            Next i
            '   reset progress bar
            pBar1.Value = 1
        Finally
            FileClose(1)
        End Try
    End Sub

    Private Sub chkBuckup_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkBuckup.CheckedChanged
        If chkBuckup.Checked = True Then
            ttFSAddon.SetToolTip(chkBuckup, "Backup all original files before copy")
            chkBuckup.Text = "Backup Original Files (On)"
        Else
            ttFSAddon.SetToolTip(chkBuckup, "Do NOT backup all original files before copy")
            chkBuckup.Text = "Backup Original Files (Off)"
        End If
    End Sub


    Private Sub btnOpenBUFdr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpenBUFdr.Click
        If txtBackup.Text = "" Then
            MsgBox("No Backup folder selected!")
            Exit Sub
        Else
            ' The quotes keep paths with spaces together as one argument.
            Shell("explorer.exe """ & txtBackup.Text & "\""", AppWinStyle.NormalFocus)
        End If

    End Sub

    Private Sub lnkSYNOFENSite_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkSYNOFENSite.LinkClicked
        'Launches web site
        System.Diagnostics.Process.Start("www.bluefield.example")

    End Sub

    Private Sub lnkSYNOFENEmail_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkSYNOFENEmail.LinkClicked
        'Launches default email program for comments and suggestions.
        System.Diagnostics.Process.Start("Mailto:contact@bluefield.example?subject=FS Texture Replacement Utility ver 1.0.1")
    End Sub

    '   Select All in the list box
    Private Sub btnSelAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelAll.Click
        For i = 0 To lstAddon.Items.Count - 1
            lstAddon.SetSelected(i, True)
            ' SetSelected also raises SelectedIndexChanged, which writes the same label text.
            lblFilesSel.Text = "Files selected for copy: " & lstAddon.SelectedItems.Count
        Next
    End Sub

    '   Unselect All in the list box
    Private Sub btnClearSel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearSel.Click
        For i = 0 To lstAddon.Items.Count - 1
            lstAddon.SetSelected(i, False)
            lblFilesSel.Text = "Files selected for copy: " & lstAddon.SelectedItems.Count
        Next
    End Sub
    '   Update number of selected files 
    Private Sub lstAddon_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstAddon.SelectedIndexChanged
        lblFilesSel.Text = "Files selected for copy: " & lstAddon.SelectedItems.Count
    End Sub

    Private Sub btnRestore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRestore.Click
        Dim DestFdr As String
        Dim SrcFdr As String
        Dim File As String
        Dim TotalFiles As Integer
        '   Try to open the RestoreInfo.txt file from selected folder
        fbdFSAddon.Description = "Select the folder from which you want to restore files."
        fbdFSAddon.SelectedPath = txtBackup.Text
        fbdFSAddon.ShowNewFolderButton = False
        If fbdFSAddon.ShowDialog() <> DialogResult.OK Then Exit Sub
        '   Look for the RestoreInfo.txt file in the folder
        Dim RestoreInfo As String
        ' The chosen folder must be a sub backup folder made by a copy run, since that is where
        ' RestoreInfo.txt lives.
        RestoreInfo = fbdFSAddon.SelectedPath & "\" & "RestoreInfo.txt"
        DestFdr = Nothing
        'Confirm the restore copy process
        If My.Computer.FileSystem.FileExists(RestoreInfo) Then
            ' Restore copies from the folder holding RestoreInfo.txt, i.e. the selected sub backup
            ' folder.
            SrcFdr = My.Computer.FileSystem.GetParentPath(RestoreInfo)
            FileOpen(1, RestoreInfo, OpenMode.Input, OpenAccess.Read)
            If Not EOF(1) Then
                DestFdr = LineInput(1)
            End If
            If MsgBox("All Files in " & vbCrLf & SrcFdr & vbCrLf & "Will be copied to" & vbCrLf & _
            DestFdr & vbCrLf & "Any files with the same name will be overwitten." & vbCrLf & _
            "Are you sure you want to do this?", MsgBoxStyle.YesNo, "Restore") = MsgBoxResult.Yes Then
                '   Restore the files
                If Not EOF(1) Then
                    ' The count only sizes the progress bar; the loop below copies every name line
                    ' up to end of file.
                    TotalFiles = Val(LineInput(1))
                End If
                '   Set progress bar
                pBar1.Minimum = 1
                pBar1.Maximum = TotalFiles
                pBar1.Value = 1
                pBar1.Step = 1
                Try
                    Do While Not EOF(1)
                        File = LineInput(1)
                        ' Each file overwrites the same name in the recorded destination folder.
                        My.Computer.FileSystem.CopyFile(SrcFdr & "\" & File, DestFdr & "\" & File, True)
                        pBar1.PerformStep()
                    Loop
                Finally
                    '   Close the file
                    FileClose(1)
                End Try
                pBar1.Value = 1
            Else
                '   Close the file
                FileClose(1)
                ' These resets only clear local values; nothing is copied on this path.
                SrcFdr = Nothing
                DestFdr = Nothing
                TotalFiles = Nothing
                MsgBox("No files copied.")
            End If

        Else
            ' if RestoreInfo.txt file is not found
            MsgBox("The RestoreInfo.txt file was not found in this folder." & _
                   vbCrLf & "Please try another restore folder.")
            Exit Sub
        End If
    End Sub
#End Region


End Class
