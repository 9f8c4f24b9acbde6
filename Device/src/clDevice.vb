' Drives a serial-port sensor. It finds the device on a COM port, reads, verifies and writes its
' numbered parameters through a text KEY=value protocol, and sends raw binary commands. RUN
' applies the port settings from the ini object and starts one worker thread per command. The
' thread field doubles as the busy flag, so RUN ignores new requests until the worker clears it.
' Each worker talks through comport, closes the port, clears thread, raises EventFinish on the UI
' thread and, after errors, offers to detect the device again. check_from_radio switches work to
' the _Radio info pair and prefixes text commands with REMOTE=.
Imports System.IO.Ports
Imports System.ComponentModel
Imports System.Threading


Partial Public Class clDevice
    Implements IDisposable


#Region "Общие переменные"

    'Применяется ли поиск по радиоканалу
    Public check_from_radio As Boolean = False

#End Region

#Region "Константы"

    Public Const AdressZero As Integer = &HFF      'Адрес по умолчанию

#End Region


#Region "Com порт"

    ''' <summary>
    ''' The single port object shared by every worker and wrapped by comport. Workers open it for
    ''' each exchange and close it afterwards, and PortName can only change while it is closed.
    ''' </summary>
    Private WithEvents serial As SerialPort

#End Region

#Region "Device Info"

    ''' <summary>
    ''' Holds the values to be written, with the change flags DoWork_WriteAll uses to pick
    ''' parameters; verification compares the device against it. WithEvents relays its ValueChanged
    ''' and follows each new instance assigned during detection.
    ''' </summary>
    Public WithEvents DeviceProgram As clDeviceInfo
    '--------------------------------------------------------------------------------------------------------------------------
    'Прочитанные значения параметров настройки
    Public DeviceDevice As clDeviceInfo
    '--------------------------------------------------------------------------------------------------------------------------

    Public WithEvents DeviceProgram_Radio As clDeviceInfo
    '--------------------------------------------------------------------------------------------------------------------------
    'Прочитанные значения параметров настройки
    Public DeviceDevice_Radio As clDeviceInfo
    '--------------------------------------------------------------------------------------------------------------------------

    Private _find_ff As Boolean = True
    Private _find_ff_radio As Boolean = True
    ''' <summary>
    ''' Reset to 0 at the start of every detection.
    ''' </summary>
    Private _GetProtocolVersion As Integer = 0

    ''' <summary>
    ''' Write-only; the stored flag is passed to the binary SendRec call in DoWork_SimpleCmd.
    ''' </summary>
    Public WriteOnly Property SetFindFF() As Boolean
        Set(ByVal value As Boolean)
            _find_ff = value
        End Set
    End Property

    Public Property FindFF_Radio() As Boolean
        Get
            Return _find_ff_radio
        End Get
        Set(ByVal value As Boolean)
            _find_ff_radio = value
        End Set
    End Property

    Public ReadOnly Property GetProtocolVersion() As Integer
        Get
            Return _GetProtocolVersion
        End Get
    End Property

#End Region

#Region "Детектирование устройства"

    ''' <summary>
    ''' Sends NAME=, or REMOTE=NAME= over the radio. It builds fresh info objects from the reply
    ''' text on success, or from NONE on failure, so a failed search never keeps the previous
    ''' device's values. Both objects of the chosen pair are replaced, not updated, so references
    ''' taken before the call still point to the old instances.
    ''' </summary>
    Private Function DoWork_CmdsDetect() As Boolean
        Dim val0 As String = ""
        Dim di As clDeviceInfo
        Dim ddi As clDeviceInfo

        _GetProtocolVersion = 0

        Dim cmd As String = "NAME="
        comport.log.WriteLine("Поиск датчика", True, False)
        If (check_from_radio = True) Then cmd = "REMOTE=" & cmd
        If (check_from_radio = True) Then
            ddi = DeviceProgram_Radio
            di = DeviceDevice_Radio
        Else
            ddi = DeviceProgram
            di = DeviceDevice
        End If

        ' On success, val0 holds the reply text that both new info objects are built from.
        If comport.SendRec(val0, cmd, 1000, False, 2, True, False, True, 10, "SYLETRA_DF") Then
            di = New clDeviceInfo(val0)
            ddi = New clDeviceInfo(val0)
            If (check_from_radio = True) Then
                ' Assigning the WithEvents field moves the ValueChanged handler onto the new
                ' instance.
                DeviceProgram_Radio = ddi
                DeviceDevice_Radio = di
            Else
                DeviceProgram = ddi
                DeviceDevice = di
            End If
            comport.log.WriteLine("connect", True, False)
            Return True
        Else
            ddi = New clDeviceInfo("NONE")
            di = New clDeviceInfo("NONE")
            If (check_from_radio = True) Then
                DeviceProgram_Radio = ddi
                DeviceDevice_Radio = di
            Else
                DeviceProgram = ddi
                DeviceDevice = di
            End If
        End If
        Return False
    End Function


    ''' <summary>
    ''' Builds a binary frame. It starts with the address as four BitConverter bytes in machine byte
    ''' order, then the version byte, command, data length, data and a CRC8. Example: address 1, cmd
    ''' 5, data {7,9} gives 30h,5,2,7,9 plus the CRC, ten bytes with the address prefix. Nothing as
    ''' data sends length 0; more than 255 bytes make CByte throw OverflowException.
    ''' </summary>
    Private Function GetCommandByte(ByVal cmd As Byte, ByVal data() As Byte, ByVal adress As Integer)

        Dim outer_bytes As New ArrayList
        Dim outer As Byte() = BitConverter.GetBytes(adress)

        outer_bytes.Add(CType(&H30, Byte)) 'version
        outer_bytes.Add(cmd)
        If (Not data Is Nothing) Then
            outer_bytes.Add(CByte(data.Length))
            If (data.Length > 0) Then
                For Each d In data
                    outer_bytes.Add(d)
                Next
            End If
        Else
            outer_bytes.Add(CType(&H0, Byte))
        End If
        ' The CRC covers only the bytes added so far, not the address prefix added below.
        outer_bytes.Add(comport.CalculateCRC8(outer_bytes.ToArray(GetType(Byte))))

        Dim out() As Byte = outer_bytes.ToArray(GetType(Byte))

        ' Grows the four-byte address array by the header length and copies the header in after
        ' it, so the address leads the frame.
        ReDim Preserve outer(outer.Length - 1 + out.Length)
        Array.Copy(out, 0, outer, 4, out.Length)

        Return outer

    End Function

    ''' <summary>
    ''' Tries each candidate port in turn and stops at the first one where DoWork_CmdsDetect
    ''' succeeds. The port is closed afterwards either way.
    ''' </summary>
    Private Sub DoWork_DetectingDevice()
        Dim ports() As String
        Dim device_count As Integer = 0
        Dim max_value As Integer
        Dim answer As DialogResult = DialogResult.None

        ' With AUTO_USB, every port the system reports is scanned. Otherwise only the configured
        ' PORT is tried, and max_value is 1.
        If (_rw.AUTO_USB = True) Then
            ports = SerialPort.GetPortNames()
        Else
            ReDim ports(0)
            ports(0) = _rw.PORT
        End If
        max_value = ports.Length

        For Each port In ports
            System.Diagnostics.Debug.Print(port)
            device_count += 1
            comport.log.WriteLine(port, True, False)

            ' A failure on one port, such as a port already in use, is logged and shown, and the
            ' loop moves on to the next port.
            Try
                ' PortName cannot be changed while the port is open.
                If (serial.IsOpen = True) Then serial.Close()
                SubUIMessageDevice(port, device_count, max_value)
                comport.Port.PortName = port
                If (Not serial.IsOpen) Then
                    serial.PortName = port
                    serial.Open()

                    If (DoWork_CmdsDetect()) Then
                        answer = DialogResult.OK
                        serial.Close()
                        Exit For
                    Else
                        serial.Close()
                    End If

                End If

            Catch ex As Exception
                serial.Close()
                comport.log.WriteLine(ex.Message, True, False)
                SubUIMessageDevice(port & " - " & ex.Message, device_count, max_value)
            End Try
        Next
        ' Cleared before the finish event so that IsProgress reads False and RUN accepts a new
        ' command from inside an EventFinish handler. Invoke is synchronous, so that handler runs
        ' while this worker still waits.
        thread = Nothing

        ' answer stays None when no port answered.
        If mParent.IsHandleCreated Then _
            mParent.Invoke(New delegatUIFinish(AddressOf UIFinish), eCMD.DetectDevice, answer)

    End Sub

#End Region

#Region "Чтение и запись параметров"

    ' The text protocol's keys: TIZM, BAUDRATE, REGIM, then the registers R0..R54.
    Private Const ParamCount As Integer = 58
    ''' <summary>
    ''' Maps an index 0..57 to its protocol key: 0..2 are fixed names and the rest are registers.
    ''' For example, idx 10 gives R7 and idx 57 gives R54.
    ''' </summary>
    Private Function ParamKey(ByVal idx As Integer) As String
        Select Case idx
            Case 0 : Return "TIZM"
            Case 1 : Return "BAUDRATE"
            Case 2 : Return "REGIM"
        End Select
        Return "R" & (idx - 3)
    End Function
    ''' <summary>
    ''' Reads the same slot that ParamKey names, so key and value stay aligned when a KEY=value
    ''' command is built.
    ''' </summary>
    Private Function ParamValue(ByVal di As clDeviceInfo, ByVal idx As Integer) As Integer
        Select Case idx
            Case 0 : Return di.TIZM
            Case 1 : Return di.BAUDRATE
            Case 2 : Return di.REGIM_IN_OUT
        End Select
        Return di.CC1101.Parametr(idx - 3)
    End Function
    ''' <summary>
    ''' Stores a value read from the device, without a change flag.
    ''' </summary>
    Private Sub SetParamValue(ByVal di As clDeviceInfo, ByVal idx As Integer, ByVal value As Integer)
        Select Case idx
            Case 0 : di.TIZM(False) = value
            Case 1 : di.BAUDRATE(False) = value
            Case 2 : di.REGIM_IN_OUT(False) = value
            Case Else : di.CC1101.Parametr(idx - 3, False) = value
        End Select
    End Sub
    ''' <summary>
    ''' True only for parameters flagged as changed; DoWork_WriteAll uses it to skip the others.
    ''' </summary>
    Private Function IsParamChanged(ByVal di As clDeviceInfo, ByVal idx As Integer) As Boolean
        Select Case idx
            Case 0 : Return di.IsChangeTizm
            Case 1 : Return di.IsChangeBaudrate
            Case 2 : Return di.IsChangeRegimInOut
        End Select
        Return di.CC1101.IsChangeParametr(idx - 3)
    End Function

    ''' <summary>
    ''' Progress of a read or write: to the radio event while check_from_radio, else to the
    ''' device event.
    ''' </summary>
    Private Sub SubUIMessage(ByVal val As String, ByVal count As Integer, ByVal max_value As Integer)
        If check_from_radio Then
            SubUIMessageDeviceRadio(val, count, max_value)
        Else
            SubUIMessageDevice(val, count, max_value)
        End If
    End Sub

    ''' <summary>
    ''' Worker thread. Reads every parameter of the module (through REMOTE= when check_from_radio)
    ''' into DeviceDevice and DeviceProgram, or the _Radio pair, without change flags. With True as
    ''' its argument it only compares them with DeviceProgram and finishes OK when all match.
    ''' </summary>
    Private Sub DoWork_ReadAll(ByVal verify As Object)
        ' ReadAll starts the thread without an argument, so verify is Nothing and CBool gives
        ' False. VerifyAll passes True.
        Dim isVerify As Boolean = CBool(verify)
        Dim err As Integer = 0
        Dim differ As Integer = 0
        Dim answer As DialogResult = DialogResult.None
        Dim val0 As String = ""
        ' The radio pair and the REMOTE= prefix are chosen once here. SubUIMessage checks
        ' check_from_radio on every call, so changing it mid-run only redirects progress messages.
        Dim prefix As String = If(check_from_radio, "REMOTE=", "")
        Dim ddi As clDeviceInfo = If(check_from_radio, DeviceProgram_Radio, DeviceProgram)
        Dim di As clDeviceInfo = If(check_from_radio, DeviceDevice_Radio, DeviceDevice)

        comport.log.WriteLine(If(isVerify, "Проверка параметров", "Чтение параметров"), True, False)
        If check_from_radio Then SubUIProgressBarStyle(ProgressBarStyle.Marquee)
        Try
            If Not serial.IsOpen Then serial.Open()
            ' Each key is sent as KEY= and the reply in val0 is parsed as an integer. A reply that
            ' is not a number makes CInt throw, and the Catch counts that as an error.
            For idx As Integer = 0 To ParamCount - 1
                SubUIMessage("Чтение - " & ParamKey(idx), idx + 1, ParamCount)
                If Not comport.SendRec(val0, prefix & ParamKey(idx) & "=", 1000, False, 2, True, False, True, 10) Then
                    err += 1
                    ' The first unanswered key ends the loop, so the remaining parameters keep
                    ' their earlier values.
                    Exit For
                End If
                If isVerify Then
                    ' Compares only against the program copy; the device copy is not touched while
                    ' verifying.
                    If ParamValue(ddi, idx) <> CInt(val0) Then differ += 1
                Else
                    ' Both copies receive the same value, so right after a read the program copy
                    ' matches the device.
                    SetParamValue(di, idx, CInt(val0))
                    SetParamValue(ddi, idx, CInt(val0))
                End If
            Next
            serial.Close()
        Catch ex As Exception
            serial.Close()
            comport.log.WriteLine(ex.Message, True, False)
            SubUIMessage(ex.Message, ParamCount, ParamCount)
            err += 1
        End Try

        ' Errors take precedence over differences, so a verify that aborted reports a read failure
        ' rather than a count.
        If err > 0 Then
            SubUIMessage("Ошибка чтения параметров.", ParamCount, ParamCount)
        ElseIf differ > 0 Then
            SubUIMessage("Параметры устройства отличаются от заданных: " & differ, ParamCount, ParamCount)
        Else
            answer = DialogResult.OK
            SubUIMessage("OK.", ParamCount, ParamCount)
        End If
        If check_from_radio Then SubUIProgressBarStyle(ProgressBarStyle.Blocks)
        thread = Nothing

        If mParent.IsHandleCreated Then _
            mParent.Invoke(New delegatUIFinish(AddressOf UIFinish), If(isVerify, eCMD.VerifyAll, eCMD.ReadAll), answer)

        ' Runs on this worker after the finish event. Since thread is already cleared, a Yes
        ' answer can start detection.
        Call RequestToReconect(err)
    End Sub

    ''' <summary>
    ''' Worker thread. Writes each parameter that DeviceProgram (or DeviceProgram_Radio) marks
    ''' changed, and finishes OK when every write is answered OK.
    ''' </summary>
    Private Sub DoWork_WriteAll()
        Dim err As Integer = 0
        Dim answer As DialogResult = DialogResult.None
        Dim val0 As String = ""
        Dim prefix As String = If(check_from_radio, "REMOTE=", "")
        Dim ddi As clDeviceInfo = If(check_from_radio, DeviceProgram_Radio, DeviceProgram)

        comport.log.WriteLine("Запись параметров", True, False)
        If check_from_radio Then SubUIProgressBarStyle(ProgressBarStyle.Marquee)
        Try
            If Not serial.IsOpen Then serial.Open()
            For idx As Integer = 0 To ParamCount - 1
                ' Unchanged parameters are skipped and failures do not stop the loop, so every
                ' changed parameter is attempted and err counts the failures. With nothing
                ' changed, the port is only opened and closed and the result is OK.
                If IsParamChanged(ddi, idx) Then
                    SubUIMessage("Запись - " & ParamKey(idx), idx + 1, ParamCount)
                    ' Sends KEY=value; for example, register 7 set to 12 over the radio goes out
                    ' as REMOTE=R7=12.
                    If Not comport.SendRec(val0, prefix & ParamKey(idx) & "=" & ParamValue(ddi, idx), 1000, False, 2, True, False, True, 10, "OK") Then err += 1
                End If
            Next
            serial.Close()
        Catch ex As Exception
            serial.Close()
            comport.log.WriteLine(ex.Message, True, False)
            SubUIMessage(ex.Message, ParamCount, ParamCount)
            err += 1
        End Try

        If err = 0 Then
            answer = DialogResult.OK
            SubUIMessage("OK.", ParamCount, ParamCount)
        Else
            SubUIMessage("Ошибка записи параметров.", ParamCount, ParamCount)
        End If
        If check_from_radio Then SubUIProgressBarStyle(ProgressBarStyle.Blocks)
        thread = Nothing

        If mParent.IsHandleCreated Then _
            mParent.Invoke(New delegatUIFinish(AddressOf UIFinish), eCMD.WriteAll, answer)

        Call RequestToReconect(err)
    End Sub

