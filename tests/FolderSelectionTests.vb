''' <summary>
''' Checks how the form accepts Source, Destination and Backup folders, whether they are chosen in
''' the folder browser or typed into a box, and checks the selection count and backup toggle labels.
''' Browse presets the browser's path and lets Answer accept or cancel it. Type sets a box while it
''' has focus and then moves focus to the list, which is when the typed path is checked. Each test
''' gets its own Clouds folder holding a.bmp and b.bmp.
''' </summary>
Public Class FolderSelectionTests
    Inherits FormTest

    Private ReadOnly Source As String = NewFolder("Clouds", "a.bmp", "b.bmp")

    ''' <summary>
    ''' Clicks a folder button, answering the folder browser with choice while it holds folder, and
    ''' returns what was said.
    ''' </summary>
    Function Browse(ByVal button As Button, ByVal folder As String, Optional ByVal choice As DialogResult = DialogResult.OK) As List(Of String)
        ' The browser hands back this path when Answer closes it with OK.
        Form.fbdFSAddon.SelectedPath = folder
        Return Answer(AddressOf button.PerformClick, choice)
    End Function

    ''' <summary>Types text into box, moves the focus on and returns what was said.</summary>
    Function Type(ByVal box As TextBox, ByVal text As String) As List(Of String)
        box.Focus()
        box.Text = text
        ' Focus leaves the box here, so any message the check shows opens inside Answer and is
        ' captured.
        Return Answer(Sub() Form.lstAddon.Focus())
    End Function

    <Fact>
    Sub SourceButtonListsTheChosenFolder()
        Browse(Form.btnSource, Source)
        Assert.Equal(Source, Form.txtSource.Text)
        ' Sorted before comparing, so the test does not depend on the order of the folder listing.
        Assert.Equal({"a.bmp", "b.bmp"}, Form.lstAddon.Items.Cast(Of String)().OrderBy(Function(name) name))
        Assert.Equal("Total files in folder: 2", Form.lblTotalFiles.Text)
        ' A cancelled browse leaves the earlier folder and its list in place.
        Browse(Form.btnSource, NewFolder("Scenery"), DialogResult.Cancel)
        Assert.Equal(Source, Form.txtSource.Text)
        Assert.Equal(2, Form.lstAddon.Items.Count)
    End Sub

    <Fact>
    Sub DestinationAndBackupButtonsRefuseTheOtherFolders()
        Form.txtSource.Text = Source
        Dim dest = NewFolder("Scenery")
        ' Skip(1) drops the first dialog, which is the folder browser itself.
        Assert.Equal({"Source and Destination folders can not be the same!"}, Browse(Form.btnDest, Source).Skip(1))
        Assert.Equal("", Form.txtDest.Text)
        Browse(Form.btnDest, dest)
        Assert.Equal(dest, Form.txtDest.Text)

        Assert.Equal({"Can not backup to Source or Destination folders!"}, Browse(Form.btnBackup, dest).Skip(1))
        Assert.Equal("", Form.txtBackup.Text)
        Dim backup = NewFolder("Backup")
        Browse(Form.btnBackup, backup)
        Assert.Equal(backup, Form.txtBackup.Text)
    End Sub

    <Fact>
    Sub TypedPathsAreTrimmedCheckedAndKeptApart()
        Form.txtDest.Text = ""
        ' The trailing separator is trimmed away, and the trimmed path then lists its two files.
        Assert.Empty(Type(Form.txtSource, Source & "\"))
        Assert.Equal(Source, Form.txtSource.Text)
        Assert.Equal("Total files in folder: 2", Form.lblTotalFiles.Text)

        Assert.Equal({Source & "-gone" & vbCrLf & " folder does not exist!"}, Type(Form.txtSource, Source & "-gone"))
        ' A missing folder empties both the box and the list.
        Assert.Equal("", Form.txtSource.Text)
        Assert.Empty(Form.lstAddon.Items)

        Form.txtDest.Text = Source
        Assert.Equal({"Source folder may not be the same" & vbCrLf & "as the Destination folder!"}, Type(Form.txtSource, Source))
        Assert.Equal("", Form.txtSource.Text)
        Form.txtSource.Text = Source
        Assert.Equal({"Destination folder may not be the same" & vbCrLf & "as the Source folder!"}, Type(Form.txtDest, Source))
        ' The comparison uses the trimmed path, so a trailing backslash still counts as the same
        ' folder.
        Assert.Equal({"Destination folder may not be the same" & vbCrLf & "as the Source folder!"}, Type(Form.txtDest, Source & "\"))
        Assert.Equal("", Form.txtDest.Text)
    End Sub

    <Fact>
    Sub SelectAllAndClearSelectedCountTheSelection()
        Form.GetFilesFolders(Source)
        Form.btnSelAll.PerformClick()
        Assert.Equal("Files selected for copy: 2", Form.lblFilesSel.Text)
        Form.btnClearSel.PerformClick()
        Assert.Equal("Files selected for copy: 0", Form.lblFilesSel.Text)
    End Sub

    <Fact>
    Sub BackupToggleShowsItsState()
        Form.chkBuckup.Checked = False
        Assert.Equal("Backup Original Files (Off)", Form.chkBuckup.Text)
        Assert.Equal("Do NOT backup all original files before copy", Form.ttFSAddon.GetToolTip(Form.chkBuckup))
        Form.chkBuckup.Checked = True
        Assert.Equal("Backup Original Files (On)", Form.chkBuckup.Text)
        Assert.Equal("Backup all original files before copy", Form.ttFSAddon.GetToolTip(Form.chkBuckup))
    End Sub
End Class
