' Opens a serial port for a device, turns settings strings and numbers into the hex or digit
' strings used in command frames, and decodes response frames. DefPort opens the shared objCom at
' 9600 baud with the port name taken from Form1's combo box. DecResp writes each field of a
' response into Form2's controls according to the command Id, appends a CSV line to the log while
' RepeatSwitch is checked, and returns a hex dump ending in a checksum flag. Csf is that checksum,
' and Dec10 produces the tens, units and tenths digits that Id 4 decoding reads back.
Imports BUC_EP001_1.Module1
Imports BUC_EP001_1.Form1
Imports BUC_EP001_1.Form2
Public Class DeviceProtocol
    Private Settings As My.MySettings = New My.MySettings

    Private MyCollection() As String
    Public Resp() As Byte
    ''' <summary>
    ''' Eleven settings strings, each expected in "title:name" form, which CBTitle and CommandNames
    ''' split at the first colon.
    ''' </summary>
    Private Cmd = {Settings.cmnd0, Settings.cmnd1, Settings.cmnd2, Settings.cmnd3, Settings.cmnd4, Settings.cmnd5, Settings.cmnd6, _
                   Settings.cmnd7, Settings.cmnd8, Settings.cmnd9, Settings.cmnd10}

    Public Declare Sub Sleep Lib "kernel32" Alias "Sleep" (ByVal dwMilliseconds As Integer)

    Public Cardat(220) As Byte
    Public Amode As Integer
    Public _attenuation As Integer
    Private ftHandle As Long

    ''' <summary>
    ''' Returns True only after Open succeeds; an exception from Open reaches the caller instead of
    ''' producing False.
    ''' </summary>
    Function DefPort()
        DefPort = False
        objCom = New IO.Ports.SerialPort
        objCom.PortName = Form1.ComboBox1.Text
        objCom.BaudRate = 9600
        objCom.Parity = IO.Ports.Parity.None
        objCom.Handshake = IO.Ports.Handshake.None
        objCom.Open()
        DefPort = True
    End Function
    ''' <summary>
    ''' Under On Error Resume Next, a Resp shorter than a case expects only skips the failing
    ''' statements.
    ''' </summary>
    Public ReadOnly Property DecResp(ByVal Resp() As Byte, ByVal Id As Integer)
        Get
            On Error Resume Next
            Select Case Id
                Case 1
                    Form2.Data01TextBox.Text = Resp(0) / 16
                    ' Big-endian 16-bit value scaled by 1/100: bytes 01 2C give 300, shown as 3.
                    Form2.Data02TextBox.Text = (CInt(Resp(1)) * 256 + CInt(Resp(2))) / 100
                    Form2.Data03TextBox.Text = GetTemp(Resp(3))
                    ' Bits 0 to 3 of byte 4 come from differences of Mod results, then the high
                    ' nibble from Fix(/16): 13 (1101b) gives 1, 0, 1, 1 and 0.
                    Form2.Data04TextBox.Text = CInt(Resp(4)) Mod 2
                    Form2.Data05TextBox.Text = (CInt(Resp(4)) Mod 4 - CInt(Resp(4)) Mod 2) / 2
                    Form2.Data06TextBox.Text = (CInt(Resp(4)) Mod 8 - CInt(Resp(4)) Mod 4) / 4
                    Form2.Data07TextBox.Text = (CInt(Resp(4)) Mod 16 - CInt(Resp(4)) Mod 8) / 8
                    Form2.Data08TextBox.Text = Fix(Resp(4) / 16)
                    Form2.Data09TextBox.Text = Fix(Resp(5) / 16)
                Case 2
                    Form2.Data01TextBox.Text = Resp(0) / 16
                    ' Data07 still holds bit 3 of byte 4 from the last Id 1 decode, and
                    ' TransmitSwitch follows it; CommandSwitch ends False either way.
                    If Form2.Data07TextBox.Text = "1" Then
                        Form2.CommandSwitch.Checked = True
                        Form2.TransmitSwitch.Checked = True
                        Form2.CommandSwitch.Checked = False
                    Else
                        Form2.CommandSwitch.Checked = True
                        Form2.TransmitSwitch.Checked = False
                        Form2.CommandSwitch.Checked = False
                    End If
                Case 3
                    Form2.Data01TextBox.Text = Resp(0) / 16
                    Form2.dtFreq.Text = CInt(Resp(1)) * 256 + CInt(Resp(2))
                Case 4
                    Dim dt As Single
                    ' Tens digit, units digit and tenths byte: 1, 5, 5 give 15.5. Outside 0 to
                    ' under 32, MsgBox returns OK and the attenuation box keeps its old text.
                    dt = CInt(Resp(3)) * 10 + CInt(Resp(4)) + Resp(5) / 10
                    Form2.Data01TextBox.Text = Resp(0) / 16
                    If dt < 0 Or dt >= 32 Then
                        If MsgBox("Error! -- Value is out of range.") Then
                            Err.Clear()
                            Exit Select
                        End If
                    End If
                    Form2.AttenuationTextBox.Text = CStr(dt)
                Case 5
                    Form2.PsMonitorTextBox.Text = CInt(Resp(1)) * 256 + CInt(Resp(2))
                    Form2.FanTextBox.Text = CInt(Resp(3)) Mod 2
                    Form2.dtFanTime.Text = CInt(Resp(4)) * 256 + CInt(Resp(5))
                Case 6
                    Form2.dtTemp1.Text = GetTemp(Resp(1))
                    Form2.dtTemp2.Text = GetTemp(Resp(2))
                    Form2.dtTemp3.Text = GetTemp(Resp(3))
                    Form2.FanAlarmTextBox.Text = CInt(Resp(4)) Mod 2
                    Form2.PsLowAlarmTextBox.Text = (CInt(Resp(4)) Mod 4 - CInt(Resp(4)) Mod 2) / 2
                    Form2.PsHighAlarmTextBox.Text = (CInt(Resp(4)) Mod 8 - CInt(Resp(4)) Mod 4) / 4
            End Select
            Dim DecrStr As String
            ' Nine data fields plus date and time, comma-separated, one line per decode.
            If Form2.RepeatSwitch.Checked Then
                DecrStr = Form2.Data01TextBox.Text & "," & Form2.Data02TextBox.Text & "," & Form2.Data03TextBox.Text & "," & _
                        Form2.Data04TextBox.Text & "," & Form2.Data05TextBox.Text & "," & Form2.Data06TextBox.Text & "," & _
                        Form2.Data07TextBox.Text & "," & Form2.Data08TextBox.Text & "," & Form2.Data09TextBox.Text & "," & _
                        Format(Now, "MM/d/yyyy,HH:mm:ss")
                WriteLog(DecrStr & vbNewLine)
            End If

                Dim i As Integer
                Dim Arr() As String

                ' Adding 256 forces three hex digits and Mid keeps the last two, so 10 becomes
                ' "0A". The last byte is not dumped. After the loop i equals UBound(Arr), so that
                ' slot gets "" if Csf matches the last byte and "False" if not.
                ReDim Arr(Resp.GetLength(0) - 1)
                For i = 0 To UBound(Arr) - 1
                    Arr(i) = Mid(Hex(CInt(Resp(i)) + 256), 2, 2)
                Next

                If Csf(Resp) = Resp(Resp.Length - 1) Then
                    Arr(i) = ""
                Else
                    Arr(i) = "False"
                End If

            DecResp = Join(Arr, vbNewLine)
        End Get
    End Property
    
    Public ReadOnly Property PORT()
        Get
            PORT = "COM1"
        End Get
    End Property
    Public ReadOnly Property CommandNames()
        Get

            ' ReDim allocates a new array, so arrays returned by earlier calls are not
            ' overwritten.
            ReDim MyCollection(UBound(Cmd))
            Dim index As Integer = 0
            Dim arItm
            For Each arItm In Cmd
                ' With no colon InStr gives 0, so the whole string is returned.
                MyCollection(index) = Mid(arItm, InStr(arItm, ":") + 1)
                index = index + 1
            Next
            CommandNames = MyCollection
        End Get
    End Property
    Public ReadOnly Property CBTitle()
        Get
            ReDim MyCollection(UBound(Cmd))
            Dim index As Integer = 0
            Dim arItm
            For Each arItm In Cmd
                ' Each entry needs a colon; without one the length passed to Mid is -1.
                MyCollection(index) = Mid(arItm, 1, InStr(arItm, ":") - 1)
                index = index + 1
            Next
            CBTitle = MyCollection
        End Get
    End Property

    ''' <summary>
    ''' The result is an array of two strings for a valid value but "" when out of range.
    ''' </summary>
    Public ReadOnly Property DualByte(ByVal dat As Single)
        Get
            If dat > 65535 Or dat < 0 Then
                MsgBox("Specified value is out of range")
                DualByte = ""
                Exit Property
            End If
            Dim Arr(1) As String
            ' Adding 65536 gives five hex digits: 300 becomes 1012C, giving "01" as high byte and
            ' "2C" as low.
            Arr(0) = Mid(Hex(dat + 65536), 2, 2)
            Arr(1) = Mid(Hex(dat + 65536), 4, 2)

            DualByte = Arr
        End Get
    End Property

    ''' <summary>
    ''' 12.5 gives "01", "02", "05", the digit layout that Id 4 decoding reads back.
    ''' </summary>
    Public ReadOnly Property Dec10(ByVal dat As Single)
        Get
            If dat > 15.5 Or dat < 0 Then
                MsgBox("Specified value is out of range")
                Dec10 = ""
                Exit Property
            End If
            ' A value that is not a multiple of 0.5 gets a message but is still encoded.
            If dat Mod 0.5 Then
                MsgBox("Specified value is out of range")
            End If
            Dim Arr(2) As String
            Arr(0) = Mid(100 + Int(dat / 10), 2, 2)
            Arr(1) = Mid(100 + Int(dat) - Int(dat / 10) * 10, 2, 2)
            Arr(2) = Mid(100 + Int((dat - Int(dat)) * 10), 2, 2)
            Dec10 = Arr
        End Get
    End Property

    Private Function ACode(ByVal ATTVal As Integer) As Integer
        ' 0 maps to 248 and 31 maps to 0, in steps of 8.
        ACode = (31 - ATTVal) * 8
    End Function

    ''' <summary>
    ''' Sums bytes 0 to 5; on a shorter array the index error jumps to L0 with the partial sum.
    ''' </summary>
    Private Function Csf(ByVal d() As Byte) As Object
        Dim z As Integer = 0
        On Error GoTo L0
        Dim i As Integer
        For i = 0 To 5
            z = z + d(i)
        Next
L0:
        ' This is z mod 256 for non-negative z: a sum of 300 gives 44.
        Return CByte(z - 256 * Fix(z / 256))
    End Function
End Class
