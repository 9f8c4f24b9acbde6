<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class Form1Tests

    <Fact>
    Public Sub StartWithoutConnectShowsNotConnected()
        Settings(False)
        Using form As New MellaNix.Form1
            form.Show()
            Assert.True(WaitFor(Function() form.lblDevice.Text = "Устройство не подключено"))
            Assert.True(form.Panel1.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub OptionsOkStoresSettingsInIni()
        Settings(False)
        Using form As New MellaNix.Form1
            form.Show()
            Dim timer As New Timer With {.Interval = 100}
            AddHandler timer.Tick, Sub()
                                       For Each f As Form In Application.OpenForms
                                           Dim options = TryCast(f, MellaNix.frmOptions1)
                                           If options IsNot Nothing Then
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
        Dim rw As New RWini.clRWini
        Assert.Equal("9600", rw.BAUDRATE)
        Assert.Equal("Two", rw.STOPBITS)
        Assert.Equal("True", rw.CONNECT_TO_START)
        Assert.Equal("False", rw.AUTO_USB)
    End Sub

End Class
