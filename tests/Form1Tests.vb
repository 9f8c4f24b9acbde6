<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class Form1Tests

    <Fact>
    Public Sub StartWithoutConnectShowsNotConnected()
        ' Writes the ini with CONNECT_TO_START off, AUTO_USB off and the port at DevicePort, so
        ' the form opens without connecting.
        Settings(False)
        Using form As New MellaNix.Form1
            form.Show()
            ' WaitFor pumps the message loop for up to 15 seconds until the label shows the
            ' not-connected text; the panel must still be usable afterwards.
            Assert.True(WaitFor(Function() form.lblDevice.Text = "Устройство не подключено"))
            Assert.True(form.Panel1.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub OptionsOkStoresSettingsInIni()
        Settings(False)
        Using form As New MellaNix.Form1
            form.Show()
            ' The timer is started before the click so that its ticks, delivered while the options
            ' window is up, can find that window in Application.OpenForms and fill it in.
            Dim timer As New Timer With {.Interval = 100}
            AddHandler timer.Tick, Sub()
                                       For Each f As Form In Application.OpenForms
                                           Dim options = TryCast(f, MellaNix.frmOptions1)
                                           If options IsNot Nothing Then
                                               ' Stopped first so that no later tick touches the
                                               ' window after btnOk closes it.
                                               timer.Stop()
                                               options.BaudRate.Text = "9600"
                                               options.StopBits.Text = "Two"
                                               options.chkStartDevice.Checked = True
                                               options.btnOk.PerformClick()
                                               Exit For
                                           End If
                                       Next
                                   End Sub
            timer.Start()
            form.btnOptions.PerformClick()
            timer.Dispose()
        End Using
        ' A fresh clRWini reads back what btnOk stored; AUTO_USB is expected to stay as Settings
        ' wrote it.
        Dim rw As New RWini.clRWini
        Assert.Equal("9600", rw.BAUDRATE)
        Assert.Equal("Two", rw.STOPBITS)
        Assert.Equal("True", rw.CONNECT_TO_START)
        Assert.Equal("False", rw.AUTO_USB)
    End Sub

    ' A value the read brings that a box cannot hold leaves each window usable.
    <Fact>
    Public Sub ReadValueOutOfRangeLeavesWindowsUsable()
        Settings(False)
        ' Calls the private device_EventFinish handler by reflection with a command and
        ' DialogResult.OK, as if a device operation had just finished.
        Dim finish = Sub(target As Form, cmd As Device.clDevice.eCMD) target.GetType.GetMethod("device_EventFinish", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(target, New Object() {cmd, DialogResult.OK})
        Using form As New MellaNix.Form1
            form.Show()
            form.myDevice.DeviceDevice.TIZM(False) = 0
            ' Disabled beforehand, so the assert shows that the finish handler enabled it again
            ' despite the zero TIZM.
            form.Panel1.Enabled = False
            finish(form, Device.clDevice.eCMD.ReadAll)
            Assert.True(form.Panel1.Enabled)
            Using remote As New MellaNix.Form2(form.myDevice)
                remote.Show()
                ' The same check on Form2, with check_from_radio set and the radio-side TIZM
                ' zeroed.
                form.myDevice.check_from_radio = True
                form.myDevice.DeviceDevice_Radio.TIZM(False) = 0
                remote.Enabled = False
                finish(remote, Device.clDevice.eCMD.ReadAll)
                Assert.True(remote.Enabled)
            End Using
        End Using
    End Sub

End Class