#End Region

#Region "Произвольная команда"

    ''' <summary>
    ''' Filled by SetCommand and read by DoWork_SimpleCmd at its start. _rec_cmd keeps the reply of
    ''' the last successful simple command.
    ''' </summary>
    Private _simple_cmd As Byte
    Private _simple_data() As Byte
    Private _rec_cmd() As Byte = {0}

    Public Event EventChangeStyleProgressBar(ByVal val As ProgressBarStyle)
    Private Sub UIProgressBarStyle(ByVal obj As Object)
        RaiseEvent EventChangeStyleProgressBar(CType(obj, ProgressBarStyle))
    End Sub
    Private Sub SubUIProgressBarStyle(ByVal style As ProgressBarStyle)
        Try
            If mParent.IsHandleCreated AndAlso Not mParent.IsDisposed Then _
                mParent.Invoke(New delegatUIProgressBarStyle(AddressOf UIProgressBarStyle), style)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Must be called before RUN(eCMD.Simple). The array is stored, not copied, so later changes
    ''' the caller makes to it reach the worker.
    ''' </summary>
    Public Sub SetCommand(ByVal cmd As Byte, ByVal data() As Byte)
        _simple_cmd = cmd
        _simple_data = data
    End Sub
    ''' <summary>
    ''' Returns the stored array itself. It is replaced only after a successful simple command, so
    ''' after a failure it still holds {0} or the previous reply.
    ''' </summary>
    Public ReadOnly Property RecCommand() As Byte()
        Get
            Return _rec_cmd
        End Get
    End Property
    ''' <summary>
    ''' Sends the stored binary command only when DeviceProgram reports a device type other than
    ''' NONE. DeviceProgram is checked even when check_from_radio is set.
    ''' </summary>
    Private Sub DoWork_SimpleCmd()
        comport.log.WriteLine("Произвольная команда", True, False)

        ' Progress runs in two steps: 1 of 2 while sending and 2 of 2 on completion.
        Const max_value As Integer = 2
        Dim err As Integer = 0
        Dim device_count As Integer = 0
        Dim answer As DialogResult = DialogResult.None
        Dim adress As Byte
        Dim rec_data() As Byte = {0}
        Dim _data() As Byte = _simple_data
        Dim _cmd As Byte = _simple_cmd

        If (DeviceProgram.GetTypeDevice <> clDeviceInfo.eDevices.NONE) Then
            Try
                device_count += 1
                SubUIMessageDevice("Запись команды - " & _simple_cmd, device_count, max_value)
                If Not serial.IsOpen Then serial.Open()
                ' _find_ff comes from SetFindFF. On success, rec_data holds the reply bytes that
                ' are then stored for RecCommand.
                If comport.SendRec(adress, rec_data, _cmd, _data, 1000, 2, _find_ff, 10) Then
                    _rec_cmd = rec_data
                    SubUIMessageDevice("OK.", max_value, max_value)
                Else
                    err += 1
                End If
                serial.Close()
                If (err = 0) Then
                    answer = DialogResult.OK
                Else
                    SubUIMessageDevice("Ошибка записи команды.", max_value, max_value)
                End If
            Catch ex As Exception
                serial.Close()
                comport.log.WriteLine(ex.Message, True, False)
                SubUIMessageDevice(ex.Message, max_value, max_value)
                err = err + 1
            End Try
        Else

            SubUIMessageDevice("Ошибка записи команды.", max_value, max_value)
        End If
        ' Cleared before the finish event, as in the other workers.
        thread = Nothing

        If mParent.IsHandleCreated Then _
            mParent.Invoke(New delegatUIFinish(AddressOf UIFinish), eCMD.Simple, answer)

        Call RequestToReconect(err)

    End Sub


