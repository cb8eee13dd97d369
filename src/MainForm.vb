' Runs a timed arithmetic drill: genTest draws two operands and an operation from the configured
' set, the user types an answer, and Submit_Click grades it with calculate, logs the line to a
' dated report file and draws the next problem. Settings for digit level, allowed operations,
' problem count and time limit come from config.ini through loadIni and ReadINI, which also write
' missing keys back. The shared counters doCount, rightCount and sec drive the labels.
' BNFinish_Click writes a summary to the report and resets those counters; it is reached from its
' button, after the last problem or from the time limit in TimerTest_Tick. BNStart_Click switches
' between running and paused by starting or stopping the timer and enabling or disabling input.
Option Explicit On
Imports System.IO
Imports Microsoft.VisualBasic

Public Class MainForm

    ''' <summary>
    ''' Single generator used by genTest and rand for every operation choice and operand.
    ''' </summary>
    Dim r As New Random
    ''' <summary>
    ''' Operation code of the current problem: 0 add, 1 subtract, 2 multiply, 3 divide. The same
    ''' codes are used by calculate and getMethodLabel.
    ''' </summary>
    Dim method As Integer
    ''' <summary>
    ''' Elapsed ticks of TimerTest, shown as h:m:s; only BNFinish_Click clears it, so pausing keeps
    ''' it.
    ''' </summary>
    Dim sec As Integer = 0

    ''' <summary>
    ''' Number of problems per session, from MaxCount; the remaining count shown is allCount minus
    ''' doCount.
    ''' </summary>
    Public allCount As Integer
    ''' <summary>
    ''' Non-zero enables the limit, and times is then the limit in minutes, compared with sec / 60.
    ''' </summary>
    Public timelimit As Integer
    Public times As Integer
    Public doCount As Integer
    Public rightCount As Integer
    ''' <summary>
    ''' Level passed to rand: 0 gives 1 to 9, 1 gives 10 to 99, 2 gives 100 to 999, 3 gives 0 to
    ''' 998; also used as the SettingForm combo index.
    ''' </summary>
    Public bits As Integer
    ''' <summary>
    ''' Allowed operation codes; loadIni resizes it to the number of INI entries, and a duplicated
    ''' code is drawn more often by genTest.
    ''' </summary>
    Public optionMethod(4) As Integer
    Public rightRate As Double


    ' Testing
    Private Sub Submit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Submit.Click
        Dim no1, no2 As Integer
        no1 = CInt(TextBoxNumber1.Text)
        no2 = CInt(TextBoxNumber2.Text)

        Dim mark As String
        ' An empty answer is logged with ? and counted as done but not right.
        If TextBoxResult.Text <> "" Then
            If calculate(no1, no2, method) = CInt(TextBoxResult.Text) Then
                mark = "√"
                rightCount += 1
            Else
                mark = "×"
            End If
        Else
            mark = "?"
        End If

        doCount += 1

        ' Newest result goes to index 0 so the list reads latest first; the same text is appended
        ' to today's report file.
        ListBoxResult.Items.Insert(0, TextBoxNumber1.Text + getMethodLabel(method) + TextBoxNumber2.Text + "=" + TextBoxResult.Text + "     " + mark)

        FileWrite(TextBoxNumber1.Text + getMethodLabel(method) + TextBoxNumber2.Text + "=" + TextBoxResult.Text + "     " + mark)

        LabelRightCount.Text = CStr(rightCount)
        labelDoCount.Text = CStr(doCount)
        LabelLevelCount.Text = CStr(allCount - doCount)
        ' doCount is at least 1 after the increment; e.g. 3 right of 4 done shows 75 %.
        LabelRightRate.Text = Format(rightCount / doCount * 100, "0.##") + " %"
        ' The next problem is drawn before the end check, so after the last submit a new problem
        ' is still on screen when input is disabled.
        genTest()
        LabelMethod.Text = getMethodLabel(method)
        TextBoxResult.Text = ""
        TextBoxResult.Focus()

        ' Reaching the set count ends the session as if Finish were pressed; with allCount 100
        ' this fires on the hundredth submit.
        If allCount - doCount < 1 Then
            BNFinish_Click(BNFinish, e)
        End If

    End Sub

    Private Sub BNSetting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BNSetting.Click
        ' Only checks boxes for codes in the list and never unchecks any, so boxes already checked
        ' on SettingForm stay checked.
        For i As Integer = 0 To UBound(optionMethod)
            Select Case optionMethod(i)
                Case 0
                    SettingForm.CheckBox0.Checked = True
                Case 1
                    SettingForm.CheckBox1.Checked = True
                Case 2
                    SettingForm.CheckBox2.Checked = True
                Case 3
                    SettingForm.CheckBox3.Checked = True
            End Select
        Next

        SettingForm.TextBoxMaxCount.Text = CStr(allCount)
        ' bits doubles as the combo index, so the combo's item order has to match rand's levels.
        SettingForm.ComboBoxBits.SelectedIndex = bits
        If timelimit > 0 Then
            SettingForm.CheckBoxLimit.Checked = True
            SettingForm.TextBoxTime.ReadOnly = False
        Else
            SettingForm.CheckBoxLimit.Checked = False
            SettingForm.TextBoxTime.ReadOnly = True
        End If
        SettingForm.TextBoxTime.Text = CStr(times)
        SettingForm.ShowDialog()
    End Sub

    Private Sub MainForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The timer starts stopped; answering begins only through BNStart_Click.
        TimerTest.Enabled = False
        rightCount = 0
        doCount = 0
        ' loadIni has to run before genTest, which needs bits and optionMethod.
        loadIni()
        genTest()
    End Sub


    Sub loadIni()
        Dim tmp, options As String
        Dim arrOption() As String
        Dim cnt As Integer

        ' Each ReadINI call writes the default back when the key is missing, so the first run
        ' produces a complete config.ini.
        tmp = ReadINI("profile", "maxBits", "0")
        ' Int truncates a fractional value; a non-numeric value makes Int throw.
        bits = CInt(Int(Trim(tmp)))

        options = ReadINI("profile", "optionMethod", "0,1,2,3")
        arrOption = options.Split(","c)

        ' Size follows the INI list, e.g. 0,2 gives two entries, replacing the five-slot
        ' declaration.
        ReDim optionMethod(UBound(arrOption))
        For cnt = 0 To UBound(arrOption)
            ' Empty pieces, as in 0,,2, are skipped and keep their default 0, the add code.
            If arrOption(cnt) <> "" Then
                optionMethod(cnt) = CInt(arrOption(cnt))
            End If
        Next

        tmp = ReadINI("profile", "MaxCount", "100")
        allCount = CInt(Int(tmp))

        tmp = ReadINI("profile", "TimeLimit", "1")
        timelimit = CInt(Int(tmp))

        tmp = ReadINI("profile", "Time", "60")
        times = CInt(Int(tmp))


        LabelLevelCount.Text = CStr(allCount - doCount)

    End Sub

    ''' <summary>
    ''' Returns False when UBound raises, i.e. the array was never dimensioned; On Error Resume Next
    ''' turns the error into Err.Number.
    ''' </summary>
    Function IsInit(ByVal a() As Integer) As Boolean
        On Error Resume Next
        Dim c As Long
        c = UBound(a)
        IsInit = (Err.Number = 0)
    End Function
    Private Sub TextBoxResult_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBoxResult.KeyPress
        Select Case e.KeyChar
            ' Digits and Backspace pass unless the box already holds a period; no minus sign can
            ' be typed, which is why subtraction keeps answers non-negative.
            Case "0"c To "9"c, ChrW(Keys.Back)
                If InStr(1, TextBoxResult.Text, ".") > 0 Then
                    e.Handled = True
                End If
            Case ChrW(Keys.Enter)
                Submit_Click(Submit, e)
                TextBoxResult.Focus()
                e.Handled = True
            ' Every other key is swallowed.
            Case Else
                e.Handled = True
        End Select
    End Sub

    ''' <summary>
    ''' Returns the correct answer for an operation code; unknown codes fall back to addition,
    ''' matching getMethodLabel's fallback.
    ''' </summary>
    Private Function calculate(ByVal no1 As Integer, ByVal no2 As Integer, ByVal flag As Integer)
        Select Case flag
            Case 0
                calculate = no1 + no2
            Case 1
                calculate = no1 - no2
            Case 2
                calculate = no1 * no2
            Case 3
                ' Int floors the quotient; genTest builds the dividend as a multiple of the
                ' divisor, so nothing is dropped, e.g. 56 / 7 gives 8.
                calculate = Int(no1 / no2)
            Case Else
                calculate = no1 + no2
        End Select
    End Function

    ' Method:
    '0:+  1:-  2:*  3:/
    Sub genTest()
        'Get Options
        If Not IsInit(optionMethod) Then Return

        ' r.Next(n) yields 0 to n - 1, so every slot is equally likely; with 0,1,2,3 each
        ' operation has a 1 in 4 chance.
        method = optionMethod(r.Next(UBound(optionMethod) + 1))

        ' The second operand is drawn first because division must fix the divisor before building
        ' the dividend.
        TextBoxNumber2.Text = CStr(rand(bits))
        Select Case method
            Case 0
                TextBoxNumber1.Text = CStr(rand(bits))
            Case 2
                TextBoxNumber1.Text = CStr(rand(bits))
            Case 1
                TextBoxNumber1.Text = CStr(rand(bits))
                ' Swaps so the larger number comes first and the difference is non-negative:
                ' drawing 3 and 8 shows 8 - 3.
                If CInt(TextBoxNumber2.Text) > CInt(TextBoxNumber1.Text) Then    '减法情况
                    Dim tmp As Integer
                    tmp = CInt(TextBoxNumber2.Text)
                    TextBoxNumber2.Text = TextBoxNumber1.Text
                    TextBoxNumber1.Text = CStr(tmp)
                End If
            Case 3
                ' rand(3) can return 0, so the divisor is redrawn until it is non-zero.
                While TextBoxNumber2.Text = 0      '避免零作分母
                    TextBoxNumber2.Text = CStr(rand(bits))
                End While
                ' The dividend is the quotient times the divisor, so the division is exact:
                ' divisor 7 and a draw of 8 give 56.
                TextBoxNumber1.Text = CStr(rand(bits) * TextBoxNumber2.Text)
                ' While the dividend has too many digits, e.g. 100 or more with bits = 1, it is
                ' redrawn with a quotient of 1 to 9, so the loop can end for every bits value.
                While TextBoxNumber1.Text >= 10 ^ (bits + 1)
                    TextBoxNumber1.Text = CStr(rand(0) * TextBoxNumber2.Text)
                End While
        End Select

        LabelMethod.Text = getMethodLabel(method)
        TextBoxResult.Text = ""
        TextBoxResult.Focus()
    End Sub

    ''' <summary>
    ''' Draws a number of bit + 1 digits: Next(9 * 10^bit) gives 0 to 9 * 10^bit - 1, then 10^bit is
    ''' added, so bit 1 gives 10 to 99; level 3 instead gives 0 to 998.
    ''' </summary>
    Private Function rand(ByVal bit As Integer)
        If bit = 3 Then
            rand = r.Next(999)
        Else
            rand = r.Next(CInt(9 * 10 ^ bit)) + 10 ^ (bit)
        End If
    End Function

    ''' <summary>
    ''' Full-width symbols for display and logging; the code order has to match calculate.
    ''' </summary>
    Private Function getMethodLabel(ByVal flag As Integer) As String
        Select Case flag
            Case 0
                getMethodLabel = "＋"
            Case 1
                getMethodLabel = "－"
            Case 2
                getMethodLabel = "×"
            Case 3
                getMethodLabel = "÷"
            Case Else
                getMethodLabel = "＋"
        End Select
    End Function

    ''' <summary>
    ''' Reads a key from config.ini beside the executable through the Win32 GetPrivateProfileString
    ''' call.
    ''' </summary>
    Function ReadINI(ByVal profile As String, ByVal key As String, ByVal defvalue As String) As String
        Dim inipos As String = My.Application.Info.DirectoryPath & "\config.ini"
        Try
            Dim myFile As New FileInfo(inipos)

            ' A missing file is created by writing the default, and the default is returned.
            If Not myFile.Exists Then
                WriteINI(profile, key, defvalue)
                ReadINI = defvalue
                Exit Function
            End If
            Dim value As String
            value = New String(" ", 500)
            Dim res As Integer

            ' res is the number of characters copied into the 500-character buffer, and Left drops
            ' the padding; longer values are cut short.
            res = GetPrivateProfileString(profile, key, defvalue, value, 500, inipos)
            Dim f As String
            f = Strings.Left(value, res)
            ' A result equal to the default, whether the key was absent or set to it, is written
            ' back so the key exists.
            If f = defvalue Then WriteINI(profile, key, defvalue)
            ReadINI = f
        Catch ex As Exception
            ' Any failure returns the default and tries to store it.
            WriteINI(profile, key, defvalue)
            ReadINI = defvalue
        End Try
    End Function

    Sub WriteINI(ByVal profile As String, ByVal key As String, ByVal value As String)
        Dim inipos As String = My.Application.Info.DirectoryPath & "\config.ini"

        Try
            Dim res As Integer

            res = WritePrivateProfileString(profile, key, value, inipos)

            ' WritePrivateProfileString returns 0 on failure, which is shown in a message box;
            ' exceptions are swallowed.
            If res = 0 Then
                MsgBox("错误：" & Err.Number & vbCrLf & Err.Description, MsgBoxStyle.Critical, "写入INI文件错误")
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Returns report\rpt.txt decoded with the system default encoding, or an empty string when it
    ''' is absent or unreadable; when absent it creates the report folder.
    ''' </summary>
    Public Shared Function FileRead() As String
        Dim rpt_log As String = My.Application.Info.DirectoryPath & "\report\rpt.txt"
        Try

            If Dir(rpt_log) <> "" Then
                Dim infile As FileStream = File.Open(rpt_log, FileMode.Open)
                Dim bytes(infile.Length - 1) As Byte
                infile.Read(bytes, 0, CInt(infile.Length))
                FileRead = System.Text.Encoding.Default.GetChars(bytes)
                infile.Close()
            Else
                Dim createPath As FileInfo = New FileInfo(rpt_log)
                MkDir(createPath.Directory.ToString)
                FileRead = ""
            End If

        Catch ex As Exception
            FileRead = ""
        End Try
    End Function

    ''' <summary>
    ''' Appends one line to report\yyyy-MM-dd.txt, so each day gets its own file; the folder and
    ''' file are created on first use.
    ''' </summary>
    Public Shared Sub FileWrite(ByVal line As String)
        Dim logday As String = Format(Now, "yyyy-MM-dd")
        Dim rpt_path As String = My.Application.Info.DirectoryPath & "\report"
        Dim rpt_log As String = rpt_path & "\" & logday & ".txt"

        Try
            Dim fs As FileStream
            If Dir(rpt_log) <> "" Then
                fs = New FileStream(rpt_log, FileMode.Append)
            Else
                Dim createPath As DirectoryInfo = New DirectoryInfo(rpt_path)
                If Not createPath.Exists Then
                    MkDir(rpt_path)
                End If
                fs = New FileStream(rpt_log, FileMode.CreateNew)
            End If
            Dim m_streamWriter As StreamWriter = New StreamWriter(fs)
            m_streamWriter.WriteLine(line)
            ' Closing the writer also closes fs, releasing the file for the next append.
            m_streamWriter.Close()
        Catch ex As Exception
            ' On failure a message is shown and the line is lost.
            MsgBox("记录报告发生错误")
        End Try
    End Sub

    Private Sub TimerTest_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerTest.Tick
        sec += 1
        Dim h, m, s As Integer
        ' Worked split for sec 3725: m = 62 Mod 60 = 2, h = floor((3725 - 120) / 3600) = 1, s =
        ' 3725 - 120 - 3600 = 5, shown as 01:02:05.
        m = CInt(Int(sec / 60)) Mod 60
        h = CInt(Int((sec - m * 60) / 3600))
        s = sec - m * 60 - h * 3600
        Labeltime.Text = Format(h, "00") + ":" + Format(m, "00") + ":" + Format(s, "00")
        ' times is in minutes: times 60 ends the session once sec reaches 3600.
        If (timelimit > 0) And ((sec / 60) >= times) Then
            ' Finish stops the timer before the modal message box, so no further ticks arrive
            ' while it waits.
            BNFinish_Click(BNFinish, e)
            MsgBox("时间到，停止做答")
        End If
    End Sub

    ''' <summary>
    ''' Each of the three link labels opens its own target through the shell; launch failures are
    ''' ignored.
    ''' </summary>
    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked, LinkLabel2.LinkClicked, LinkLabel3.LinkClicked
        Try
            If sender.Equals(LinkLabel1) Then
                System.Diagnostics.Process.Start("http://authorblog.example")
            End If
            If sender.Equals(LinkLabel2) Then
                System.Diagnostics.Process.Start("http://wpa.qq.com/msgrd?v=3&uin=10000000&site=qq&menu=yes")
            End If
            If sender.Equals(LinkLabel3) Then
                System.Diagnostics.Process.Start("mailto:author@mail.example")
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub BNFinish_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BNFinish.Click
        ' Stopping first freezes sec so the summary time matches the display.
        TimerTest.Stop()

        Dim h, m, s As Integer
        m = CInt(Int(sec / 60)) Mod 60
        h = CInt(Int((sec - m * 60) / 3600))
        s = sec - m * 60 - h * 3600
        FileWrite("---------------------")
        FileWrite("共做了:" + CStr(doCount) + "题")
        FileWrite("做对:" + CStr(rightCount) + "题")
        ' The rate line is skipped when nothing was done, which would divide by zero.
        If doCount > 0 Then FileWrite("正确率:" + Format(rightCount / doCount * 100, "0.##") + " %")
        FileWrite("用时:" + Format(h, "00") + ":" + Format(m, "00") + ":" + Format(s, "00"))
        FileWrite(vbCr + "---------------------------------------")

        BNStart.Text = "开始"
        BNFinish.Enabled = False
        TextBoxResult.Enabled = False
        Submit.Enabled = False
        ' Counters reset so the next start begins a fresh session; allCount is kept.
        sec = 0
        doCount = 0
        rightCount = 0

        Labeltime.Text = "00:00:00"
    End Sub

    Private Sub BNStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BNStart.Click
        ' TimerTest.Enabled serves as the running flag: stopped means start or resume, running
        ' means pause.
        If Not TimerTest.Enabled Then
            BNStart.Text = "暂停"
            BNFinish.Enabled = True
            TextBoxResult.Enabled = True
            Submit.Enabled = True
            TextBoxResult.Focus()
            TimerTest.Start()
        Else
            ' Pausing disables input so no answers are graded while the clock is stopped; sec and
            ' the counters are kept.
            TimerTest.Stop()
            BNStart.Text = "继续"
            BNFinish.Enabled = False
            Submit.Enabled = False
            TextBoxResult.Enabled = False
        End If
    End Sub
End Class
