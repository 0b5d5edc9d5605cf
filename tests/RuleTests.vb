''' <summary>The rules that the jobs rest on: decoding, encodings, intervals, checks and errors.</summary>
Public Class RuleTests

    ''' <summary>
    ''' DeviceProtocol is used directly, without the serial port, to decode byte arrays and build
    ''' frame fields; its decoding still fills Form2's boxes.
    ''' </summary>
    ReadOnly Protocol As New BUC_EP001_1.DeviceProtocol

    <Fact>
    Sub RepliesAreDecodedAndChecked()
        Ui.Run(Sub()
                   ' Address 2, 01 2C = 300 hundredths, F6 = -10 deg.C, 5D = class 5 with bits 0, 2, 3.
                   Dim status() As Byte = {&H20, &H1, &H2C, &HF6, &H5D, &H20, &HC0}
                   ' 20+01+2C+F6+5D+20 = 448, and 448 mod 256 = C0, so the checksum holds and the
                   ' last line is empty.
                   Assert.Equal(Lines("20", "01", "2C", "F6", "5D", "20", ""), Protocol.DecResp(status, 1))
                   ' 300 hundredths shows as 3. The low nibble D = 1101 gives the four flags 1, 0,
                   ' 1, 1 for bits 0 to 3, and firmware is the high nibble of 20.
                   Assert.Equal({"2", "3", "-10", "1", "0", "1", "1", "5", "2"}, Ui.Fields())

                   ' Raising the checksum byte by one makes the sum check fail, reported as a last
                   ' line False.
                   status(6) = &HC1
                   Assert.EndsWith(vbNewLine & "False", Protocol.DecResp(status, 1))

                   ' A short reply fails its checksum and leaves the fields it cannot fill.
                   Assert.Equal(Lines("10", "False"), Protocol.DecResp({&H10, &H1}, 1))
                   ' The address comes from the one byte present, so Data01 changes from 2 to 1,
                   ' while the temperature keeps -10 from the earlier reply.
                   Assert.Equal("1", Panel.Data01TextBox.Text)
                   Assert.Equal("-10", Panel.Data03TextBox.Text)

                   Panel.AttenuationTextBox.Text = "3"
                   Dim result As Object = Nothing
                   ' Digits 03 02 00 read as 320 tenths, 32.0 dB. The checksum 10+04+00+03+02+00 =
                   ' 19 holds, yet the value is refused and the box keeps 3.
                   Assert.Equal({"Error! -- Value is out of range."}, Ui.Boxes(Sub() result = Protocol.DecResp({&H10, &H4, 0, 3, 2, 0, &H19}, 4)))
                   Assert.Equal("3", Panel.AttenuationTextBox.Text)
               End Sub)
    End Sub

    <Fact>
    Sub FramesEncodeValuesAsHexFields()
        Ui.Run(Sub()
                   ' Dec10 splits a value into tens, units and tenths digits, so 15.5 gives 1, 5,
                   ' 5.
                   Assert.Equal({"01", "05", "05"}, Protocol.Dec10(15.5))
                   Assert.Equal({"00", "00", "05"}, Protocol.Dec10(0.5))
                   Dim result As Object = Nothing
                   ' 16 is above the accepted range, so a box is shown and an empty string comes
                   ' back instead of digits.
                   Assert.Single(Ui.Boxes(Sub() result = Protocol.Dec10(16)))
                   Assert.Equal("", result)
                   ' 3.25 has a hundredths part, so a box is shown, but the digits for 3.2 still
                   ' come back.
                   Assert.Single(Ui.Boxes(Sub() result = Protocol.Dec10(3.25)))
                   Assert.Equal({"00", "03", "02"}, result)

                   ' DualByte gives the high and low bytes in hex: 1000 = 3 * 256 + 232 = 03 E8.
                   ' 65536 needs a third byte and is refused.
                   Assert.Equal({"03", "E8"}, Protocol.DualByte(1000))
                   Assert.Single(Ui.Boxes(Sub() result = Protocol.DualByte(65536)))
                   Assert.Equal("", result)

                   Ui.Connect()
                   ' With the switch set on quietly, Button2 sends the on frame. Unchecking the
                   ' switch normally then sends the off frame by itself.
                   Ui.SetSwitchQuietly(True)
                   Ui.Press(Panel.Button2)
                   Assert.Equal("10 02 01 00 00 00", Panel.TextBoxSnd.Text)
                   Panel.TransmitSwitch.Checked = False
                   Ui.Settle()
                   Assert.Equal("10 02 00 00 00 00", Panel.TextBoxSnd.Text)
               End Sub)
    End Sub

    <Fact>
    Sub RepeatIntervalsAreWholeSecondsFromOneTo3600()
        Ui.Run(Sub()
                   Ui.Connect()
                   Panel.RepeatSwitch.Checked = True
                   ' Entries below 1 s become 1000 ms and entries above 3600 s become 3600000 ms,
                   ' while 90 passes as 90000 ms.
                   For Each c In {New With {.Text = "0", .Ms = 1000}, New With {.Text = "5000", .Ms = 3600000}, New With {.Text = "90", .Ms = 90000}}
                       Panel.Intvl.Text = c.Text
                       Ui.Press(Panel.Button1)
                       Assert.Equal(c.Ms, Panel.Timer2.Interval)
                   Next
                   Panel.Intvl.Text = "abc"
                   ' Non-numeric text shows a box and falls back to 1 s, writing 1 back into the
                   ' box.
                   Assert.Equal({"Correct interval value(sec) from 1 to 3600"}, Ui.Boxes(Sub() Ui.Press(Panel.Button1)))
                   Assert.Equal(1000, Panel.Timer2.Interval)
                   Assert.Equal("1", Panel.Intvl.Text)

                   ' A fraction is checked as the text changes: 2.5 shows a box and is cut to 2,
                   ' while a whole number shows none.
                   Assert.Equal({"Interval should be set by 1 second bit."}, Ui.Boxes(Sub() Panel.Intvl.Text = "2.5"))
                   Assert.Equal("2", Panel.Intvl.Text)
                   Assert.Empty(Ui.Boxes(Sub() Panel.Intvl.Text = "3"))
                   ' Repeat and Timer2 are turned off so that later tests do not inherit a running
                   ' resend.
                   Panel.RepeatSwitch.Checked = False
                   Panel.Timer2.Enabled = False
               End Sub)
    End Sub

    <Fact>
    Sub AttenuationOutsideTheStepsIsRefused()
        Ui.Run(Sub()
                   Ui.Connect()
                   ' 16 is above the top and -0.5 is below 0, 3.3 is not on the accepted steps,
                   ' and abc is not a number.
                   For Each value In {"16", "-0.5", "3.3", "abc"}
                       ' The marker text in TextBoxSnd shows that no frame is sent when a value is
                       ' refused.
                       Panel.TextBoxSnd.Text = "-"
                       Panel.AttenuationTextBox.Text = value
                       Assert.Equal({"Specified value is out of range"}, Ui.Boxes(Sub() Panel.Button5.PerformClick()))
                       Assert.Equal("-", Panel.TextBoxSnd.Text)
                   Next
                   ' An empty box is taken as 0, written back, and sent as the digits 00 00 00.
                   Panel.AttenuationTextBox.Text = ""
                   Ui.Press(Panel.Button5)
                   Assert.Equal("0", Panel.AttenuationTextBox.Text)
                   Assert.Equal("10 04 01 00 00 00", Panel.TextBoxSnd.Text)
               End Sub)
    End Sub

    <Fact>
    Sub SendingOnAClosedPortFailsAndLeavesTheButtonsDisabled()
        Ui.Run(Sub()
                   Ui.Connect()
                   ' Closing the port underneath the open panel makes the next write fail.
                   BUC_EP001_1.Module1.objCom.Close()
                   Assert.Single(Ui.Boxes(Sub() Panel.Button1.PerformClick()))
                   ' After the failed status send, Button1 stays disabled and Timer1 is not
                   ' started, so no reply read is attempted.
                   Assert.False(Panel.Button1.Enabled)
                   Assert.False(Panel.Timer1.Enabled)
                   Dim sent As Boolean = True
                   Assert.Single(Ui.Boxes(Sub() sent = BUC_EP001_1.Module1.SendCom("10 01 00 00 00 00")))
                   Assert.False(sent)
                   ' Closing the panel returns to Form1, so the next Connect goes through Form1
                   ' and reopens the port.
                   Panel.Close()
               End Sub)
    End Sub

    <Fact>
    Sub RepliesAreLoggedOnlyWhileRepeatIsChecked()
        Ui.Run(Sub()
                   ' StartLog makes a new csv named after the current second and writes the
                   ' header. The file with the latest write time is taken as that one.
                   BUC_EP001_1.Module1.StartLog()
                   Dim folder = BUC_EP001_1.My.MyProject.Application.Info.DirectoryPath
                   Dim log = IO.Directory.GetFiles(folder, "*.csv").OrderBy(Function(f) IO.File.GetLastWriteTime(f)).Last()
                   Dim before = IO.File.ReadAllLines(log).Length
                   ' Power 0BB8 = 3000 hundredths = 30, temperature 19 = 25, and 38 = class 3 with
                   ' bit 3 set. The checksum 10+0B+B8+19+38+10 = 308, and 308 mod 256 = 34.
                   Dim status() As Byte = {&H10, &HB, &HB8, &H19, &H38, &H10, &H34}
                   ' With Repeat off, decoding a valid status reply must add no row.
                   Panel.RepeatSwitch.Checked = False
                   Dim r = Protocol.DecResp(status, 1)
                   Assert.Equal(before, IO.File.ReadAllLines(log).Length)
                   Panel.RepeatSwitch.Checked = True
                   r = Protocol.DecResp(status, 1)
                   Panel.RepeatSwitch.Checked = False
                   Dim lines = IO.File.ReadAllLines(log)
                   Assert.Equal(before + 1, lines.Length)
                   ' The row holds the nine decoded fields, followed by today's date and a time.
                   Assert.StartsWith("1,30,25,0,0,0,1,3,1," & Format(Now, "MM/d/yyyy") & ",", lines.Last())
               End Sub)
    End Sub

End Class
