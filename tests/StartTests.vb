''' <summary>
''' Runs the whole program from its entry point and checks that it reads FSA.ini on start and writes
''' it back on close. A timer fires once the message loop is running, records the form's state,
''' changes two values and closes the form, which ends Main so the saved file can then be read.
''' </summary>
Public Class StartTests
    <Fact>
    Sub StartLoadsIniAndCloseSavesIt()
        Dim source = NewFolder("Clouds", "a.bmp", "b.bmp")
        ' The lines are top, left, source, destination and backup, in the order the form reads
        ' them.
        File.WriteAllLines(IniFile(), {"40", "30", source, "/tmp/dest", "/tmp/backup"})
        Dim seen As String() = Nothing
        Dim timer As New Timer With {.Interval = 200}
        AddHandler timer.Tick,
            Sub()
                ' Stopped at once so the handler runs only one time.
                timer.Stop()
                Dim form As frmFSAddon = Application.OpenForms(0)
                seen = {form.Top, form.Left, form.txtSource.Text, form.txtDest.Text, form.txtBackup.Text,
                        String.Join(",", form.lstAddon.Items.Cast(Of String)()), form.lblTotalFiles.Text}
                ' Changed values prove the saved file is written from the form's current state
                ' rather than copied from the old file.
                form.txtDest.Text = "/tmp/other"
                form.Top = 50
                form.Close()
            End Sub
        timer.Start()
        My.MyApplication.Main({})
        Assert.Equal({"40", "30", source, "/tmp/dest", "/tmp/backup", "a.bmp,b.bmp", "Total files in folder: 2"}, seen)
        ' PrintLine writes a number with a leading sign space and a trailing space.
        Assert.Equal({" 50 ", " 30 ", source, "/tmp/other", "/tmp/backup"}, File.ReadAllLines(IniFile()))
    End Sub
End Class
