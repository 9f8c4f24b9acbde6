Imports System.Diagnostics

' Runs the test thread's message loop, so that the workers' Invoke calls reach the form.
Public Module UI

    Public Function WaitFor(ByVal condition As Func(Of Boolean), Optional ByVal ms As Integer = 15000) As Boolean
        Dim sw As Stopwatch = Stopwatch.StartNew()
        While Not condition() AndAlso sw.ElapsedMilliseconds < ms
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        End While
        Return condition()
    End Function

    ' The settings every run here keeps: AUTO_USB off, so that no real port of the machine is tried.
    Public Function Settings(ByVal connectToStart As Boolean, Optional ByVal port As String = Nothing) As RWini.clRWini
        Dim rw As New RWini.clRWini
        rw.AUTO_USB = "False"
        rw.PORT = If(port, DevicePort)
        rw.CONNECT_TO_START = connectToStart.ToString
        Return rw
    End Function

    ' Types a value into the box and leaves it, as a user does with the keyboard.
    Public Sub TypeInto(ByVal box As UpDownBase, ByVal text As String)
        box.Text = text
        GetType(UpDownBase).GetMethod("ValidateEditText", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(box, Nothing)
    End Sub

End Module

' The stand-in's ports, as stubs/device.sh names them.
Public Module StandIn

    Public ReadOnly DevicePort As String = If(Environment.GetEnvironmentVariable("DEVICE_PORT"), "/dev/ttyUSB90")
    Public ReadOnly SilentPort As String = If(Environment.GetEnvironmentVariable("SILENT_PORT"), "/dev/ttyUSB91")

    ' Asks the stand-in directly, past the program: what it holds, or a value to store.
    Public Function Ask(ByVal cmd As String) As String
        Using port As New IO.Ports.SerialPort(DevicePort)
            port.ReadTimeout = 2000
            port.Open()
            port.Write(cmd & vbCr)
            Return port.ReadTo(vbCr)
        End Using
    End Function

End Module
