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
    Public Function Settings(ByVal connectToStart As Boolean) As RWini.clRWini
        Dim rw As New RWini.clRWini
        rw.AUTO_USB = "False"
        rw.CONNECT_TO_START = connectToStart.ToString
        Return rw
    End Function

End Module