#End Region

#Region "Перечисления событий"
    ''' <summary>
    ''' Asks the user, after a failed run, whether to detect the device again. The question is shown
    ''' synchronously on the UI thread. Only an explicit Yes restarts detection, because
    ''' SubUIMessageBox defaults the answer to No.
    ''' </summary>
    Private Sub RequestToReconect(ByVal errcnt As Integer)
        If (errcnt > 0) Then

            SubUIMessageBox("Устройство не ответило на запрос один или более раз! Подключить устройство заново?", "ДУТ Конфигуратор", MessageBoxButtons.YesNo, MessageBoxIcon.Question)

            If (_MessageBoxRezult = Windows.Forms.DialogResult.Yes) Then
                RUN(eCMD.DetectDevice)
            End If

        End If
    End Sub
#End Region

#Region "Операции с устройствами"

    Public Enum eCMD
        DetectDevice
        ReadAll
        WriteAll
        VerifyAll
        Simple
        ' The forms name these too; no command stands behind them, so RUN ignores them.
        Write_All_params_from_baza
        write_to_cc1101
        Write_all_params_one_by_one
        CC1101_default
        RESET_DEVICE
    End Enum

    ''' <summary>
    ''' Doubles as the busy flag: RUN sets it and each worker clears it just before raising
    ''' EventFinish.
    ''' </summary>
    Private thread As Thread = Nothing

    Private mParent As Form
    Private _rw As RWini.clRWini

    ''' <summary>
    ''' Written by UIMessageBox on the UI thread and read by RequestToReconect on the worker after
    ''' Invoke returns.
    ''' </summary>
    Public _MessageBoxRezult As DialogResult

    ''' <summary>
    ''' Ignored while a worker runs. Port settings are applied first, even for keys that start
    ''' nothing. PARITY, STOPBITS and HANDSHAKE are enum member names such as None or One.
    ''' Enum.Parse throws on an unknown name in the caller's thread, before any worker starts.
    ''' </summary>
    Public Sub RUN(ByVal key As eCMD, Optional ByVal value As Object = Nothing)


        If (thread Is Nothing) Then
            With serial
                .BaudRate = _rw.BAUDRATE
                .DataBits = _rw.DATABITS
                .Parity = CInt([Enum].Parse(GetType(System.IO.Ports.Parity), _rw.PARITY))
                .StopBits = CInt([Enum].Parse(GetType(System.IO.Ports.StopBits), _rw.STOPBITS))
                .Handshake = CInt([Enum].Parse(GetType(System.IO.Ports.Handshake), _rw.HANDSHAKE))
            End With

            Select Case key
                Case eCMD.DetectDevice
                    thread = New Thread(New ThreadStart(AddressOf DoWork_DetectingDevice))
                    thread.Start()
                Case eCMD.ReadAll
                    thread = New Thread(New ParameterizedThreadStart(AddressOf DoWork_ReadAll))
                    thread.Start()
                Case eCMD.VerifyAll
                    thread = New Thread(New ParameterizedThreadStart(AddressOf DoWork_ReadAll))
                    thread.Start(True)
                Case eCMD.WriteAll
                    thread = New Thread(New ThreadStart(AddressOf DoWork_WriteAll))
                    thread.Start()
                Case eCMD.Simple
                    thread = New Thread(New ThreadStart(AddressOf DoWork_SimpleCmd))
                    thread.Start()
            End Select
        End If

    End Sub
    ''' <summary>
    ''' True from RUN until the worker clears thread, which happens just before its finish event,
    ''' not when the thread actually exits.
    ''' </summary>
    Public ReadOnly Property IsProgress() As Boolean
        Get
            If (thread Is Nothing) Then
                Return False
            Else
                Return True
            End If
        End Get
    End Property

