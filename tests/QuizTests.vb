Imports System.IO
Imports System.Text.RegularExpressions
Imports System.Windows.Forms
Imports Xunit

Public Class QuizTests
    Inherits Quiz

    <Fact>
    Public Sub StartDealsAProblem()
        Dim f = Open()
        ' A problem is already dealt when the form opens, before any click on start.
        Assert.Matches("^\d+$", f.TextBoxNumber1.Text)
        Assert.Matches("^\d+$", f.TextBoxNumber2.Text)
        Assert.Contains(f.LabelMethod.Text, {"＋", "－", "×", "÷"})
        ' With no config.ini the count left is the default MaxCount of 100.
        Assert.Equal("100", f.LabelLevelCount.Text)
    End Sub

    <Fact>
    Public Sub StartAndPause()
        Dim f = Open()
        ' The first click runs the clock and enables answering; the second pauses, turns all three
        ' off and relabels the button 继续.
        f.BNStart.PerformClick()
        Assert.True(f.TimerTest.Enabled And f.TextBoxResult.Enabled And f.Submit.Enabled)
        f.BNStart.PerformClick()
        Assert.False(f.TimerTest.Enabled Or f.TextBoxResult.Enabled Or f.Submit.Enabled)
        Assert.Equal("继续", f.BNStart.Text)
    End Sub

    <Fact>
    Public Sub AnswersAreMarkedCountedAndReported()
        ' Only addition is dealt, so the right answer can be worked out from the two operands.
        Dim f = Open("optionMethod=0")
        f.BNStart.PerformClick()
        Dim sum As Integer = CInt(f.TextBoxNumber1.Text) + CInt(f.TextBoxNumber2.Text)
        Answer(CStr(sum))
        ' One more than the correct sum of the new problem is marked wrong, giving 1 right of 2
        ' done, 98 left of 100 and 50 %.
        Answer(CStr(CInt(f.TextBoxNumber1.Text) + CInt(f.TextBoxNumber2.Text) + 1))
        Assert.Equal({"1", "2", "98", "50 %"}, {f.LabelRightCount.Text, f.labelDoCount.Text, f.LabelLevelCount.Text, f.LabelRightRate.Text})
        ' An empty answer is recorded with a trailing ?.
        Answer("")
        ' The list shows the newest answer first, while the report file below keeps answer order,
        ' oldest first.
        Assert.EndsWith("?", f.ListBoxResult.Items(0).ToString())
        Assert.EndsWith("×", f.ListBoxResult.Items(1).ToString())
        Assert.Matches("^\d+＋\d+=" & sum & "\s+√$", f.ListBoxResult.Items(2).ToString())
        Dim lines = Today()
        Assert.Equal(3, lines.Length)
        Assert.Matches("√$", lines(0))
        Assert.Matches("×$", lines(1))
        Assert.Matches("\?$", lines(2))
    End Sub

    <Fact>
    Public Sub OnlyDigitsBackspaceAndEnterReachTheAnswerBox()
        Dim f = Open()
        f.BNStart.PerformClick()
        ' Press returns Handled: a letter is kept out, a digit and backspace get through.
        Assert.True(Press(f, "a"c))
        Assert.False(Press(f, "7"c))
        Assert.False(Press(f, ChrW(Keys.Back)))
        ' Enter is kept out of the box but submits the empty answer, so one problem counts as
        ' done.
        Assert.True(Press(f, ChrW(Keys.Enter)))
        Assert.Equal("1", f.labelDoCount.Text)
    End Sub

    ''' <summary>Raises KeyPress on the answer box as typing does; True when the key was kept out.</summary>
    Private Function Press(ByVal f As MainForm, ByVal key As Char) As Boolean
        Dim e As New KeyPressEventArgs(key)
        ' OnKeyPress is protected on Control, so it is invoked through reflection on the answer
        ' box, and the handlers set Handled on this same args object.
        GetType(Control).GetMethod("OnKeyPress", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.TextBoxResult, {e})
        Return e.Handled
    End Function

    <Fact>
    Public Sub FinishWritesTheSummaryAndResets()
        Dim f = Open("optionMethod=0")
        f.BNStart.PerformClick()
        Answer(CStr(CInt(f.TextBoxNumber1.Text) + CInt(f.TextBoxNumber2.Text)))
        f.BNFinish.PerformClick()
        ' The day's report lines are joined so that Contains can search all of them at once.
        Dim report = String.Join(vbLf, Today())
        Assert.Contains("共做了:1题", report)
        Assert.Contains("做对:1题", report)
        Assert.Contains("正确率:100 %", report)
        ' The elapsed time is under ten seconds, so only this prefix is checked.
        Assert.Contains("用时:00:00:0", report)
        Assert.Equal({0, 0}, {f.doCount, f.rightCount})
        Assert.Equal("00:00:00", f.Labeltime.Text)
        Assert.False(f.TimerTest.Enabled)
    End Sub

    <Fact>
    Public Sub SessionFinishesAfterTheLastProblem()
        ' With MaxCount=2 the answers may be right or wrong; only the count of two ends the
        ' session.
        Dim f = Open("MaxCount=2")
        f.BNStart.PerformClick()
        Answer("1")
        Assert.True(f.TimerTest.Enabled)
        Answer("1")
        Assert.False(f.TimerTest.Enabled)
        Assert.Contains("共做了:2题", Today())
        Assert.Equal("开始", f.BNStart.Text)
    End Sub

    <Fact>
    Public Sub ClockShowsTheElapsedTime()
        Dim f = Open("TimeLimit=0")
        f.BNStart.PerformClick()
        ' Messages are pumped for 1.5 s so the clock timer can tick, and the label must then show
        ' one whole second.
        Dim until = Now.AddMilliseconds(1500)
        While Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        End While
        Assert.Equal("00:00:01", f.Labeltime.Text)
    End Sub

    <Fact>
    Public Sub FileReadGivesTheReportOrMakesItsFolder()
        Open()
        ' With no report folder, FileRead returns an empty string and creates the folder; once
        ' rpt.txt exists, its text is returned.
        Assert.Equal("", MainForm.FileRead())
        Assert.True(Directory.Exists(Report))
        File.WriteAllText(Path.Combine(Report, "rpt.txt"), "共做了:3题")
        Assert.Equal("共做了:3题", MainForm.FileRead())
    End Sub
End Class
