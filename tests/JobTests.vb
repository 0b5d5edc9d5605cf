''' <summary>One test for each job of the program, against the device stand-in on COM1.</summary>
Public Class JobTests

    <Fact>
    Sub StartShowsForm1WithThePortsAndClosingItEndsTheProgram()
        Ui.Run(Sub()
                   ' Setting the My.Forms default instance to Nothing disposes it, so
                   ' Application.Run below builds a new Form1 whose Load fills the combo box
                   ' afresh.
                   BUC_EP001_1.My.MyProject.Forms.Form1 = Nothing
                   Dim port As String = Nothing, names() As String = Nothing
                   Dim closer As New Timer With {.Interval = 100}
                   ' Ticks arrive through Application.Run's message loop. Ticks before Form1 shows
                   ' are ignored; the first one after stops the timer, copies the port text and
                   ' items, and closes the form.
                   AddHandler closer.Tick, Sub()
                                               If Not StartForm.Visible Then Exit Sub
                                               closer.Stop()
                                               port = StartForm.ComboBox1.Text
                                               names = StartForm.ComboBox1.Items.Cast(Of String).ToArray()
                                               StartForm.Close()
                                           End Sub
                   closer.Start()
                   ' Returns once the program has ended.
                   BUC_EP001_1.My.MyProject.Application.Run(New String() {})
                   ' Expects the preselected port, taken from PORT, to be COM1, and the items to
                   ' be exactly the machine's port names in their order.
                   Assert.Equal("COM1", port)
                   Assert.Equal(IO.Ports.SerialPort.GetPortNames(), names)
               End Sub)
    End Sub

    <Fact>
    Sub ConnectOpensThePortAndShowsTheControlPanel()
        Ui.Run(Sub()
                   Ui.Connect()
                   ' Button99 (EXIT) returns to Form1, so the port opened by Connect can be
                   ' checked after the next connect attempt.
                   Panel.Button99.PerformClick()
                   Dim before = BUC_EP001_1.Module1.objCom
                   ' With an empty port name, Button1 first closes the earlier port and then
                   ' DefPort fails. The result is one message box, Form1 stays up and the old port
                   ' is left closed.
                   StartForm.ComboBox1.Text = ""
                   Assert.Single(Ui.Boxes(Sub() StartForm.Button1.PerformClick()))
                   Assert.True(StartForm.Visible)
                   Assert.False(before.IsOpen)
                   Ui.Connect()
                   Assert.True(BUC_EP001_1.Module1.MyDisCon)
                   Assert.False(StartForm.Visible)
                   Assert.True(BUC_EP001_1.Module1.objCom.IsOpen)
                   Assert.Contains("Rev.", Panel.Text)
                   ' Sorted by name, the visible buttons are Button1, Button2, Button5, Button9
                   ' and Button99, which fixes the text order Status, Transmit, Attenuation,
                   ' Attenuation Read, EXIT.
                   Dim shown = Panel.Controls.OfType(Of Button).Where(Function(b) b.Visible).OrderBy(Function(b) b.Name)
                   Assert.Equal({"Status", "Transmit", "Attenuation", "Attenuation Read", "EXIT"}, shown.Select(Function(b) b.Text).ToArray())
               End Sub)
    End Sub

    <Fact>
    Sub StatusShowsTheFrameTheReplyAndTheFields()
        Ui.Run(Sub()
                   Ui.Connect()
                   ' The switch is unchecked and Button2 sends its state, so transmitting stops
                   ' and the status reply carries output power 0 and flag bit 3 clear.
                   Panel.TransmitSwitch.Checked = False
                   Ui.Press(Panel.Button2)
                   Ui.Press(Panel.Button1)
                   Assert.Equal("10 01 00 00 00 00", Panel.TextBoxSnd.Text)
                   ' The reply is address byte 10, power 00 00, temperature 19 = 25, 30 = power
                   ' class 3 with no flag bits, and 10 = firmware 1. Its checksum
                   ' 10+01+00+19+30+10 = 6A matches, so the last line is empty.
                   Assert.Equal(Lines("10", "00", "00", "19", "30", "10", ""), Panel.TextBoxRes.Text)
                   Assert.Equal({"1", "0", "25", "0", "0", "0", "0", "3", "1"}, Ui.Fields())
               End Sub)
    End Sub

    <Fact>
    Sub RepeatResendsStatusAndLogsEachReply()
        Ui.Run(Sub()
                   Ui.Connect()
                   ' With Repeat on at a 1 s interval, the status press is expected to start a CSV
                   ' log while Timer2 keeps resending. Waiting for four lines means the header
                   ' plus three rows.
                   Panel.RepeatSwitch.Checked = True
                   Panel.Intvl.Text = "1"
                   Ui.Press(Panel.Button1)
                   Dim folder = BUC_EP001_1.My.MyProject.Application.Info.DirectoryPath
                   ' The newest csv in the program's directory, by creation time, is taken as the
                   ' log this press started.
                   Dim log = IO.Directory.GetFiles(folder, "*.csv").OrderBy(Function(f) IO.File.GetCreationTime(f)).Last()
                   Ui.WaitFor(Function() IO.File.ReadAllLines(log).Length >= 4, 5000)
                   Panel.RepeatSwitch.Checked = False
                   ' Unchecking Repeat must also stop Timer2, so the file is read only once no
                   ' more rows can arrive.
                   Ui.WaitFor(Function() Not Panel.Timer2.Enabled)
                   Dim lines = IO.File.ReadAllLines(log)
                   Assert.Equal("BUC Address,Output Power,Temperature,Temp.Alarm,LO Status,Check Sum,Mute Control,Power Class,Firmware Ver.,Date,Time", lines(0))
                   Assert.True(lines.Length >= 4)
                   ' Power and mute are left open because the transmit state carries over between
                   ' tests, while address 1, temperature 25, class 3 and firmware 1 come from
                   ' constant answers.
                   Assert.All(lines.Skip(1), Sub(l) Assert.Matches("^1,[0-9.]+,25,0,0,0,[01],3,1,", l))
                   Assert.Equal("10 01 00 00 00 00", Panel.TextBoxSnd.Text)
               End Sub)
    End Sub

    <Fact>
    Sub TransmitTurnsTheOutputOnAndOff()
        Ui.Run(Sub()
                   Ui.Connect()
                   ' An empty attenuation box sends 0, so with transmit on the power is 3000 - 0 *
                   ' 10 = 3000 hundredths, shown as 30.
                   Panel.AttenuationTextBox.Text = ""
                   Ui.Press(Panel.Button5)
                   ' The switch is first set off quietly so that checking it is a real change, and
                   ' that change alone sends the transmit-on frame.
                   Ui.SetSwitchQuietly(False)
                   Panel.TransmitSwitch.Checked = True
                   Ui.Settle()
                   Assert.Equal("10 02 01 00 00 00", Panel.TextBoxSnd.Text)
                   Assert.StartsWith(Lines("10", "02", "01"), Panel.TextBoxRes.Text)
                   Ui.Press(Panel.Button1)
                   ' Transmit on adds 8 to the flags byte, so bit 3 reads back as mute control 1.
                   Assert.Equal("1", Panel.Data07TextBox.Text)
                   Assert.Equal("30", Panel.Data02TextBox.Text)
                   ' Here the switch goes off without sending, and Button2 sends whatever the
                   ' switch holds, so its frame carries 00.
                   Ui.SetSwitchQuietly(False)
                   Ui.Press(Panel.Button2)
                   Assert.Equal("10 02 00 00 00 00", Panel.TextBoxSnd.Text)
                   Ui.Press(Panel.Button1)
                   Assert.Equal("0", Panel.Data07TextBox.Text)
                   Assert.Equal("0", Panel.Data02TextBox.Text)
               End Sub)
    End Sub

    <Fact>
    Sub AttenuationSendsTheValueInTenthsDigits()
        Ui.Run(Sub()
                   Ui.Connect()
                   ' 12.5 dB is 125 tenths, sent as the digits 01 02 05 after the write flag 01.
                   ' The reply repeats the digits after a 00 byte.
                   Panel.AttenuationTextBox.Text = "12.5"
                   Ui.Press(Panel.Button5)
                   Assert.Equal("10 04 01 01 02 05", Panel.TextBoxSnd.Text)
                   Assert.Equal(Lines("10", "04", "00", "01", "02", "05", ""), Panel.TextBoxRes.Text)
               End Sub)
    End Sub

    <Fact>
    Sub AttenuationReadPutsTheValueInTheBox()
        Ui.Run(Sub()
                   Ui.Connect()
                   ' Setting 7.5 first leaves 75 tenths held. The read frame's flag 00 changes
                   ' nothing, and the reply digits 00 07 05 refill the emptied box.
                   Panel.AttenuationTextBox.Text = "7.5"
                   Ui.Press(Panel.Button5)
                   Panel.AttenuationTextBox.Text = ""
                   Ui.Press(Panel.Button9)
                   Assert.Equal("10 04 00 00 00 00", Panel.TextBoxSnd.Text)
                   Assert.Equal("7.5", Panel.AttenuationTextBox.Text)
               End Sub)
    End Sub

    <Fact>
    Sub ExitAndClosingTheControlPanelReturnToForm1()
        Ui.Run(Sub()
                   Ui.Connect()
                   Panel.RepeatSwitch.Checked = True
                   Panel.Intvl.Text = "1"
                   Ui.Press(Panel.Button1)
                   Panel.Button99.PerformClick()
                   Assert.False(Panel.Visible)
                   Assert.True(StartForm.Visible)
                   ' Nothing is resent while the panel is hidden; repeating goes on when it is back.
                   Panel.TextBoxSnd.Text = "-"
                   ' Waiting 1.5 s, longer than the 1 s interval, gives any resend time to replace
                   ' the marker text.
                   Ui.WaitFor(Function() Panel.TextBoxSnd.Text <> "-", 1500)
                   Assert.Equal("-", Panel.TextBoxSnd.Text)
                   Ui.Connect()
                   ' Connect does not return early here because the panel is hidden, so it goes
                   ' through Form1 again, after which Timer2 must be running.
                   Assert.True(Panel.Timer2.Enabled)
                   ' Closing the panel, not only EXIT, must also bring Form1 back.
                   Panel.Close()
                   Assert.True(StartForm.Visible)
               End Sub)
    End Sub

End Class
