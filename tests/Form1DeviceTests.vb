' Form1 against the radio module's stand-in: connect, read, edit, apply and defaults.
Public Class Form1DeviceTests

    ''' <summary>
    ''' Find does not search nested controls, so each R control must be a direct child of gbCC1101.
    ''' Indexing with (0) throws if no control has the name.
    ''' </summary>
    Private Shared Function Register(ByVal form As MellaNix.Form1, ByVal i As Integer) As NumericUpDown
        Return CType(form.gbCC1101.Controls.Find("R" & i, False)(0), NumericUpDown)
    End Function

    Private Shared Function Connected(ByVal form As MellaNix.Form1) As Boolean
        ' All three checks must hold together: the module name is shown, the panel is enabled
        ' again, and the status reads "OK.".
        Return form.lblDevice.Text = "SYLETRA_DF_R" AndAlso form.Panel1.Enabled AndAlso form.lblInfo.Text = "OK."
    End Function

    <Fact>
    Public Sub StartConnectsAndReadsModuleIntoForm()
        Settings(True)
        Using form As New MellaNix.Form1
            form.Show()
            ' No button is clicked in this test, so the connection and read here start on their
            ' own once the form is shown.
            Assert.True(WaitFor(Function() Connected(form)))
            Assert.Equal(DevicePort, form.lblPort.Text)
            Assert.Equal("Приемник", form.lblType.Text)
            Assert.Equal(Ask("TIZM="), form.TIZM_nud.Value.ToString)
            Assert.Equal(Ask("BAUDRATE="), form.BaudRate.Text)
            Assert.Equal(Ask("R9="), form.ADRESSRADIO_NUD.Value.ToString)
            ' F_RB must be checked exactly when the module reports REGIM 1.
            Assert.Equal(Ask("REGIM=") = "1", form.F_RB.Checked)
            For i As Integer = 0 To 54
                Assert.Equal(Ask("R" & i & "="), Register(form, i).Value.ToString)
            Next
            Assert.Equal(form.pbProgress.Maximum, form.pbProgress.Value)
            ' Apply stays disabled right after a read, because nothing has been edited yet.
            Assert.False(form.btnApply.Enabled)
        End Using
        ' The log is read after Using ends, when the form is already closed. It is decoded with
        ' code page 1251, the Windows Cyrillic encoding.
        Dim log As String = IO.File.ReadAllText(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "rw.log"), Text.Encoding.GetEncoding(1251))
        Assert.Contains("NAME=", log)
        Assert.Contains("SYLETRA_DF_R", log)
    End Sub

    <Fact>
    Public Sub ConnectWithoutAnswerShowsNotConnected()
        Settings(False, SilentPort)
        Using form As New MellaNix.Form1
            form.Show()
            form.btnConnectUSB.PerformClick()
            ' Panel1 is still disabled right after the click, so the search runs in the
            ' background. WaitFor then sees it finish.
            Assert.False(form.Panel1.Enabled)
            Assert.True(WaitFor(Function() form.lblDevice.Text = "Устройство не подключено"))
            Assert.True(form.Panel1.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub EditAndApplyReachTheModule()
        Settings(False)
        ' The module's original values are saved first, so that Finally can put them back for the
        ' other tests.
        Dim tizm As String = Ask("TIZM="), baudrate As String = Ask("BAUDRATE="), regim As String = Ask("REGIM="), r20 As String = Ask("R20="), r21 As String = Ask("R21=")
        Try
            Using form As New MellaNix.Form1
                form.Show()
                form.btnConnectUSB.PerformClick()
                Assert.True(WaitFor(Function() Connected(form)))
                ' Choosing between 7 and 8 guarantees that the new value differs from the one
                ' read.
                form.TIZM_nud.Value = If(tizm = "7", 8, 7)
                Assert.True(form.btnApply.Enabled)
                form.BaudRate.Text = If(baudrate = "57600", "4800", "57600")
                ' Both radio buttons are set to the opposite of the module's mode, so REGIM flips.
                form.D_RB.Checked = regim = "1"
                form.F_RB.Checked = regim = "0"
                Register(form, 20).Value = (CInt(r20) + 1) Mod 256
                ' OnClick is protected, so it is called through reflection to imitate a mouse
                ' click on the register control.
                GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Register(form, 20), {EventArgs.Empty})
                TypeInto(Register(form, 21), ((CInt(r21) + 1) Mod 256).ToString)
                form.btnApply.PerformClick()
                ' Apply disabled again together with an enabled panel means WriteAll has finished.
                Assert.True(WaitFor(Function() form.Panel1.Enabled AndAlso Not form.btnApply.Enabled))
                Assert.Equal(form.TIZM_nud.Value.ToString, Ask("TIZM="))
                Assert.Equal(form.BaudRate.Text, Ask("BAUDRATE="))
                Assert.Equal(If(regim = "1", "0", "1"), Ask("REGIM="))
                Assert.Equal(Register(form, 20).Value.ToString, Ask("R20="))
                Assert.Equal(((CInt(r21) + 1) Mod 256).ToString, Ask("R21="))
            End Using
        Finally
            Ask("TIZM=" & tizm) : Ask("BAUDRATE=" & baudrate) : Ask("REGIM=" & regim) : Ask("R20=" & r20) : Ask("R21=" & r21)
        End Try
    End Sub

    <Fact>
    Public Sub DefaultsButtonLoadsCC1101Defaults()
        Settings(False)
        Using form As New MellaNix.Form1
            form.Show()
            form.btnConnectUSB.PerformClick()
            Assert.True(WaitFor(Function() Connected(form)))
            form.btnCC1101default.PerformClick()
            ' A new clCC1101 gives the default register bytes that the button should load.
            Dim defaults() As Byte = New Device.clDeviceInfo.clCC1101().aCC1101
            For i As Integer = 0 To 54
                Assert.Equal(defaults(i), Register(form, i).Value)
            Next
            ' The address control must follow register 9, since R9's handler copies its value
            ' there.
            Assert.Equal(defaults(9), form.ADRESSRADIO_NUD.Value)
            ' The test expects Apply to be enabled after the defaults are loaded.
            Assert.True(form.btnApply.Enabled)
        End Using
    End Sub

End Class
