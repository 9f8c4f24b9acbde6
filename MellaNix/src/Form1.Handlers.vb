' Event handlers of the main window for reading and editing the settings of a device with CC1101
' registers, reached over a serial port. At startup Form1_Load creates the settings object rw and
' myDevice, then either starts detection or reports no device. Work starts with myDevice.RUN and
' ends in device_EventFinish, which chains DetectDevice into ReadAll, copies the values read from
' DeviceDevice into the controls and re-enables Panel1. Each control edit is written into
' DeviceProgram, and Apply sends it with WriteAll.
Imports RWini

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The form starts at its compact height; btnMore switches between this height and the
        ' expanded height of 655.
        Me.Size = New Size(661, 326)

        rw = New clRWini

        ' This raises BaudRate_SelectedIndexChanged before myDevice exists, which is why that
        ' handler checks for Nothing.
        BaudRate.SelectedIndex = 0


        myDevice = New Device.clDevice(Me, rw)
        myDevice.SetFindFF = False
        If rw.CONNECT_TO_START = True Then
            myDevice.check_from_radio = False
            ' Detection ends in device_EventFinish, which starts ReadAll when a device is found.
            myDevice.RUN(Device.clDevice.eCMD.DetectDevice, Nothing)
            lblDevice.Text = "Поиск...."
        Else
            myDevice.check_from_radio = False
            ' Calling the finish handler directly with Cancel reuses its no-device branch: the
            ' label shows that no device is connected and Panel1 is enabled.
            device_EventFinish(Device.clDevice.eCMD.DetectDevice, DialogResult.Cancel)
        End If

    End Sub

#Region "Device"

    Private Sub device_EventFinish(ByVal CMD As Device.clDevice.eCMD, ByVal Rezult As System.Windows.Forms.DialogResult) Handles myDevice.EventFinish
        ' Completions that arrive while check_from_radio is True are ignored here. Every RUN
        ' started in this form clears the flag first, so its completion is handled.
        If myDevice.check_from_radio Then Return
        Select Case CMD
            Case Device.clDevice.eCMD.DetectDevice
                If Rezult = Windows.Forms.DialogResult.OK Then
                    ' Panel1 stays disabled while ReadAll runs. The ReadAll branch re-enables it
                    ' on success and on failure.
                    Me.Panel1.Enabled = False

                    lblPort.Text = myDevice.comport.Port.PortName
                    lblDevice.Text = myDevice.DeviceProgram.GetName

                    ' The full parameter read is chained from DetectDevice's completion. lblDevice is
                    ' then overwritten with the device name.
                    myDevice.RUN(Device.clDevice.eCMD.ReadAll, Nothing)
                    lblDevice.Text = myDevice.DeviceDevice.GetName

                Else
                    lblDevice.Text = "Устройство не подключено"
                    Me.Panel1.Enabled = True

                End If

            Case Device.clDevice.eCMD.ReadAll
                Try
                    Dim i As Integer
                    For i = 0 To 54
                        ' Controls.Find searches only direct children of gbCC1101, so R0 to R54 must
                        ' sit directly in that group box. If a name is missing, indexing (0) into the
                        ' empty result throws.
                        ' Assigning Value throws ArgumentOutOfRangeException if the device value is
                        ' outside the control's Minimum..Maximum.
                        CType(gbCC1101.Controls.Find("R" + i.ToString, False)(0), NumericUpDown).Value = myDevice.DeviceDevice.CC1101.Parametr(i, True)
                    Next
                    ' Register 9 is also shown in ADRESSRADIO_NUD. Each Value assignment in this
                    ' branch raises the matching ValueChanged handler, which writes the value into
                    ' DeviceProgram.
                    ADRESSRADIO_NUD.Value = myDevice.DeviceDevice.CC1101.Parametr(9, True)
                    Me.TIZM_nud.Value = myDevice.DeviceDevice.TIZM(True)
                    ' When this text changes the selection, BaudRate_SelectedIndexChanged stores
                    ' the baud rate in DeviceProgram.
                    Me.BaudRate.Text = myDevice.DeviceDevice.BAUDRATE(True)

                    ' REGIM_IN_OUT 1 selects frequency mode and 0 selects discrete mode. Any other
                    ' value leaves both radio buttons as they were.
                    If myDevice.DeviceDevice.REGIM_IN_OUT(True) = 1 Then
                        Me.F_RB.Checked = True

                    End If
                    If myDevice.DeviceDevice.REGIM_IN_OUT(True) = 0 Then
                        Me.D_RB.Checked = True
                    End If

                    ' The same two radio buttons are relabelled as output modes for a receiver or
                    ' as input modes for a transmitter. In the default case the group box keeps
                    ' its labels and its enabled state.
                    Select Case myDevice.DeviceDevice.GetTypeDevice
                        Case Device.clDeviceInfo.eDevices.SYLETRA_DF_R
                            Me.lblType.Text = "Приемник"
                            Me.GroupBox1.Text = "Режим работы выхода"
                            Me.F_RB.Text = "Частотный выход"
                            Me.D_RB.Text = "Дискретный выход"
                            Me.pnlTizm.Enabled = False
                            Me.GroupBox1.Enabled = True

                        Case Device.clDeviceInfo.eDevices.SYLETRA_DF_T
                            Me.lblType.Text = "Передатчик"
                            Me.GroupBox1.Text = "Режим работы входа"
                            Me.F_RB.Text = "Частотный вход"
                            Me.D_RB.Text = "Дискретный вход"
                            Me.pnlTizm.Enabled = True
                            Me.GroupBox1.Enabled = False
                        Case Else
                            lblType.Text = "Неопределён"
                            pnlTizm.Enabled = True
                    End Select
                    ' Reset runs only after all controls are filled, so the writes their
                    ' ValueChanged handlers made into DeviceProgram happen before it.
                    Me.myDevice.DeviceProgram.Reset(False)
                    Me.Panel1.Enabled = True
                Catch ex As Exception
                    ' A failure part way through leaves the controls filled up to the point of
                    ' failure.
                    lblInfo.Text = ex.Message
                    Me.Panel1.Enabled = True
                End Try
            Case Device.clDevice.eCMD.Write_All_params_from_baza
            Case Device.clDevice.eCMD.write_to_cc1101
            Case Device.clDevice.eCMD.WriteAll
                Me.myDevice.DeviceProgram.Reset(False)
                Me.Panel1.Enabled = True
            Case Device.clDevice.eCMD.Write_all_params_one_by_one
            Case Device.clDevice.eCMD.CC1101_default
        End Select
        ' This line runs for every command that reaches this handler, and it is the only place
        ' that disables btnApply; device_EventValueChanged only enables it.
        Me.btnApply.Enabled = Me.myDevice.DeviceProgram.IsChangeGlobal

    End Sub

    Private Sub device_EventMessage(ByVal str As String, ByVal count As Integer, ByVal max_value As Integer) Handles myDevice.EventMessageDevice
        lblInfo.Text = str
        With pbProgress
            ' Maximum is set before Value so that a count above the old maximum is accepted. A
            ' count above max_value still makes the Value assignment throw.
            .Maximum = max_value
            .Value = count
        End With
    End Sub

    Private Sub device_EventValueChanged(ByVal val As Boolean) Handles myDevice.EventValueChanged_Device
        If val Then
            ' A False value leaves the button as it is.
            Me.btnApply.Enabled = True
        End If
    End Sub

    Private Sub device_EventChangeStyleProgressBar(ByVal val As System.Windows.Forms.ProgressBarStyle) Handles myDevice.EventChangeStyleProgressBar
        pbProgress.Style = val
    End Sub

