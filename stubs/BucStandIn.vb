' Stand-in for the BUC device, for machines with no BUC attached. It opens the serial line given
' as its argument (one end of a pty pair) and answers six-byte frames for address 1: status (01),
' transmit (02) and attenuation (04), from its own state. Other codes and addresses get no answer.
Module BucStandIn

    Dim Transmit As Boolean
    Dim Tenths As Integer ' attenuation in 0.1 dB
    Const Temperature As Byte = 25
    Const PowerClass As Byte = 3
    Const Firmware As Byte = 1

    Sub Main(ByVal args() As String)
        ' Separate streams, so that a read buffer is never written back.
        Using line As New IO.FileStream(args(0), IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.ReadWrite, 1), _
              reply As New IO.FileStream(args(0), IO.FileMode.Open, IO.FileAccess.Write, IO.FileShare.ReadWrite, 1)
            Dim f(5) As Byte
            Dim n As Integer
            Do
                Dim got As Integer = line.Read(f, n, 6 - n)
                If got <= 0 Then Exit Do
                n += got
                If n = 6 Then
                    n = 0
                    Dim r() As Byte = Answer(f)
                    If r IsNot Nothing Then
                        reply.Write(r, 0, r.Length)
                        reply.Flush()
                    End If
                End If
            Loop
        End Using
    End Sub

    Function Answer(ByVal f() As Byte) As Byte()
        If f(0) <> &H10 Then Return Nothing
        Dim r(6) As Byte
        r(0) = f(0)
        Select Case f(1)
            Case 1
                Dim power As Integer = If(Transmit, 3000 - Tenths * 10, 0)
                r(1) = power \ 256
                r(2) = power Mod 256
                r(3) = Temperature
                r(4) = PowerClass * 16 + If(Transmit, 8, 0)
                r(5) = Firmware * 16
            Case 2
                Transmit = (f(2) = 1)
                r(1) = 2
                r(2) = f(2)
            Case 4
                If f(2) = 1 Then Tenths = f(3) * 100 + f(4) * 10 + f(5)
                r(1) = 4
                r(3) = Tenths \ 100
                r(4) = (Tenths \ 10) Mod 10
                r(5) = Tenths Mod 10
            Case Else
                Return Nothing
        End Select
        Dim sum As Integer
        For i As Integer = 0 To 5
            sum += r(i)
        Next
        r(6) = sum Mod 256
        Return r
    End Function

End Module
