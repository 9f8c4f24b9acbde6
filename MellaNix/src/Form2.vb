' Edits the settings of a radio device held in a clDevice object. Buttons start DetectDevice,
' ReadAll or WriteAll through device.RUN, and results come back in device_EventFinish. A
' successful detect goes straight on to ReadAll, which fills the controls from DeviceDevice_Radio.
' User edits are stored in DeviceProgram_Radio, and Apply writes them back with WriteAll. The form
' stays disabled from each RUN until its EventFinish arrives, and check_from_radio must be set
' before RUN or the result is ignored.
Imports Device

Partial Public Class Form2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' WithEvents lets the Handles clauses below attach to this object's events once the
    ''' constructor assigns it.
    ''' </summary>
    Private WithEvents device As clDevice


    'Процедура создания формы 
    Public Sub New(ByVal _device As clDevice)

        InitializeComponent()

        ' InitializeComponent runs while device is still Nothing, so the Is Nothing guards in the
        ' ValueChanged handlers skip the designer's initial values. Once device is assigned,
        ' setting TIZM_nud below can raise its handler, which writes the same value back.
        Me.device = _device

        ' The checkbox shows the inverse of FindFF_Radio, and CheckBox1_Click stores it inverted
        ' again.
        CheckBox1.Checked = Not device.FindFF_Radio

        TIZM_nud.Value = device.DeviceProgram_Radio.TIZM
        BaudRate.Text = device.DeviceProgram_Radio.BAUDRATE

        'Свернуть
        Me.Size = New Size(324, 315)

    End Sub


