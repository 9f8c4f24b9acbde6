Imports System.IO.Ports
Imports System.Threading

''' <summary>
''' Exchanges with the module over one SerialPort, in the text form (a command line answered by
''' one line ended by CR) and in the binary form (the frame that clDevice.GetCommandByte
''' documents). Every exchange is written to log. While EnableEventReceived is True, the class
''' reads the port itself and raises ReceiveChar for each character, since Mono never raises
''' SerialPort.DataReceived.
''' </summary>
Public Class clComPort
    Implements IDisposable

    Public log As New clLog
    Public EnableEventReceived As Boolean = False
    Public Event ReceiveChar(ByVal value As Char)

    Private mPort As SerialPort
    Private mReader As Thread
    Private disposedValue As Boolean = False

    Public Sub New(ByVal port As SerialPort)
        mPort = port
        mReader = New Thread(AddressOf ReadLoop)
        mReader.IsBackground = True
        mReader.Start()
    End Sub

    Public ReadOnly Property Port() As SerialPort
        Get
            Return mPort
        End Get
    End Property

    Private Sub ReadLoop()
        While Not disposedValue
            Try
                If EnableEventReceived AndAlso mPort.IsOpen AndAlso mPort.BytesToRead > 0 Then
                    For Each c As Char In mPort.ReadExisting()
                        RaiseEvent ReceiveChar(c)
                    Next
                End If
            Catch ex As Exception
            End Try
            Thread.Sleep(10)
        End While
    End Sub

    ''' <summary>
    ''' Text form: sends cmd, then its checksum when crc (two hex digits of the sum of the character
    ''' codes), CR and LF as asked. Succeeds when a line comes back within timeout ms and contains
    ''' find (when given); answer is then that line without its CR. Up to tries attempts, pause ms
    ''' apart; discard drops what came in before each attempt.
    ''' </summary>
    Public Function SendRec(ByRef answer As String, ByVal cmd As String, ByVal timeout As Integer, _
                            Optional ByVal crc As Boolean = False, Optional ByVal tries As Integer = 1, _
                            Optional ByVal cr As Boolean = True, Optional ByVal lf As Boolean = False, _
                            Optional ByVal discard As Boolean = True, Optional ByVal pause As Integer = 0, _
                            Optional ByVal find As String = "") As Boolean
        Dim line As String = cmd
        If crc Then
            Dim sum As Integer = 0
            For Each s As Char In cmd
                sum += Asc(s)
            Next
            line &= (sum And &HFF).ToString("X2")
        End If
        If cr Then line &= vbCr
        If lf Then line &= vbLf

        mPort.ReadTimeout = timeout
        For i As Integer = 1 To tries
            If discard Then mPort.DiscardInBuffer()
            log.WriteLine("->" & vbTab & cmd, True, False)
            mPort.Write(line)
            Try
                Dim reply As String = mPort.ReadTo(vbCr)
                log.WriteLine("<-" & vbTab & reply, True, False)
                If find = "" OrElse reply.Contains(find) Then
                    answer = reply
                    Return True
                End If
            Catch ex As TimeoutException
                log.WriteLine("<-" & vbTab & "нет ответа", True, False)
            End Try
            Thread.Sleep(pause)
        Next
        Return False
    End Function

    ''' <summary>
    ''' Binary form: sends cmd and data to &amp;HFF when find_ff, else to adress, and waits for an
    ''' answer of the same layout with a good CRC8. On success adress and rec_data hold the
    ''' answer's address and data.
    ''' </summary>
    Public Function SendRec(ByRef adress As Byte, ByRef rec_data() As Byte, ByVal cmd As Byte, ByVal data() As Byte, _
                            ByVal timeout As Integer, Optional ByVal tries As Integer = 1, _
                            Optional ByVal find_ff As Boolean = True, Optional ByVal pause As Integer = 0) As Boolean
        If data Is Nothing Then data = New Byte() {}
        Dim frame As New List(Of Byte)(BitConverter.GetBytes(If(find_ff, &HFF, CInt(adress))))
        frame.AddRange(New Byte() {&H30, cmd, CByte(data.Length)})
        frame.AddRange(data)
        frame.Add(CalculateCRC8(frame.GetRange(4, frame.Count - 4).ToArray))

        mPort.ReadTimeout = timeout
        For i As Integer = 1 To tries
            mPort.DiscardInBuffer()
            log.WriteLine("->" & vbTab & BitConverter.ToString(frame.ToArray), True, False)
            mPort.Write(frame.ToArray, 0, frame.Count)
            Try
                Dim head() As Byte = ReadBytes(7)
                Dim body() As Byte = ReadBytes(head(6) + 1)
                Dim answer As New List(Of Byte)(head)
                answer.AddRange(body)
                log.WriteLine("<-" & vbTab & BitConverter.ToString(answer.ToArray), True, False)
                If CalculateCRC8(answer.GetRange(4, answer.Count - 5).ToArray) = body(body.Length - 1) Then
                    adress = head(0)
                    rec_data = answer.GetRange(7, head(6)).ToArray
                    Return True
                End If
            Catch ex As TimeoutException
                log.WriteLine("<-" & vbTab & "нет ответа", True, False)
            End Try
            Thread.Sleep(pause)
        Next
        Return False
    End Function

    Private Function ReadBytes(ByVal count As Integer) As Byte()
        Dim buf(count - 1) As Byte
        Dim got As Integer = 0
        While got < count
            got += mPort.Read(buf, got, count - got)
        End While
        Return buf
    End Function

    ''' <summary>
    ''' CRC-8 with polynomial x^8+x^5+x^4+1 (0x31, processed bit-reversed as 0x8C), initial 0.
    ''' </summary>
    Public Function CalculateCRC8(ByVal data() As Byte) As Byte
        Dim crc As Integer = 0
        For Each b As Byte In data
            crc = crc Xor b
            For bit As Integer = 1 To 8
                If (crc And 1) <> 0 Then crc = (crc >> 1) Xor &H8C Else crc = crc >> 1
            Next
        Next
        Return CByte(crc)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        disposedValue = True
        log.Dispose()
    End Sub

End Class
