' clPortView over a clComPort, as the example hosts it, against the stand-in.
Public Class PortViewTests

    <Fact>
    Public Sub SentCommandIsAnsweredInTheView()
        ' The view is hosted on a bare Form with its own clComPort around a new SerialPort.
        Using comport As New IOSerial.clComPort(New IO.Ports.SerialPort), form As New Form
            Dim view As New IOSerial.clPortView(comport)
            form.Controls.Add(view)
            form.Show()
            view.Port.Text = DevicePort
            view.btnOpen.PerformClick()
            Assert.True(comport.Port.IsOpen)
            view.txtSend.Text = "NAME="
            view.btnSend.PerformClick()
            Assert.True(WaitFor(Function() view.RichTextBox1.Text.Contains("SYLETRA_DF_R")))
            ' Sent lines start with -> and a tab, received ones with <- and a tab; with CheckSum
            ' on by default, the sent text carries extra characters after NAME=.
            Assert.StartsWith("->" & vbTab & "NAME=5E", view.RichTextBox1.Text)
            Assert.Contains("<-" & vbTab & "SYLETRA_DF_R", view.RichTextBox1.Text)

            view.btnClear.PerformClick()
            Assert.Equal("", view.RichTextBox1.Text)
            ' In hex mode with the checksum off, each line shows the text followed by its bytes in
            ' parentheses.
            view.Hex.Checked = True
            view.CheckSum.Checked = False
            view.btnSend.PerformClick()
            Assert.True(WaitFor(Function() view.RichTextBox1.Text.Contains("<-" & vbTab & "S (53)")))
            Assert.StartsWith("->" & vbTab & "NAME= (4E 41 4D 45 3D)", view.RichTextBox1.Text)

            view.btnClose.PerformClick()
            Assert.False(comport.Port.IsOpen)
        End Using
    End Sub

End Class
