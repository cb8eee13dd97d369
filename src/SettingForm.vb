''' <summary>
''' Settings dialog. MainForm.BNSetting_Click fills it with the current settings; 确定 writes them
''' to config.ini and has the quiz follow them at once.
''' </summary>
Public Class SettingForm

    Private Sub CheckBoxLimit_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxLimit.CheckedChanged
        TextBoxTime.ReadOnly = Not CheckBoxLimit.Checked
    End Sub

    Private Sub BNOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BNOK.Click
        Dim n As Integer
        ' loadIni reads both with CInt(Int(...)), which fails on anything but a number.
        If Not Integer.TryParse(TextBoxMaxCount.Text, n) Or Not Integer.TryParse(TextBoxTime.Text, n) Then
            MsgBox("题量和时间须为整数", MsgBoxStyle.Exclamation, "设置")
            Return
        End If

        ' The codes of the ticked boxes joined by commas, e.g. "0,3" for ＋ and ÷.
        Dim options As String = ""
        Dim boxes() As CheckBox = {CheckBox0, CheckBox1, CheckBox2, CheckBox3}
        For i As Integer = 0 To UBound(boxes)
            If boxes(i).Checked Then options = options & IIf(options = "", "", ",") & CStr(i)
        Next

        MainForm.WriteINI("profile", "maxBits", CStr(ComboBoxBits.SelectedIndex))
        MainForm.WriteINI("profile", "optionMethod", options)
        MainForm.WriteINI("profile", "MaxCount", TextBoxMaxCount.Text)
        MainForm.WriteINI("profile", "TimeLimit", IIf(CheckBoxLimit.Checked, "1", "0"))
        MainForm.WriteINI("profile", "Time", TextBoxTime.Text)
        MainForm.loadIni()
        MainForm.genTest()
        Close()
    End Sub
End Class
