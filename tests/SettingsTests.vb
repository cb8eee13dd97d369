Imports System.IO
Imports System.Windows.Forms
Imports Xunit

Public Class SettingsTests
    Inherits Quiz

    <Fact>
    Public Sub StartWithoutConfigWritesTheDefaults()
        Open()
        ' Opening with no config.ini leaves a file holding all five defaults.
        Dim ini = File.ReadAllText(Config)
        For Each pair In {"maxBits\s*=\s*0", "optionMethod\s*=\s*0,1,2,3", "MaxCount\s*=\s*100", "TimeLimit\s*=\s*1", "Time\s*=\s*60"}
            Assert.Matches(pair, ini)
        Next
    End Sub

    <Fact>
    Public Sub LoadIniReadsWhatIsWrittenAndDefaultsTheRest()
        Dim f = Open("MaxCount=7")
        ' Only MaxCount comes from the file; bits 0, the time limit on, 60 and all four operation
        ' codes are defaults.
        Assert.Equal({7, 0, 1, 60}, {f.allCount, f.bits, f.timelimit, f.times})
        Assert.Equal({0, 1, 2, 3}, f.optionMethod)
        ' A value written after start takes effect only once loadIni runs again, which also
        ' updates the count label.
        f.WriteINI("profile", "MaxCount", "5")
        f.loadIni()
        Assert.Equal(5, f.allCount)
        Assert.Equal("5", f.LabelLevelCount.Text)
    End Sub

    <Fact>
    Public Sub SettingDialogShowsAndAppliesTheSettings()
        Dim f = Open()
        Dim shown As String = ""
        ' The default instance is read here because it is the one the 设置 click is expected to
        ' show.
        Dim dialog = MathTest.My.MyProject.Forms.SettingForm
        WithSettingDialog(f, Sub()
                                 ' TextBoxTime starts editable because CheckBoxLimit is ticked and
                                 ' its handler sets ReadOnly to Not Checked.
                                 shown = String.Join(" ", dialog.CheckBox0.Checked, dialog.CheckBox3.Checked, dialog.TextBoxMaxCount.Text, dialog.ComboBoxBits.SelectedIndex, dialog.CheckBoxLimit.Checked, dialog.TextBoxTime.ReadOnly, dialog.TextBoxTime.Text)
                                 dialog.CheckBox0.Checked = False
                                 dialog.CheckBox1.Checked = False
                                 dialog.CheckBox2.Checked = False
                                 dialog.CheckBox3.Checked = True
                                 dialog.ComboBoxBits.SelectedIndex = 0
                                 dialog.TextBoxMaxCount.Text = "5"
                                 dialog.CheckBoxLimit.Checked = False
                                 ' Unticking the limit makes the time box read-only, which adds
                                 ' the final True.
                                 shown &= " " & dialog.TextBoxTime.ReadOnly
                                 ' BNOK writes the settings, reloads them, deals a new problem and
                                 ' closes the dialog; with only box 3 ticked, optionMethod is
                                 ' written as 3.
                                 dialog.BNOK.PerformClick()
                             End Sub)
        Assert.Equal("True True 100 0 True False 60 True", shown)
        Assert.False(dialog.Visible)
        Dim ini = File.ReadAllText(Config)
        ' The whitespace after the value rules out further codes such as 3,1.
        Assert.Matches("optionMethod\s*=\s*3\s", ini)
        Assert.Matches("MaxCount\s*=\s*5\s", ini)
        Assert.Matches("TimeLimit\s*=\s*0\s", ini)
        Assert.Equal({3}, f.optionMethod)
        Assert.Equal({0, 5, 0}, {f.bits, f.allCount, f.timelimit})
        Assert.Equal("5", f.LabelLevelCount.Text)
        ' The problem dealt on OK uses the only operation left, ÷.
        Assert.Equal("÷", f.LabelMethod.Text)
    End Sub

    <Fact>
    Public Sub SettingDialogRefusesACountThatIsNotWhole()
        Dim f = Open()
        Dim dialog = MathTest.My.MyProject.Forms.SettingForm
        Dim stayed As Boolean
        ' Closes the message box that refuses the count, once it shows.
        Using closer As New Timer With {.Interval = 100}
            ' On each tick this closes every open form other than the main form and the dialog.
            AddHandler closer.Tick, Sub() Application.OpenForms.Cast(Of Form).Where(Function(w) w IsNot f And w IsNot dialog).ToList().ForEach(Sub(w) w.Close())
            WithSettingDialog(f, Sub()
                                     ' 2.5 fails Integer.TryParse, so BNOK shows its message and
                                     ' returns before anything is written.
                                     dialog.TextBoxMaxCount.Text = "2.5"
                                     closer.Start()
                                     dialog.BNOK.PerformClick()
                                     ' The dialog is still visible because BNOK returned before
                                     ' reaching Close.
                                     stayed = dialog.Visible
                                     dialog.Close()
                                 End Sub)
        End Using
        Assert.True(stayed)
        ' Both the loaded count and the file keep the default of 100.
        Assert.Equal(100, f.allCount)
        Assert.Matches("MaxCount\s*=\s*100", File.ReadAllText(Config))
    End Sub

    ''' <summary>Clicks 设置 and acts on the dialog once it shows.</summary>
    Private Sub WithSettingDialog(ByVal f As MainForm, ByVal act As Action)
        Using shows As New Timer With {.Interval = 100}
            AddHandler shows.Tick, Sub()
                                       ' The timer is stopped first so act runs only once, even
                                       ' when act itself pumps messages while a message box is
                                       ' open.
                                       shows.Stop()
                                       act()
                                   End Sub
            shows.Start()
            ' The click shows the dialog, and act then runs from the timer tick while that dialog
            ' is open.
            f.BNSetting.PerformClick()
        End Using
    End Sub
End Class