#Region "Вкладка модуль питания"

    Private Sub btnConnectGSM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConnectGSM.Click
        lblDevice.Text = "Поиск...."
        Me.Enabled = False

        ' device_EventFinish exits unless this flag is True, and this form only ever sets it to
        ' True.
        device.check_from_radio = True

        device.RUN(clDevice.eCMD.DetectDevice)

    End Sub

    Private Sub device_EventFinish(ByVal CMD As clDevice.eCMD, ByVal Rezult As System.Windows.Forms.DialogResult) Handles device.EventFinish

        ' Results of commands started without the flag are ignored here, including the re-enable
        ' of the form.
        If device.check_from_radio = False Then Exit Sub

        Select Case CMD
            Case clDevice.eCMD.DetectDevice
                If Rezult = Windows.Forms.DialogResult.OK Then
                    ' The form stays disabled while the read runs. It is enabled again only when
                    ' ReadAll finishes.
                    Me.Enabled = False

                    lblDevice.Text = device.DeviceProgram_Radio.GetName 'Управление

                    ' Chains the full read onto a successful detect, so one click both finds and
                    ' reads the device.
                    device.RUN(clDevice.eCMD.ReadAll)

                    lblDevice.Text = device.DeviceDevice_Radio.GetName 'Устройство
                Else
                    lblDevice.Text = "Устройство не подключено"
                    Me.Enabled = True
                End If

            Case clDevice.eCMD.ReadAll

                Try

                    ' Fills R0 to R54, 55 registers, which must be direct children of gbCC1101_. A
                    ' missing control makes Find(...)(0) throw, and a value outside a control's
                    ' range also throws. Either lands in the Catch and leaves the later registers
                    ' unfilled. Each assignment raises Register_ValueChanged, which copies the
                    ' read value into DeviceProgram_Radio.CC1101.
                    For i As Integer = 0 To 54
                        CType(gbCC1101_.Controls.Find("R" & i.ToString, False)(0), NumericUpDown).Value = device.DeviceDevice_Radio.CC1101.Parametr(i)
                    Next

                    ADRESSRADIO_NUD.Value = device.DeviceDevice_Radio.CC1101.Parametr(9)
                    TIZM_nud.Value = device.DeviceDevice_Radio.TIZM

                    BaudRate.Text = device.DeviceDevice_Radio.BAUDRATE

                    ' 1 selects the frequency button and 0 the discrete one. Any other value
                    ' leaves both as they were. Checking a button raises D_RB_CheckedChanged,
                    ' which stores the mode and toggles TIZM_nud.
                    If device.DeviceDevice_Radio.REGIM_IN_OUT = 1 Then F_RB.Checked = True
                    If device.DeviceDevice_Radio.REGIM_IN_OUT = 0 Then D_RB.Checked = True


                    ' A receiver enables only the output-mode group, and a transmitter enables
                    ' only the TIZM panel. An unknown type enables the panel and leaves GroupBox1
                    ' in its previous state.
                    Select Case device.DeviceDevice_Radio.GetTypeDevice
                        Case clDeviceInfo.eDevices.SYLETRA_DF_R
                            lblType.Text = "Приемник"
                            GroupBox1.Text = "Режим работы выхода"
                            F_RB.Text = "Частотный выход"
                            D_RB.Text = "Дискретный выход"

                            pnlTizm.Enabled = False
                            GroupBox1.Enabled = True

                        Case clDeviceInfo.eDevices.SYLETRA_DF_T
                            lblType.Text = "Передатчик"
                            GroupBox1.Text = "Режим работы входа"
                            F_RB.Text = "Частотный вход"
                            D_RB.Text = "Дискретный вход"
                            pnlTizm.Enabled = True

                            GroupBox1.Enabled = False
                        Case Else
                            lblType.Text = "Неопределён"
                            pnlTizm.Enabled = True
                    End Select

                    ' Runs after the fill, because the fill has already written every register
                    ' into DeviceProgram_Radio through the handlers.
                    device.DeviceProgram_Radio.Reset()

                    Me.Enabled = True

                Catch ex As Exception
                    ' The form is re-enabled even on failure, so the user is not locked out.
                    lblInfo.Text = ex.Message
                    Me.Enabled = True
                End Try

            Case clDevice.eCMD.WriteAll

                device.DeviceProgram_Radio.Reset()
                Me.Enabled = True
            ' Nothing happens here beyond the Apply-button update below.
            Case clDevice.eCMD.RESET_DEVICE

        End Select

        ' Evaluated for every command that passes the guard, including a failed detect.
        btnApply.Enabled = device.DeviceProgram_Radio.IsChangeGlobal
    End Sub

    Private Sub device_EventMessage(ByVal str As String, ByVal count As Integer, ByVal max_value As Integer) Handles device.EventMessageDeviceRadio
        lblInfo.Text = str
    End Sub

    Private Sub device_EventValueChanged(ByVal val As Boolean) Handles device.EventValueChanged_DeviceRadio

        ' Only enables Apply, and only once a device of known type has been read. It never
        ' disables it.
        If val Then

            If Not device.DeviceDevice_Radio Is Nothing Then

                If Not device.DeviceDevice_Radio.GetTypeDevice = clDeviceInfo.eDevices.NONE Then
                    btnApply.Enabled = True
                End If

            End If

        End If

    End Sub

    Private Sub BaudRate_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BaudRate.SelectedIndexChanged
        If Not device Is Nothing Then
            device.DeviceProgram_Radio.BAUDRATE = BaudRate.Text
        End If
    End Sub

    Private Sub TIZM_nud_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TIZM_nud.ValueChanged
        If Not device Is Nothing Then
            device.DeviceProgram_Radio.TIZM = TIZM_nud.Value
        End If
    End Sub

    Private Sub ADRESSRADIO_NUD_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ADRESSRADIO_NUD.ValueChanged
        If Not device Is Nothing Then
            ' Writing R9 from here raises its ValueChanged handler, which sets this control to the
            ' value it already has, so the two controls do not update each other in a loop.
            device.DeviceProgram_Radio.CC1101.Parametr(9) = CInt(ADRESSRADIO_NUD.Value)
            R9.Value = CInt(ADRESSRADIO_NUD.Value)
        End If
    End Sub

    ''' <summary>
    ''' The form stays disabled until the WriteAll branch of device_EventFinish re-enables it.
    ''' </summary>
    Private Sub btnApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApply.Click
        Me.Enabled = False

        device.check_from_radio = True

        device.RUN(clDevice.eCMD.WriteAll)
    End Sub

    Private Sub CheckBox1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox1.Click
        device.FindFF_Radio = Not CheckBox1.Checked
    End Sub

    ''' <summary>
    ''' Both buttons share this handler, and each branch acts only for the button that is now
    ''' checked. The stored mode therefore follows the selection whichever button raised the event.
    ''' </summary>
    Private Sub D_RB_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles F_RB.CheckedChanged, D_RB.CheckedChanged
        If Not device Is Nothing Then
            If F_RB.Checked Then
                device.DeviceProgram_Radio.REGIM_IN_OUT = 1
                TIZM_nud.Enabled = True
            End If
            If D_RB.Checked Then
                device.DeviceProgram_Radio.REGIM_IN_OUT = 0
                TIZM_nud.Enabled = False
            End If
        End If
    End Sub

    Private Sub btnMore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMore.Click
        ' The button caption doubles as the expanded or collapsed state.
        If btnMore.Text = ">>" Then
            btnMore.Text = "<<"
            Me.Size = New Size(661, 678)
        Else
            btnMore.Text = ">>"
            Me.Size = New Size(324, 315)
        End If

    End Sub

    ''' <summary>
    ''' These handlers use ValueChanged, so a typed value is stored as well as a click. Filling
    ''' R0–R54 in code stores what DeviceProgram_Radio already holds.
    ''' </summary>
    Private Sub Register_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles R0.ValueChanged, R1.ValueChanged, R10.ValueChanged, R11.ValueChanged, R12.ValueChanged, R13.ValueChanged, R14.ValueChanged, R15.ValueChanged, R16.ValueChanged, R17.ValueChanged, R18.ValueChanged, R19.ValueChanged, R2.ValueChanged, R20.ValueChanged, R21.ValueChanged, R22.ValueChanged, R23.ValueChanged, R24.ValueChanged, R25.ValueChanged, R26.ValueChanged, R27.ValueChanged, R28.ValueChanged, R29.ValueChanged, R3.ValueChanged, R30.ValueChanged, R31.ValueChanged, R32.ValueChanged, R33.ValueChanged, R34.ValueChanged, R35.ValueChanged, R36.ValueChanged, R37.ValueChanged, R38.ValueChanged, R39.ValueChanged, R4.ValueChanged, R40.ValueChanged, R41.ValueChanged, R42.ValueChanged, R43.ValueChanged, R44.ValueChanged, R45.ValueChanged, R46.ValueChanged, R47.ValueChanged, R48.ValueChanged, R49.ValueChanged, R5.ValueChanged, R50.ValueChanged, R51.ValueChanged, R52.ValueChanged, R53.ValueChanged, R54.ValueChanged, R6.ValueChanged, R7.ValueChanged, R8.ValueChanged, R9.ValueChanged

        If Not device Is Nothing Then
            Dim register As NumericUpDown = sender

            ' Strips the leading "R" from the control name and converts the rest implicitly, so
            ' "R17" becomes "17" and then index 17.
            Dim index As Integer = register.Name.Remove(0, 1)

            device.DeviceProgram_Radio.CC1101.Parametr(index) = CInt(register.Value)

            ' Register 9 is also the radio address, so its field is kept in step.
            If index = 9 Then
                ADRESSRADIO_NUD.Value = register.Value
            End If


        End If


    End Sub

    Private Sub btnCC1101default_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCC1101default.Click
        If Not device Is Nothing Then

            ' Restores the defaults in the program copy, then copies them into R0 to R54. Each
            ' assignment raises Register_ValueChanged, which stores the same value again.
            device.DeviceProgram_Radio.CC1101.Default()
            device.DeviceProgram_Radio.CC1101.Reset(True)

            For i As Integer = 0 To 54
                CType(gbCC1101_.Controls.Find("R" & i.ToString, False)(0), NumericUpDown).Value = device.DeviceProgram_Radio.CC1101.Parametr(i)
            Next

        End If
    End Sub

#End Region

End Class
