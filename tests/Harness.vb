' Shows the real form under the display and answers its modal dialogs, as a user would.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Module Harness
    ''' <summary>FSA.ini beside the program, where Loadini and SaveIni keep it.</summary>
    Function IniFile() As String
        Return Path.Combine(Path.GetDirectoryName(GetType(frmFSAddon).Assembly.Location), "FSA.ini")
    End Function

    ''' <summary>A new folder named name under a new temp folder; each file holds "name:file".</summary>
    Function NewFolder(ByVal name As String, ByVal ParamArray files() As String) As String
        Dim dir = Path.Combine(Path.GetTempPath(), "fstru-" & Guid.NewGuid().ToString("N"), name)
        Directory.CreateDirectory(dir)
        For Each f In files
            File.WriteAllText(Path.Combine(dir, f), name & ":" & f)
        Next
        Return dir
    End Function

    ''' <summary>
    ''' Runs action and answers the modal dialogs it opens, in turn, with answers (Cancel once they
    ''' run out); returns the text each dialog showed.
    ''' </summary>
    Function Answer(ByVal action As Action, ByVal ParamArray answers() As DialogResult) As List(Of String)
        Dim said As New List(Of String)
        Dim answered As Form = Nothing
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick,
            Sub()
                For Each dialog As Form In Application.OpenForms
                    If dialog.Modal AndAlso dialog IsNot answered Then
                        answered = dialog
                        Dim text = dialog.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                        said.Add(If(text Is Nothing, dialog.Text, text.GetValue(dialog)))
                        dialog.DialogResult = If(said.Count > answers.Length, DialogResult.Cancel, answers(said.Count - 1))
                        Exit For
                    End If
                Next
            End Sub
        timer.Start()
        action()
        timer.Dispose()
        Return said
    End Function
End Module

''' <summary>A test on the real form, shown as the program shows it and closed after the test.</summary>
Public MustInherit Class FormTest
    Implements IDisposable

    Protected ReadOnly Form As New frmFSAddon

    Sub New()
        Form.Show()
        Application.DoEvents()
    End Sub

    Sub Dispose() Implements IDisposable.Dispose
        Form.Close()
    End Sub
End Class

Module Output
    <Runtime.InteropServices.DllImport("libc")>
    Private Function dup(ByVal fd As Integer) As Integer
    End Function

    <Runtime.InteropServices.DllImport("libc")>
    Private Function dup2(ByVal fd As Integer, ByVal fd2 As Integer) As Integer
    End Function

    ''' <summary>
    ''' Runs action with standard output, which the programs it starts inherit, sent to a file, and
    ''' returns the file's text once it holds expected (or after ten seconds).
    ''' </summary>
    Function Printed(ByVal action As Action, ByVal expected As String) As String
        Dim log = Path.GetTempFileName()
        Dim saved = dup(1)
        Using out As New FileStream(log, FileMode.Open)
            dup2(out.SafeFileHandle.DangerousGetHandle().ToInt32(), 1)
            Try
                action()
            Finally
                dup2(saved, 1)
            End Try
        End Using
        Dim text = ""
        For wait = 1 To 100
            Threading.Thread.Sleep(100)
            text = File.ReadAllText(log)
            If text.Contains(expected) Then Exit For
        Next
        Return text
    End Function
End Module
