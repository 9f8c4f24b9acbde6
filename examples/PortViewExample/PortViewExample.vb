' Example: the serial terminal control clPortView over a clComPort, in a window of its own.
Module PortViewExample

    Sub Main()
        Using comport As New IOSerial.clComPort(New IO.Ports.SerialPort)
            Dim view As New IOSerial.clPortView(comport)
            Dim form As New Form With {.Text = "clPortView", .ClientSize = view.Size}
            view.Dock = DockStyle.Fill
            form.Controls.Add(view)
            Application.Run(form)
        End Using
    End Sub

End Module
