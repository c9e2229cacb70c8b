''' <summary>
''' Drives the form's Copy Files and Restore Files buttons against three new folders and checks the
''' files, backups and messages they leave behind. The constructor fills the three path boxes and
''' lists Source before each test, so every test starts with a.bmp, b.bmp and c.bmp in the list and
''' with Scenery's a.bmp and b.bmp as the files to be replaced. Copy and Restore both go through
''' Answer, so each returns the texts of the dialogs in the order they opened, and an empty list
''' when none opened.
''' </summary>
Public Class CopyRestoreTests
    Inherits FormTest

    ''' <summary>
    ''' NewFolder writes "folder:file" into each file, so "Clouds:a.bmp" in Dest shows a copy was
    ''' made and "Scenery:a.bmp" in a backup shows the original was kept.
    ''' </summary>
    Private ReadOnly Source As String = NewFolder("Clouds", "a.bmp", "b.bmp", "c.bmp")
    Private ReadOnly Dest As String = NewFolder("Scenery", "a.bmp", "b.bmp")
    Private ReadOnly Backup As String = NewFolder("Backup")

    Sub New()
        Form.txtSource.Text = Source
        Form.txtDest.Text = Dest
        Form.txtBackup.Text = Backup
        ' Fills lstAddon from Source; Copy selects items by the names this puts in the list.
        Form.GetFilesFolders(Source)
    End Sub

    ''' <summary>Selects the named files in the list, clicks Copy Files and returns what it said.</summary>
    Function Copy(ByVal ParamArray names() As String) As List(Of String)
        Form.lstAddon.ClearSelected()
        For Each name In names
            ' IndexOf gives -1 for a name that is not in the list, so names must be ones
            ' GetFilesFolders listed.
            Form.lstAddon.SetSelected(Form.lstAddon.Items.IndexOf(name), True)
        Next
        Return Answer(AddressOf Form.btnCopyFiles.PerformClick)
    End Function

    ''' <summary>
    ''' Clicks Restore Files with folder in the backup box, where the folder browser starts and is
    ''' accepted, answers its confirmation with confirm and returns what was said.
    ''' </summary>
    Function Restore(ByVal folder As String, ByVal confirm As DialogResult) As List(Of String)
        Form.txtBackup.Text = folder
        ' The first answer, OK, accepts the folder browser and the second answers the
        ' confirmation; any later dialog gets Cancel.
        Return Answer(AddressOf Form.btnRestore.PerformClick, DialogResult.OK, confirm)
    End Function

    <Fact>
    Sub CopyWithBackupKeepsTheReplacedFilesInANewSubFolderEachRun()
        Assert.Empty(Copy("a.bmp", "b.bmp"))
        Assert.Equal("Clouds:a.bmp", File.ReadAllText(Path.Combine(Dest, "a.bmp")))
        Assert.Equal("Clouds:b.bmp", File.ReadAllText(Path.Combine(Dest, "b.bmp")))
        Dim first = Path.Combine(Backup, "Clouds000")
        Assert.Equal("Scenery:a.bmp", File.ReadAllText(Path.Combine(first, "a.bmp")))
        Assert.Equal("Scenery:b.bmp", File.ReadAllText(Path.Combine(first, "b.bmp")))
        ' RestoreInfo.txt holds the destination, then the file count as PrintLine writes it with
        ' spaces around it, then one name per line.
        Assert.Equal({Dest, " 2 ", "a.bmp", "b.bmp"}, File.ReadAllLines(Path.Combine(first, "RestoreInfo.txt")))

        Assert.Empty(Copy("a.bmp"))
        ' A second run takes the next number, 001, rather than reusing Clouds000.
        Assert.Equal("Clouds:a.bmp", File.ReadAllText(Path.Combine(Backup, "Clouds001", "a.bmp")))
        Assert.Equal("Sub backup folder: Clouds001", Form.lblSubBU.Text)
    End Sub

    <Fact>
    Sub CopyWithBackupOffBacksNothingUpAndNeedsNoBackupFolder()
        Form.chkBuckup.Checked = False
        Assert.Empty(Copy("a.bmp", "c.bmp"))
        Assert.Equal("Clouds:a.bmp", File.ReadAllText(Path.Combine(Dest, "a.bmp")))
        Assert.Equal("Clouds:c.bmp", File.ReadAllText(Path.Combine(Dest, "c.bmp")))
        Assert.Empty(Directory.GetDirectories(Backup))

        ' With backup off, a blank backup box does not stop the copy.
        Form.txtBackup.Text = ""
        File.WriteAllText(Path.Combine(Source, "b.bmp"), "Clouds:b2")
        Assert.Empty(Copy("b.bmp"))
        Assert.Equal("Clouds:b2", File.ReadAllText(Path.Combine(Dest, "b.bmp")))
    End Sub

    <Fact>
    Sub CopyRefusesABlankOrMissingDestination()
        Form.txtDest.Text = ""
        Assert.Equal({"Please make sure that Source, Destination, or Backup Folder boxes are Not left blank."}, Copy("a.bmp"))
        Form.txtDest.Text = Dest & "-gone"
        Assert.Equal({Dest & "-gone" & vbCrLf & " folder does not exist!"}, Copy("a.bmp"))
        ' After the missing-folder message the destination box is emptied, while Source keeps its
        ' value.
        Assert.Equal({Source, ""}, {Form.txtSource.Text, Form.txtDest.Text})
        Assert.Empty(Directory.GetDirectories(Backup))
        Assert.Equal("Scenery:a.bmp", File.ReadAllText(Path.Combine(Dest, "a.bmp")))
    End Sub

    <Fact>
    Sub RestoreCopiesTheBackedUpFilesBackOnlyWhenConfirmed()
        Copy("a.bmp", "c.bmp")
        Dim folder = Path.Combine(Backup, "Clouds000")

        ' said(0) is the folder browser's text, said(1) the confirmation and said(2) the message
        ' that follows the answer.
        Dim said = Restore(folder, DialogResult.No)
        Assert.Equal("No files copied.", said(2))
        Assert.Equal("Clouds:a.bmp", File.ReadAllText(Path.Combine(Dest, "a.bmp")))

        said = Restore(folder, DialogResult.Yes)
        Assert.Contains(folder & vbCrLf & "Will be copied to" & vbCrLf & Dest, said(1))
        Assert.Equal("Scenery:a.bmp", File.ReadAllText(Path.Combine(Dest, "a.bmp")))
        Assert.Equal("Clouds:c.bmp", File.ReadAllText(Path.Combine(Dest, "c.bmp")))

        ' Source has no RestoreInfo.txt, so the restore stops at the second dialog.
        said = Restore(Source, DialogResult.Yes)
        Assert.StartsWith("The RestoreInfo.txt file was not found in this folder.", said(1))
    End Sub
End Class
