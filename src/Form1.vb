''' <summary>
''' Lists the machine's serial ports in ComboBox1 with the protocol object's PORT preselected.
''' Button1 closes any earlier objCom and calls DefPort; if that throws, it shows the message and
''' stays, otherwise it sets MyDisCon and swaps to Form2.
''' </summary>
Public Class Form1

    Dim pf As New DeviceProtocol

    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ComboBox1.Items.AddRange(IO.Ports.SerialPort.GetPortNames())
        ComboBox1.Text = pf.PORT
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' A port left open by an earlier connection is closed first.
        If objCom IsNot Nothing Then objCom.Close()
        Try
            pf.DefPort()
        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Sub
        End Try
        MyDisCon = True
        Me.Hide()
        Form2.Show()
    End Sub

End Class
