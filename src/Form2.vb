' Shows a device's command set as buttons, sends the chosen command over a serial link, and shows
' both the text sent and the reply. Command templates come from pf.CommandNames into Cmnd, and
' button captions come from pf.CBTitle through Entry. Each send runs the same steps: show the
' text, clear the reply, stop Timer1, disable the buttons, call SendCom, and only if it returns
' True start Timer1 and re-enable the buttons. Timer1 then reads a single reply through RecvCom.
' Timer2 repeats the first command at the interval in Intvl while RepeatSwitch is checked, and it
' is paused whenever the form is hidden.
Imports System.IO.Ports

Public Class Form2

    Dim pf As New DeviceProtocol '変換計算フォーム

    Dim lp As Integer
    Public Cmnd() As String 'コマンド文字列
    Public objCom As SerialPort

    Private Sub Form2_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Cmnd = pf.CommandNames
        Me.Text = "Example Devices,Co.Ltd RF Products Division" + Space(3) + "Rev." + Strings.Left(Me.ProductVersion, 5)

        ' Entry returns how many caption strings it consumed, so zero means pf.CBTitle was empty;
        ' the form then hands control back to Form1 and closes itself.
        If (Entry(pf.CBTitle) = 0) Then
            Form1.Select()
            Form1.Show()
            Me.Close()
        End If

    End Sub

    Private Sub Form2_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Form1 is brought back on close only while MyDisCon is True; otherwise the form closes
        ' with nothing reshown.
        If (MyDisCon) Then
            Form1.Select()
            Form1.Show()
        End If

    End Sub

    Private Sub Form2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus
        TextBoxSnd.Text = ""
        TextBoxRes.Text = ""
    End Sub

    ''' <summary>
    ''' This is the repeat path Timer2 uses; it follows Button1's send sequence, but passes 1 as the
    ''' second SendCom argument and leaves Timer2 and logging alone.
    ''' </summary>
    Private Sub RepeatCmnd()
        TextBoxSnd.Text = Cmnd(0)
        TextBoxRes.Text = ""
        Timer1.Enabled = False
        SleepButton()
        ' If SendCom returns False, Timer1 stays off and every button stays disabled.
        If SendCom(Cmnd(0), 1) = True Then
            Timer1.Enabled = True
            WakeButton()
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        TextBoxSnd.Text = Cmnd(0)
        TextBoxRes.Text = ""
        Timer1.Enabled = False
        SleepButton()
        If SendCom(Cmnd(0)) = True Then
            Timer1.Enabled = True
            WakeButton()
        End If
        ' Repeating starts only after the first manual send has been issued; from then on
        ' Timer2_Tick drives RepeatCmnd, and StartLog is called once here.
        If RepeatSwitch.Checked = True Then
            Timer2.Interval = CorrectIntvl(Intvl.Text)
            Timer2.Enabled = True
            StartLog()
        End If

    End Sub

    ''' <summary>
    ''' Turns the interval text in seconds into milliseconds, clamped to 1..3600 s; for example "0"
    ''' gives 1000 and "5000" gives 3600000. CInt rounds "2.5" to 2 (banker's rounding), giving
    ''' 2000. Text CInt cannot convert raises an error, which On Error Resume Next turns into the
    ''' message branch. That branch writes "1" back through the ByRef argument, which VB copies back
    ''' into Intvl.Text, and returns 1000.
    ''' </summary>
    Private Function CorrectIntvl(ByRef IntervalText As String) As Integer
        On Error Resume Next
        Dim n As Integer
        n = CInt(IntervalText)
        If Err.Number = 0 Then
            If n <= 1 Then n = 1
            If n >= 3600 Then n = 3600
            CorrectIntvl = n * 1000
            Exit Function
        Else
            MsgBox("Correct interval value(sec) from 1 to 3600")
            IntervalText = "1"
            Return 1000
        End If
    End Function

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim snd As String
        If TransmitSwitch.Checked = True Then
            ' The "??" placeholder in the command template becomes "01" when transmit is on and
            ' "00" when it is off.
            snd = Replace(Cmnd(1), "??", "01")
        Else
            snd = Replace(Cmnd(1), "??", "00")
        End If
        TextBoxSnd.Text = snd
        TextBoxRes.Text = ""
        Timer1.Enabled = False
        SleepButton()
        If SendCom(snd) = True Then
            Timer1.Enabled = True
            WakeButton()
        End If

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim ad As String
        If BucAdd.SelectedItem = Nothing Then
            ad = Replace(Cmnd(2), "??", "01")
        Else
            ad = Replace(Cmnd(2), "??", BucAdd.SelectedItem)
        End If
        MsgBox("This Command is not support.")
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim FrqCmd As String

        If dtFreq.TextLength = 0 Then
            FrqCmd = Replace(Cmnd(3), "????", "00 00")
        Else
            FrqCmd = Replace(Cmnd(3), "????", pf.DualByte(dtFreq.Text)(0) & " " & pf.DualByte(dtFreq.Text)(1))

        End If
        MsgBox("This Command is not support.")
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Dim AttCmd As String

        AttCmd = Cmnd(4)

        ' An empty box is treated as zero attenuation: the box is filled with "0" and the
        ' placeholder becomes three zero fields.
        If AttenuationTextBox.TextLength = 0 Then
            AttenuationTextBox.Text = "0"
            AttCmd = Replace(Cmnd(4), "??????", "00 00 00")
        Else
            ' Attenuation must be a number between 0 and 15.5 dB.
            If Not IsNumeric(AttenuationTextBox.Text) OrElse CSng(AttenuationTextBox.Text) > 15.5 OrElse CSng(AttenuationTextBox.Text) < 0 Then
                MsgBox("Specified value is out of range")
                Exit Sub
            End If

            ' Only 0.5 dB steps pass this check, e.g. 15.5 Mod 0.5 = 0 is accepted while 1.3 Mod
            ' 0.5 = 0.3 is rejected.
            If CSng(AttenuationTextBox.Text) Mod 0.5 <> 0 Then
                MsgBox("Specified value is out of range")
                Exit Sub
            End If

            ' pf.Dec10 is expected to return at least three elements, which fill the six-character
            ' placeholder as space-separated fields.
            Dim AT = pf.Dec10(AttenuationTextBox.Text)
            AttCmd = Replace(Cmnd(4), "??????", AT(0) & " " & AT(1) & " " & AT(2))
        End If
        TextBoxSnd.Text = AttCmd
        TextBoxRes.Text = ""
        Timer1.Enabled = False
        SleepButton()
        If SendCom(AttCmd) = True Then
            Timer1.Enabled = True
            WakeButton()
        End If
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        TextBoxSnd.Text = Cmnd(5)
        TextBoxRes.Text = ""
        Timer1.Enabled = False
        SleepButton()
        If SendCom(Cmnd(5)) = True Then
            Timer1.Enabled = True
            WakeButton()
        End If
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        MsgBox("This Command is not support.")
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        TextBoxSnd.Text = Cmnd(7)
        TextBoxRes.Text = ""
        Timer1.Enabled = False
        SleepButton()
        If SendCom(Cmnd(7)) = True Then
            Timer1.Enabled = True
            WakeButton()
        End If

    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        TextBoxSnd.Text = Cmnd(8)
        TextBoxRes.Text = ""
        Timer1.Enabled = False
        SleepButton()
        If SendCom(Cmnd(8)) = True Then
            Timer1.Enabled = True
            WakeButton()
        End If

    End Sub

    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        TextBoxSnd.Text = Cmnd(9)
        TextBoxRes.Text = ""
        Timer1.Enabled = False
        SleepButton()
        If SendCom(Cmnd(9)) = True Then
            Timer1.Enabled = True
            WakeButton()
        End If
    End Sub

    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        TextBoxSnd.Text = Cmnd(10)
        TextBoxRes.Text = ""
        Timer1.Enabled = False
        SleepButton()
        If SendCom(Cmnd(10)) = True Then
            Timer1.Enabled = True
            WakeButton()
        End If
    End Sub

    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        TextBoxSnd.Text = Cmnd(11)
        TextBoxRes.Text = ""
        Timer1.Enabled = False
        SleepButton()
        If SendCom(Cmnd(11)) = True Then
            Timer1.Enabled = True
            WakeButton()
        End If
    End Sub


    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        TextBoxSnd.Text = Cmnd(12)
        TextBoxRes.Text = ""
        Timer1.Enabled = False
        SleepButton()
        If SendCom(Cmnd(12)) = True Then
            Timer1.Enabled = True
            WakeButton()
        End If
    End Sub
    '-----------Exit-------------------
    Private Sub Button99_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button99.Click
        ' Timer1 is stopped whether or not the form is hidden. Hiding also pauses repeating
        ' (Form2_VisibleChanged).
        If MyDisCon Then
            Me.Hide()
            Form1.Show()
        End If
        Timer1.Enabled = False
    End Sub

    Private Sub Form2_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        ' Timer2 stops while the form is hidden and runs again when it is shown.
        Static Repeating As Boolean
        If Me.Visible Then
            Timer2.Enabled = Repeating
        Else
            Repeating = Timer2.Enabled
            Timer2.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Builds a string by passing each byte through Chr; an empty array has UBound -1, so the loop
    ''' is skipped and "" is returned.
    ''' </summary>
    Private Function Cary(ByVal d() As Byte) As String
        Dim v As String = ""
        For i As Integer = 0 To UBound(d)
            v += Chr(d(i))
        Next
        Return v
    End Function

    ''' <summary>
    ''' Timer1 acts as a one-shot poll: it reads once and switches itself off on either branch, and
    ''' when RecvCom returns Nothing the reply box stays blank.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Dim str As String
        str = RecvCom()
        If str <> Nothing Then
            TextBoxRes.Text = str
            Timer1.Enabled = False
        Else
            Timer1.Enabled = False
        End If

    End Sub


    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        ' Unchecking RepeatSwitch stops Timer2, but the tick that notices still sends one final
        ' command.
        If RepeatSwitch.Checked = False Then Timer2.Enabled = False
        RepeatCmnd()
    End Sub

    '-----------Sleep Buttons-------------------
    Private Sub SleepButton()
        ' Timer1's reply poll runs with all thirteen buttons disabled, so no second command can
        ' start before a reply is read.
        Dim xButton() As Button = {Button1, Button2, Button3, Button4, Button5, Button6, Button7, Button8, Button9, Button10, Button11, Button12, Button13}
        For Each Dp As Button In xButton
            Dp.Enabled = False
        Next
    End Sub

    '-----------Wake Up Buttons-------------------
    Private Sub WakeButton()
        Dim xButton() As Button = {Button1, Button2, Button3, Button4, Button5, Button6, Button7, Button8, Button9, Button10, Button11, Button12, Button13}
        For Each Dp As Button In xButton
            Dp.Enabled = True
        Next
        ' Buttons 3, 4, 6 and 7 are forced off after every wake-up, so they stay disabled whatever
        ' the loop above set.
        Button3.Enabled = False
        Button4.Enabled = False
        Button6.Enabled = False
        Button7.Enabled = False
    End Sub
    '-----------ボタン設定読込みサブルーチン-------------------
    Public Function Entry(ByVal d() As String) As Integer
        Dim vc As Integer
        Dim xButton() As Button = {Button1, Button2, Button3, Button4, Button5, Button6, Button7, Button8, Button9, Button10, Button11, Button12, Button13}
        For Each Dp As Button In xButton
            Dp.Visible = False
        Next

        For Each ds As String In d
            Select Case vc
                Case 0
                Case 1
                Case 4
                Case 8
                Case Else
                    vc += 1
                    Continue For
            End Select
            xButton(vc).Visible = True
            vc += 1
            xButton(vc - 1).Text = ds
        Next
        Return vc
    End Function

    Private Sub TransmitSwitch_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TransmitSwitch.CheckedChanged
        Dim s As String
        If TransmitSwitch.Checked = True Then TransmitSwitch.Text = "Transmit ON"
        If TransmitSwitch.Checked = False Then TransmitSwitch.Text = "Transmit OFF"
        ' With CommandSwitch checked, toggling only changes the caption, and Button2 must be used
        ' to send; otherwise the toggle sends the same command Button2 would build.
        If CommandSwitch.Checked = True Then
            Exit Sub
        Else
            If TransmitSwitch.Checked = True Then
                s = Replace(Cmnd(1), "??", "01")
            Else
                s = Replace(Cmnd(1), "??", "00")
            End If
            TextBoxSnd.Text = s
            TextBoxRes.Text = ""
            Timer1.Enabled = False
            SleepButton()
            If SendCom(s) = True Then
                Timer1.Enabled = True
                WakeButton()
            End If
        End If

    End Sub

    Private Sub RepeatSwitch_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RepeatSwitch.CheckedChanged
        ' The interval box and its label are shown only while repeating is selected; the value
        ' itself is read only when Button1 starts a repeat.
        If RepeatSwitch.Checked = True Then
            Intvl.Visible = True
            Label14.Visible = True
        Else
            Intvl.Visible = False
            Label14.Visible = False
        End If
    End Sub

    Private Sub Intvl_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Intvl.TextChanged
        If Not IsNumeric(Intvl.Text) Then Exit Sub
        ' Rounds any fraction to whole seconds, e.g. "2.5" becomes "2". Rewriting the text fires
        ' TextChanged again, and that pass sees equal values and stops.
        If CSng(Intvl.Text) <> CInt(Intvl.Text) Then
            MsgBox("Interval should be set by 1 second bit.")
            Intvl.Text = CStr(CInt(Intvl.Text))
        End If
    End Sub

End Class