#End Region

#Region "Методы доступа к ком порту"

    Public WithEvents comport As IOSerial.clComPort

    ''' <summary>
    ''' Creates the shared port with a larger read buffer, the four info objects and the comport
    ''' wrapper around the same port. No port is opened here.
    ''' </summary>
    Public Sub New(ByVal parent As Form, ByVal rw As RWini.clRWini)
        _rw = rw
        mParent = parent

        serial = New SerialPort
        With serial
            .ReadBufferSize = 32000
        End With

        DeviceProgram = New clDeviceInfo
        DeviceDevice = New clDeviceInfo

        DeviceProgram_Radio = New clDeviceInfo
        DeviceDevice_Radio = New clDeviceInfo

        comport = New IOSerial.clComPort(serial)

    End Sub
    ''' <summary>
    ''' Formats val as uppercase hex exactly len digits wide. For example, 10 gives 0A, 4660 (1234h)
    ''' with len 2 keeps the last two digits 34, and -1 gives FFFFFFFF trimmed to FF.
    ''' </summary>
    Public Function dtohc(ByVal val As Integer, Optional ByVal len As Integer = 2) As String
        dtohc = val.ToString("X")
        If dtohc.Length > len Then
            dtohc = dtohc.Substring(dtohc.Length - len)
        ElseIf dtohc.Length < len Then
            dtohc = dtohc.PadLeft(len, "0")
        End If
    End Function