#End Region

    Private Sub btnOptions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOptions.Click
        ' The dialog gets rw, and on OK its control values are copied back into rw as text. It is
        ' disposed only after these reads, because they use its controls.
        Dim frmOptions As New frmOptions1(rw)
        If frmOptions.ShowDialog = Windows.Forms.DialogResult.OK Then
            rw.PORT = frmOptions.Port.Text
            rw.PARITY = frmOptions.Parity.Text
            rw.HANDSHAKE = frmOptions.Handshake.Text
            rw.STOPBITS = frmOptions.StopBits.Text
            rw.BAUDRATE = frmOptions.BaudRate.Text
            rw.DATABITS = frmOptions.DataBits.Value.ToString
            rw.AUTO_USB = frmOptions.CheckBox1.Checked.ToString
            rw.BAZA_PATH = frmOptions.OpenFileDialog1.FileName
            rw.CONNECT_TO_START = frmOptions.chkStartDevice.Checked.ToString

        End If
        frmOptions.Dispose()


    End Sub

    Private Sub btnConnectUSB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConnectUSB.Click
        pbProgress.Value = 0
        lblPort.Text = ""
        lblDevice.Text = "Поиск...."
        ' Panel1 is disabled during the search. device_EventFinish re-enables it after ReadAll or
        ' when detection fails.
        Panel1.Enabled = False
        myDevice.check_from_radio = False
        myDevice.RUN(Device.clDevice.eCMD.DetectDevice, Nothing)
    End Sub


    Private Sub lblLog_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblLog.DoubleClick
        ' The log file is opened through the shell with the program associated with its extension.
        System.Diagnostics.Process.Start(My.Application.Info.DirectoryPath + "\rw.log")
    End Sub


    Private Sub BaudRate_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BaudRate.SelectedIndexChanged
        If myDevice IsNot Nothing Then
            myDevice.DeviceProgram.BAUDRATE(True) = BaudRate.Text
        End If
    End Sub

    Private Sub TIZM_nud_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TIZM_nud.ValueChanged
        If myDevice IsNot Nothing Then
            myDevice.DeviceProgram.TIZM(True) = Convert.ToInt32(TIZM_nud.Value)
        End If
    End Sub

    Private Sub ADRESSRADIO_NUD_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ADRESSRADIO_NUD.ValueChanged
        If myDevice IsNot Nothing Then
            myDevice.DeviceProgram.CC1101.Parametr(9, True) = Convert.ToInt32(ADRESSRADIO_NUD.Value)
            ' Setting R9 raises Register_ValueChanged, which stores the same value for parameter 9
            ' again.
            R9.Value = Convert.ToInt32(ADRESSRADIO_NUD.Value)
        End If
    End Sub

    Private Sub btnApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApply.Click

        ' The WriteAll branch of device_EventFinish resets DeviceProgram and re-enables Panel1.
        Me.Panel1.Enabled = False
        myDevice.check_from_radio = False
        myDevice.RUN(Device.clDevice.eCMD.WriteAll, Nothing)
    End Sub


    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        ' Form2 receives the same device object. It is shown modally, so this form takes no input
        ' until Form2 closes.
        Dim frmRadioChannel As New Form2(myDevice)
        frmRadioChannel.ShowDialog(Me)
        frmRadioChannel.Dispose()

    End Sub

    ''' <summary>
    ''' Switching mode raises this handler twice, once for the button being unchecked and once for
    ''' the one being checked. Both checks read the current state, so both calls store the same
    ''' mode. TIZM_nud can be edited only in frequency mode.
    ''' </summary>
    Private Sub D_RB_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles D_RB.CheckedChanged, F_RB.CheckedChanged
        If myDevice IsNot Nothing Then
            If F_RB.Checked = True Then
                myDevice.DeviceProgram.REGIM_IN_OUT(True) = 1
                TIZM_nud.Enabled = True
            End If
            If D_RB.Checked = True Then
                myDevice.DeviceProgram.REGIM_IN_OUT(True) = 0
                TIZM_nud.Enabled = False
            End If
        End If
    End Sub


    Private Sub btnMore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMore.Click
        If btnMore.Text = ">>" Then
            btnMore.Text = "<<"
            Me.Size = New Size(661, 655)
        Else
            btnMore.Text = ">>"
            Me.Size = New Size(661, 326)
        End If

    End Sub

    ''' <summary>
    ''' Register edits are recorded on ValueChanged, so a typed value is stored as well as a click.
    ''' Code that sets Value (reading, defaults, the address mirror) stores what DeviceProgram holds.
    ''' </summary>
    Private Sub Register_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles R0.ValueChanged, R1.ValueChanged, R2.ValueChanged, R3.ValueChanged, R4.ValueChanged, R5.ValueChanged, R6.ValueChanged, R7.ValueChanged, R8.ValueChanged, R9.ValueChanged, R10.ValueChanged, R11.ValueChanged, R12.ValueChanged, R13.ValueChanged, R14.ValueChanged, R15.ValueChanged, R16.ValueChanged, R17.ValueChanged, R18.ValueChanged, R19.ValueChanged, R20.ValueChanged, R21.ValueChanged, R22.ValueChanged, R23.ValueChanged, R24.ValueChanged, R25.ValueChanged, R26.ValueChanged, R27.ValueChanged, R28.ValueChanged, R29.ValueChanged, R30.ValueChanged, R31.ValueChanged, R32.ValueChanged, R33.ValueChanged, R34.ValueChanged, R35.ValueChanged, R36.ValueChanged, R37.ValueChanged, R38.ValueChanged, R39.ValueChanged, R40.ValueChanged, R41.ValueChanged, R42.ValueChanged, R43.ValueChanged, R44.ValueChanged, R45.ValueChanged, R46.ValueChanged, R47.ValueChanged, R48.ValueChanged, R49.ValueChanged, R50.ValueChanged, R51.ValueChanged, R52.ValueChanged, R53.ValueChanged, R54.ValueChanged
        If myDevice IsNot Nothing Then

            Dim register = CType(sender, NumericUpDown)

            ' The register number comes from the control name, so R12 gives 12. This works only
            ' because the handler is attached solely to controls named R0 to R54.
            Dim index As Integer = Convert.ToInt32(register.Name.Remove(0, 1))
            myDevice.DeviceProgram.CC1101.Parametr(index, True) = Convert.ToInt32(register.Value)
            ' R9 and ADRESSRADIO_NUD show the same radio address. Each handler updates the other,
            ' and no loop occurs because an equal Value raises no ValueChanged.
            If index = 9 Then
                ADRESSRADIO_NUD.Value = register.Value
            End If
        End If
    End Sub

    Private Sub btnCC1101default_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCC1101default.Click
        If myDevice IsNot Nothing Then
            myDevice.DeviceProgram.CC1101.[default]()
            ' The defaults are loaded into DeviceProgram before the controls are refreshed,
            ' because setting Value stores the control's value back into DeviceProgram.
            myDevice.DeviceProgram.CC1101.Reset(True)
            Dim i As Integer
            For i = 0 To 54
                ' Each assignment runs Register_ValueChanged, and the value for R9 also updates
                ' ADRESSRADIO_NUD.
                CType(gbCC1101.Controls.Find("R" + i.ToString, False)(0), NumericUpDown).Value = myDevice.DeviceProgram.CC1101.Parametr(i, True)
            Next
        End If
    End Sub

End Class
