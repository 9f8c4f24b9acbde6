' Provides a form for opening a serial port through a clComPort wrapper, sending typed text and
' showing the traffic in a text box. The port list and the parity, stop-bit and handshake choices
' are filled in the constructor. btnOpen applies the chosen settings before btnSend can be used.
' btnSend echoes the outgoing text, optionally as hex, and writes it to the port. Characters
' arriving through the wrapper's ReceiveChar event are passed to the UI thread and appended to the
' same text box.
Imports System.IO.Ports

Public Class clPortView
    Private Delegate Sub delegatUIText(ByVal val As Char)
    Private WithEvents comport As clComPort

    Public Sub New(ByVal _comport As clComPort)

        ' Этот вызов является обязательным для конструктора.
        InitializeComponent()
        Me.comport = _comport
        ' Добавьте все инициализирующие действия после вызова InitializeComponent().
        Me.Port.Items.AddRange(SerialPort.GetPortNames())
        Me.Parity.Items.AddRange(System.Enum.GetNames(GetType(Parity)))
        Me.StopBits.Items.AddRange(System.Enum.GetNames(GetType(StopBits)))
        ' With no serial ports the list is empty and no port is selected.
        If Me.Port.Items.Count > 0 Then Me.Port.SelectedIndex = 0
        Me.Parity.SelectedIndex = 0
        ' Enum.GetNames returns names in value order, so index 1 of StopBits is One, after None.
        Me.StopBits.SelectedIndex = 1
        Me.Handshake.Items.AddRange(System.Enum.GetNames(GetType(Handshake)))
        Me.txtSend.CharacterCasing = CharacterCasing.Upper
        Me.Handshake.SelectedIndex = 0
        Me.BaudRate.SelectedIndex = 3
    End Sub
    ''' <summary>
    ''' Pads to at least two hex digits, for example 10 gives "0A" and 200 gives "C8"; values above
    ''' 255 give more digits.
    ''' </summary>
    Private Function dtohc(ByVal val As Integer)
        If val < 16 Then
            Return "0" + val.ToString("X")
        Else
            Return val.ToString("X")
        End If
    End Function
    ''' <summary>
    ''' Adds the character codes, keeps only the low byte and appends it as two hex characters, for
    ''' example "AB" gives 65+66=131, which is &amp;H83, so the result is "AB83".
    ''' </summary>
    Private Function AddCRC(ByVal val As String) As String
        Dim sum As Long = &H0
        For Each s As Char In val
            sum += Asc(s)
        Next
        sum = sum And &HFF
        Return val & dtohc(sum)
    End Function

    Private Sub btnSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSend.Click
        Dim val As String = txtSend.Text
        If CheckSum.Checked Then
            val = AddCRC(val)
        End If

        ' Builds a space-separated hex dump of the text, including any appended checksum.
        Dim hexText As String = ""
        For Each s As Char In val
            hexText &= dtohc(Asc(s)) & " "
        Next

        ' Drops the trailing space left by the loop; empty input leaves the string empty.
        If hexText.Length > 0 Then
            hexText = hexText.Remove(hexText.Length - 1, 1)
        End If

        Dim spis As String
        If Me.Hex.Checked Then
            spis = String.Format("->{2}{0} ({1})" + vbCrLf, val, hexText, vbTab)
        Else
            spis = String.Format("->{1}{0}" + vbCrLf, val, vbTab)
            ' Without hex mode the "<-" prefix is left open so received characters continue on the
            ' same line.
            spis = spis + "<-" + vbTab
        End If


        Me.RichTextBox1.Text += spis

        comport.Port.Encoding = System.Text.Encoding.GetEncoding(1251)
        comport.Port.DiscardOutBuffer()
        ' CR and LF are added after the echo and after the checksum, so neither shows in the echo
        ' or counts in the sum.
        If Me.CR.Checked Then val += vbCr
        If Me.LF.Checked Then val += vbLf

        For Each s As Char In val
            Debug.Print("{0} {1}", s, Asc(s))
        Next


        ' Receive events are switched on before writing, so they are already enabled when a reply
        ' can arrive.
        Me.comport.EnableEventReceived = True

        Me.comport.Port.Write(val)
        ' Spins until the output buffer is empty, which blocks the UI thread meanwhile.
        While Me.comport.Port.BytesToWrite > 0
        End While

        Me.comport.log.WriteLine("->" + vbTab + val, True, False)
    End Sub

    Private Sub Upper_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Upper.Click
        If Me.Upper.Checked Then
            Me.txtSend.CharacterCasing = CharacterCasing.Upper
        Else
            Me.txtSend.CharacterCasing = CharacterCasing.Normal
        End If
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        Me.RichTextBox1.Text = ""
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        ' If Close throws, the exception is ignored and the buttons keep their current state.
        Try
            comport.Port.Close()
            Me.GroupBox1.Enabled = True
            Me.btnOpen.Enabled = True
            Me.btnClose.Enabled = False
            Me.btnSend.Enabled = False
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpen.Click
        Try
            With comport.Port
                ' Settings are applied only when the port is closed; an already open port is kept
                ' as it is.
                If Not .IsOpen Then
                    .DataBits = Convert.ToInt32(Me.DataBits.Value)
                    .Parity = System.Enum.Parse(GetType(Parity), Me.Parity.Text)
                    .StopBits = System.Enum.Parse(GetType(StopBits), Me.StopBits.Text)
                    .PortName = Me.Port.Text
                    .BaudRate = Me.BaudRate.Text
                    .Handshake = System.Enum.Parse(GetType(Handshake), Me.Handshake.Text)
                    .Open()
                End If
            End With
            Me.GroupBox1.Enabled = False
            Me.btnOpen.Enabled = False
            Me.btnClose.Enabled = True
            Me.btnSend.Enabled = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    Private Sub UIText(ByVal val As Char)
        Try
            Dim hexText As String = dtohc(Asc(val))
            Dim spis As String
            If Me.Hex.Checked Then
                ' In hex mode each received character gets its own line with its hex code.
                spis = String.Format("<-{2}{0} ({1})" + vbCrLf, val, hexText, vbTab)
            Else
                spis = val
            End If
            Me.RichTextBox1.Text += spis
            Me.RichTextBox1.SelectionStart = Me.RichTextBox1.TextLength
            Me.RichTextBox1.ScrollToCaret()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub comport_ReceiveChar(ByVal value As Char) Handles comport.ReceiveChar
        ' Invoke runs UIText on the thread that owns the text box and waits until it finishes.
        Me.RichTextBox1.Invoke(New delegatUIText(AddressOf UIText), value)
    End Sub
End Class
