Module Module1

    Public objCom As IO.Ports.SerialPort
    Public MyDisCon As Boolean
    Dim pf As New DeviceProtocol
    Dim RespId As Integer
    Dim LogFile As String

    ''' <summary>
    ''' Writes the frame, hex bytes separated by spaces, and keeps Id for the reply; an Id of 0
    ''' takes the command code. On failure the error is shown and False returned.
    ''' </summary>
    Public Function SendCom(ByVal Cmd As String, Optional ByVal Id As Integer = 0) As Boolean
        Try
            Dim Hx() As String = Split(Trim(Cmd), " ")
            Dim d(UBound(Hx)) As Byte
            For i As Integer = 0 To UBound(Hx)
                d(i) = CByte("&H" & Hx(i))
            Next
            objCom.DiscardInBuffer()
            objCom.Write(d, 0, d.Length)
            If Id = 0 Then Id = d(1)
            RespId = Id
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
            Return False
        End Try
    End Function

    Public Function RecvCom() As String
        If objCom.BytesToRead = 0 Then Return Nothing
        Dim d(objCom.BytesToRead - 1) As Byte
        objCom.Read(d, 0, d.Length)
        Return pf.DecResp(d, RespId)
    End Function

    ''' <summary>
    ''' Temperature byte as a signed value, e.g. &H19 gives 25 and &HF6 gives -10.
    ''' </summary>
    Public Function GetTemp(ByVal dat As Byte) As Integer
        If dat >= 128 Then Return CInt(dat) - 256
        Return dat
    End Function

    Public Sub StartLog()
        LogFile = IO.Path.Combine(My.Application.Info.DirectoryPath, Format(Now, "yyyyMMdd_HHmmss") & ".csv")
        WriteLog(Form2.Label5.Text & "," & Form2.Label6.Text & "," & Form2.Label7.Text & "," & _
                 Form2.Label8.Text & "," & Form2.Label9.Text & "," & Form2.Label10.Text & "," & _
                 Form2.Label11.Text & "," & Form2.Label12.Text & "," & Form2.Label13.Text & ",Date,Time" & vbNewLine)
    End Sub

    Public Sub WriteLog(ByVal s As String)
        IO.File.AppendAllText(LogFile, s)
    End Sub

End Module
