''' <summary>
''' Checks that the backup-folder button and the two links start outside programs with the right
''' argument, reading what those programs print through Printed.
''' </summary>
Public Class HostTests
    Inherits FormTest

    <Fact>
    Sub OpenBackupFolderHandsTheMasterBackupFolderToExplorer()
        Form.txtBackup.Text = ""
        Assert.Equal({"No Backup folder selected!"}, Answer(AddressOf Form.btnOpenBUFdr.PerformClick))
        Form.txtBackup.Text = NewFolder("Backup", "Clouds000")
        ' The program run as explorer.exe prints the folder it received and then that folder's
        ' listing; the slash after the folder comes from a separator added to the path.
        Assert.Equal("explorer.exe opens " & Form.txtBackup.Text & "/" & vbLf & "Clouds000" & vbLf,
                     Printed(AddressOf Form.btnOpenBUFdr.PerformClick, "Clouds000" & vbLf))
    End Sub

    <Fact>
    Sub LinksOpenTheSiteAndTheMailProgram()
        For Each target In {(Form.lnkSYNOFENSite, "www.bluefield.example"),
                            (Form.lnkSYNOFENEmail, "Mailto:contact@bluefield.example?subject=FS Texture Replacement Utility ver 1.0.1")}
            Dim link = target.Item1
            ' Calls the protected OnLinkClicked by reflection for the first link, which raises
            ' LinkClicked as a click would.
            Dim click As Action = Sub() GetType(LinkLabel).GetMethod("OnLinkClicked", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).
                Invoke(link, {New LinkLabelLinkClickedEventArgs(link.Links(0))})
            ' The started program prints "opens " and the name it was run under, which is the
            ' link's target.
            Assert.Equal("opens " & target.Item2 & vbLf, Printed(click, vbLf))
        Next
    End Sub
End Class