#End Region

#Region "Dispose"

    Private disposedValue As Boolean = False        ' Чтобы обнаружить избыточные вызовы

    ' IDisposable
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        ' Disposes comport before the port it wraps and clears both fields, whether or not
        ' disposing is True. The flag makes a second call do nothing.
        If Not Me.disposedValue Then
            If disposing Then
            End If

            comport.Dispose()
            comport = Nothing

            serial.Dispose()
            serial = Nothing

        End If
        Me.disposedValue = True
    End Sub

#Region " IDisposable Support "
    ' Этот код добавлен Visual Basic для обеспечения правильной реализации шаблона высвобождаемого объекта.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Не изменяйте этот код.  Разместите код очистки выше в Dispose(disposing As Boolean).
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

#End Region

#Region "События датчика"

    Public Event EventValueChanged_Device(ByVal val As Boolean)
    ''' <summary>
    ''' Relays the change flag to listeners. DeviceDevice is not declared WithEvents, so its changes
    ''' are not relayed.
    ''' </summary>
    Private Sub DeviceInfo_ValueChanged(ByVal val As Boolean) Handles DeviceProgram.ValueChanged
        RaiseEvent EventValueChanged_Device(val)
    End Sub

    Public Event EventValueChanged_DeviceRadio(ByVal val As Boolean)
    Private Sub DeviceInfoRadio_ValueChanged(ByVal val As Boolean) Handles DeviceProgram_Radio.ValueChanged
        RaiseEvent EventValueChanged_DeviceRadio(val)
    End Sub
#End Region

End Class
