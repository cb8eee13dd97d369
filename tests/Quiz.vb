Imports System.IO
Imports System.Windows.Forms
Imports MathTest

' The forms share one program folder (config.ini, report\) and one message loop.
<Assembly: Xunit.CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Opens MainForm as the program does, on a fresh program folder, and closes it after the test.
''' </summary>
Public MustInherit Class Quiz
    Implements IDisposable

    Protected ReadOnly Folder As String = MathTest.My.MyProject.Application.Info.DirectoryPath
    Protected ReadOnly Config As String = Path.Combine(Folder, "config.ini")
    Protected ReadOnly Report As String = Path.Combine(Folder, "report")
    Protected Form As MainForm

    ''' <summary>Writes config.ini with these [profile] lines (none: no file), then shows the form.</summary>
    Protected Function Open(ByVal ParamArray profile() As String) As MainForm
        File.Delete(Config)
        If Directory.Exists(Report) Then Directory.Delete(Report, True)
        If profile.Length > 0 Then File.WriteAllLines(Config, {"[profile]"}.Concat(profile))
        Form = MathTest.My.MyProject.Forms.MainForm
        Form.Show()
        Application.DoEvents()
        Return Form
    End Function

    Protected Function Today() As String()
        Return File.ReadAllLines(Path.Combine(Report, Format(Now, "yyyy-MM-dd") & ".txt"))
    End Function

    Protected Sub Answer(ByVal text As String)
        Form.TextBoxResult.Text = text
        Form.Submit.PerformClick()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If Form IsNot Nothing Then Form.Close()
    End Sub
End Class
