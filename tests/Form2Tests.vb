' Form2, the remote module over the radio, on the clDevice of Form1, against the stand-in.
Public Class Form2Tests

    ''' <summary>
    ''' Finds the NumericUpDown named R plus the index among the direct children of gbCC1101_;
    ''' indexing the result throws if no such box exists.
    ''' </summary>
    Private Shared Function Register(ByVal form As MellaNix.Form2, ByVal i As Integer) As NumericUpDown
        Return CType(form.gbCC1101_.Controls.Find("R" & i, False)(0), NumericUpDown)
    End Function

    <Fact>
    Public Sub RemoteSearchReadApplyAndDefaults()
        Settings(False)
        ' Reads the device's current TIZM and R21 first, since the test writes new ones and the
        ' Finally block puts these back.
        Dim tizm As String = Ask("REMOTE=TIZM="), r21 As String = Ask("REMOTE=R21=")
        Try
            Using form As New MellaNix.Form1
                form.Show()
                Dim styles As New List(Of ProgressBarStyle)
                ' Collects each progress bar style change; the search is expected to switch to
                ' Marquee and then back to Blocks, once each.
                AddHandler form.myDevice.EventChangeStyleProgressBar, Sub(style) styles.Add(style)
                Using remote As New MellaNix.Form2(form.myDevice)
                    remote.Show()
                    remote.btnConnectGSM.PerformClick()
                    Assert.True(WaitFor(Function() remote.Enabled))
                    Assert.Equal("SYLETRA_DF_T", remote.lblDevice.Text)
                    Assert.Equal("OK.", remote.lblInfo.Text)
                    Assert.Equal("Передатчик", remote.lblType.Text)
                    Assert.Equal(tizm, remote.TIZM_nud.Value.ToString)
                    Assert.Equal(Ask("REMOTE=BAUDRATE="), remote.BaudRate.Text)
                    Assert.Equal(Ask("REMOTE=R9="), remote.ADRESSRADIO_NUD.Value.ToString)
                    ' D_RB should be checked exactly when the device reports REGIM as 0.
                    Assert.Equal(Ask("REMOTE=REGIM=") = "0", remote.D_RB.Checked)
                    For i As Integer = 0 To 54
                        Assert.Equal(Ask("REMOTE=R" & i & "="), Register(remote, i).Value.ToString)
                    Next
                    Assert.False(remote.btnApply.Enabled)
                    Assert.Equal({ProgressBarStyle.Marquee, ProgressBarStyle.Blocks}, styles.ToArray)
                    ' Form2's search must leave Form1's label untouched.
                    Assert.Equal("Устройство не подключено", form.lblDevice.Text)

                    ' Picks a value that differs from the one read, 9 unless it is already 9, so
                    ' that the change enables Apply.
                    remote.TIZM_nud.Value = If(tizm = "9", 10, 9)
                    Assert.True(remote.btnApply.Enabled)
                    ' TypeInto validates the text as a keyboard edit would; the new value wraps at
                    ' 256, so a read of 255 becomes 0.
                    TypeInto(Register(remote, 21), ((CInt(r21) + 1) Mod 256).ToString)
                    remote.btnApply.PerformClick()
                    Assert.True(WaitFor(Function() remote.Enabled AndAlso Not remote.btnApply.Enabled))
                    ' Asking the device directly confirms that Apply wrote both values.
                    Assert.Equal(remote.TIZM_nud.Value.ToString, Ask("REMOTE=TIZM="))
                    Assert.Equal(((CInt(r21) + 1) Mod 256).ToString, Ask("REMOTE=R21="))

                    remote.btnCC1101default.PerformClick()
                    ' A new clCC1101 supplies the default register bytes; byte 9 also feeds the
                    ' address box, just as R9 does when read from the device.
                    Dim defaults() As Byte = New Device.clDeviceInfo.clCC1101().aCC1101
                    For i As Integer = 0 To 54
                        Assert.Equal(defaults(i), Register(remote, i).Value)
                    Next
                    Assert.Equal(defaults(9), remote.ADRESSRADIO_NUD.Value)
                    Assert.True(remote.btnApply.Enabled)
                End Using
                ' Once Form2 is closed, Form1 takes its own finish events again.
                form.btnConnectUSB.PerformClick()
                Assert.True(WaitFor(Function() form.lblDevice.Text = "SYLETRA_DF_R" AndAlso form.Panel1.Enabled))
            End Using
        Finally
            ' Puts the device's original values back even if an assert failed.
            Ask("REMOTE=TIZM=" & tizm) : Ask("REMOTE=R21=" & r21)
        End Try
    End Sub

    <Fact>
    Public Sub RemoteSearchWithoutAnswerShowsNotConnected()
        ' SilentPort gives no answer, so the search must end with the not-connected text.
        Settings(False, SilentPort)
        Using form As New MellaNix.Form1
            form.Show()
            Using remote As New MellaNix.Form2(form.myDevice)
                remote.Show()
                remote.btnConnectGSM.PerformClick()
                Assert.True(WaitFor(Function() remote.Enabled))
                Assert.Equal("Устройство не подключено", remote.lblDevice.Text)
            End Using
        End Using
    End Sub

End Class
