Imports Device

' clDevice called as a library: VerifyAll and the single binary command, against the stand-in.
Public Class DeviceTests

    ''' <summary>
    ''' The nullable result tells "not finished yet" apart from any DialogResult. The handler
    ''' ignores EventFinish for other commands, so only the reply to cmd is returned.
    ''' </summary>
    Private Shared Function Finish(ByVal device As clDevice, ByVal cmd As clDevice.eCMD) As DialogResult
        Dim result As DialogResult? = Nothing
        Dim handler As clDevice.EventFinishEventHandler = Sub(c, r) If c = cmd Then result = r
        AddHandler device.EventFinish, handler
        device.RUN(cmd)
        Assert.True(WaitFor(Function() result.HasValue))
        RemoveHandler device.EventFinish, handler
        Return result.Value
    End Function

    <Fact>
    Public Sub VerifyAllMatchesModuleAndFindsDifference()
        ' Each test makes its own form and clDevice, and Using disposes both at the end.
        Using parent As New Form, device As New clDevice(parent, Settings(False))
            parent.Show()
            Dim message As String = ""
            ' Only the last message is kept, so the check at the end sees the message from the
            ' final VerifyAll.
            AddHandler device.EventMessageDevice, Sub(str, count, max) message = str
            Assert.Equal(DialogResult.OK, Finish(device, clDevice.eCMD.DetectDevice))
            Assert.Equal(DialogResult.OK, Finish(device, clDevice.eCMD.ReadAll))
            ' The first VerifyAll must pass right after ReadAll, so the read data has to match the
            ' module.
            Assert.Equal(DialogResult.OK, Finish(device, clDevice.eCMD.VerifyAll))
            ' Adding one with Mod 256 always changes the byte: 255 becomes 0, and 17 becomes 18.
            device.DeviceProgram.CC1101.Parametr(30) = CByte((device.DeviceProgram.CC1101.Parametr(30) + 1) Mod 256)
            Assert.NotEqual(DialogResult.OK, Finish(device, clDevice.eCMD.VerifyAll))
            Assert.Contains("отличаются", message)
        End Using
    End Sub

    <Fact>
    Public Sub SimpleCommandAnsweredAndUnanswered()
        Using parent As New Form, device As New clDevice(parent, Settings(False))
            parent.Show()
            Assert.Equal(DialogResult.OK, Finish(device, clDevice.eCMD.DetectDevice))
            device.SetCommand(1, New Byte() {0, 9, 20})
            Assert.Equal(DialogResult.OK, Finish(device, clDevice.eCMD.Simple))
            ' The expected bytes are read through the text form from the same registers, 0, 9 and
            ' 20, that the command asked for.
            Assert.Equal({CByte(Ask("R0=")), CByte(Ask("R9=")), CByte(Ask("R20="))}, device.RecCommand)

            ' Sent to address 0, which is not the module's: no answer, and Yes searches again.
            device.SetFindFF = False
            ' Timer ticks arrive through the UI message loop, so this timer can answer the
            ' question window while RUN waits.
            Dim question As String = Nothing
            Dim timer As New Timer With {.Interval = 100}
            AddHandler timer.Tick, Sub()
                                       ' OpenForms is copied with ToArray because clicking Yes
                                       ' closes a form and changes that collection during the
                                       ' loop.
                                       For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray
                                           If f IsNot parent Then
                                               question = f.Text
                                               f.Controls.OfType(Of Button).First(Function(b) b.Text = "Yes").PerformClick()
                                           End If
                                       Next
                                   End Sub
            timer.Start()
            Dim finished As New List(Of clDevice.eCMD)
            AddHandler device.EventFinish, Sub(c, r) finished.Add(c)
            device.RUN(clDevice.eCMD.Simple)
            Assert.True(WaitFor(Function() finished.Contains(clDevice.eCMD.DetectDevice)))
            timer.Dispose()
            ' The order is checked: Simple must finish first, then the search that the Yes answer
            ' started.
            Assert.Equal(clDevice.eCMD.Simple, finished(0))
            Assert.Equal("ДУТ Конфигуратор", question)
        End Using
    End Sub

End Class
