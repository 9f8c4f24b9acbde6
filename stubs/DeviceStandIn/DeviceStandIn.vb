' Stand-in for the radio module (a device, not rebuilt), not part of the program. It serves the
' module's protocol on the pseudo-terminal named by its argument, the far end of the socat pair that
' stubs/device.sh makes. It keeps two modules: the local one, and the remote one that a command
' reaches through the REMOTE= prefix. Text form: NAME= answers the type name, KEY= the value,
' KEY=value stores it and answers OK, all ended by CR. Binary form: frames of 4 address bytes, 0x30,
' command, length, data and CRC8, answered by the local module when sent to &HFF or its address.
Imports System.IO

Module DeviceStandIn

    Class RadioModule
        Public Name As String
        Public Values As New Dictionary(Of String, Integer)

        Public Sub New(ByVal name As String, ByVal tizm As Integer, ByVal baudrate As Integer, ByVal regim As Integer, ByVal seed As Integer)
            Me.Name = name
            Values("TIZM") = tizm
            Values("BAUDRATE") = baudrate
            Values("REGIM") = regim
            For i As Integer = 0 To 54
                Values("R" & i) = (i * 7 + seed) Mod 256
            Next
        End Sub

        Public Function Answer(ByVal cmd As String) As String
            Dim pos As Integer = cmd.IndexOf("=")
            If pos < 0 Then Return "ERROR"
            Dim key As String = cmd.Substring(0, pos)
            Dim value As String = cmd.Substring(pos + 1)
            If key = "NAME" AndAlso value = "" Then Return Name
            If Not Values.ContainsKey(key) Then Return "ERROR"
            If value = "" Then Return Values(key).ToString
            Dim number As Integer
            If Not Integer.TryParse(value, number) Then Return "ERROR"
            If key = "TIZM" AndAlso (number < 1 OrElse number > 10) Then Return "ERROR"
            If key = "REGIM" AndAlso (number < 0 OrElse number > 1) Then Return "ERROR"
            If key.StartsWith("R") AndAlso (number < 0 OrElse number > 255) Then Return "ERROR"
            Values(key) = number
            Return "OK"
        End Function
    End Class

    Private local As New RadioModule("SYLETRA_DF_R", 5, 9600, 1, 3)
    Private remote As New RadioModule("SYLETRA_DF_T", 3, 38400, 0, 11)
    Private port As FileStream

    Sub Main(ByVal args() As String)
        port = New FileStream(args(0), FileMode.Open, FileAccess.ReadWrite, FileShare.ReadWrite, 1)
        Dim input As New List(Of Byte)
        Dim buf(255) As Byte
        Do
            Dim count As Integer = port.Read(buf, 0, buf.Length)
            If count = 0 Then Threading.Thread.Sleep(10)
            For i As Integer = 0 To count - 1
                input.Add(buf(i))
            Next
            While Serve(input)
            End While
        Loop
    End Sub

    ' Takes one whole command off the front of input and answers it; False while none is whole.
    Private Function Serve(ByVal input As List(Of Byte)) As Boolean
        If input.Count >= 2 AndAlso input(1) = 0 Then
            ' A frame: the address is below 256, so its second byte is 0, which no text holds.
            If input.Count < 7 OrElse input.Count < 8 + input(6) Then Return False
            Dim frame() As Byte = input.GetRange(0, 8 + input(6)).ToArray
            input.RemoveRange(0, frame.Length)
            ServeFrame(frame)
            Return True
        End If
        Dim lineEnd As Integer = input.IndexOf(13)
        If lineEnd < 0 Then Return False
        Dim line As String = Text.Encoding.ASCII.GetString(input.GetRange(0, lineEnd).ToArray).Trim(ChrW(10))
        input.RemoveRange(0, lineEnd + 1)
        If line = "" Then Return True
        Dim target As RadioModule = local
        If line.StartsWith("REMOTE=") Then
            target = remote
            line = line.Substring(7)
        End If
        Reply(Text.Encoding.ASCII.GetBytes(target.Answer(WithoutChecksum(line)) & vbCr))
        Return True
    End Function

    ' A command may end in its checksum: two hex digits of the sum of the codes before them.
    Private Function WithoutChecksum(ByVal line As String) As String
        If line.Length < 3 Then Return line
        Dim body As String = line.Substring(0, line.Length - 2)
        Dim sum As Integer = 0
        For Each c As Char In body
            sum += AscW(c)
        Next
        If (sum And &HFF).ToString("X2") = line.Substring(line.Length - 2) Then Return body
        Return line
    End Function

    Private Sub ServeFrame(ByVal frame() As Byte)
        Dim len As Integer = frame(6)
        If Crc8(frame, 4, 3 + len) <> frame(7 + len) Then Return
        Dim adress As Integer = BitConverter.ToInt32(frame, 0)
        Dim own As Integer = local.Values("R9")
        If adress <> &HFF AndAlso adress <> own Then Return
        Dim data As New List(Of Byte)
        Select Case frame(5)
            Case 1
                For i As Integer = 7 To 6 + len
                    data.Add(CByte(local.Values("R" & frame(i))))
                Next
            Case 2
                For i As Integer = 7 To 5 + len Step 2
                    local.Values("R" & frame(i)) = frame(i + 1)
                    data.Add(frame(i))
                    data.Add(frame(i + 1))
                Next
            Case Else
                Return
        End Select
        Dim answer As New List(Of Byte)(BitConverter.GetBytes(own))
        answer.AddRange(New Byte() {&H30, frame(5), CByte(data.Count)})
        answer.AddRange(data)
        answer.Add(Crc8(answer.ToArray, 4, answer.Count - 4))
        Reply(answer.ToArray)
    End Sub

    ' CRC-8, polynomial 0x31 taken bit-reversed (0x8C), starting from 0.
    Private Function Crc8(ByVal data() As Byte, ByVal start As Integer, ByVal count As Integer) As Byte
        Dim crc As Integer = 0
        For i As Integer = start To start + count - 1
            crc = crc Xor data(i)
            For bit As Integer = 1 To 8
                crc = If((crc And 1) <> 0, (crc >> 1) Xor &H8C, crc >> 1)
            Next
        Next
        Return CByte(crc)
    End Function

    Private Sub Reply(ByVal bytes() As Byte)
        port.Write(bytes, 0, bytes.Length)
        port.Flush()
    End Sub

End Module
