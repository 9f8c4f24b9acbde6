' Holds a device's configuration (type, firmware text, three integer settings and a nested byte
' parameter array), with a "changed" flag for each setting. Each setter compares the new value
' with the stored one. When the value differs and the change argument is True, the setter marks
' that setting and calls SetGlobalChange, which sets a global flag and raises ValueChanged through
' the first open form. The nested class raises ChangeValue, which the outer class handles in the
' same way. Reset sets or clears every flag at once, while Default restores starting values
' without touching the per-setting flags.
Imports System.Windows.Forms

Public Class clDeviceInfo

    Public Enum eDevices
        NONE = 0
        SYLETRA_DF_R = 1
        SYLETRA_DF_T = 2
    End Enum

    Private _typedevice As eDevices
    Private _firmware As String
    ''' <summary>
    ''' The order matches eDevices, so an enum value indexes its name and IndexOf on a name yields
    ''' the enum value; the two lists must be kept in step.
    ''' </summary>
    Dim sDevices() As String = New String() {"NONE", "SYLETRA_DF_R", "SYLETRA_DF_T"}

    Public WithEvents CC1101 As New clCC1101

    Public Class clCC1101
        Public aCC1101() As Byte
        ''' <summary>
        ''' Holds one changed flag per element of aCC1101, so both arrays share indices.
        ''' </summary>
        Private bCC1101() As Boolean

        Public Sub New()
            [default]()
        End Sub
        Public Sub [default]()
            aCC1101 = {29, 46, 6, 71, 211, 145, 255, 7, 5, 0, 0, 6, 0, 16, 167, 98, 245, 131, 3, 34, _
                      248, 21, 7, 63, 24, 22, 108, 3, 64, 145, 135, 107, 251, 86, 16, 233, 42, 0, 31, _
                      65, 0, 89, 127, 63, 129, 53, 9, 192, 0, 0, 0, 0, 0, 0, 0}

            ' ReDim without Preserve recreates the flags as all False each time default runs.
            ReDim bCC1101(aCC1101.GetUpperBound(0))
        End Sub
        ''' <summary>
        ''' Sets every parameter flag to val, but raises ChangeValue only when val is True, and then
        ''' once with index 0 rather than once per element.
        ''' </summary>
        Public Sub Reset(Optional ByVal val As Boolean = False)
            Dim I As Integer
            For I = 0 To bCC1101.GetUpperBound(0)
                bCC1101(I) = val
            Next
            If val = True Then
                RaiseEvent ChangeValue(0)
            End If
        End Sub

        Public Event ChangeValue(ByVal idx As Integer)
        ''' <summary>
        ''' Writing an equal value does nothing. With change False the byte is stored silently,
        ''' leaving its flag and the event untouched. An index outside the array throws from the
        ''' array access.
        ''' </summary>
        Public Property [Parametr](ByVal idx As Integer, Optional ByVal change As Boolean = True) As Byte
            Get
                Return aCC1101(idx)
            End Get

            Set(ByVal value As Byte)
                If aCC1101(idx) <> value Then
                    aCC1101(idx) = value
                    If change = True Then
                        bCC1101(idx) = True
                        RaiseEvent ChangeValue(idx)
                    End If
                End If
            End Set
        End Property
        ReadOnly Property IsChangeParametr(ByVal idx As Integer) As Boolean
            Get
                Return bCC1101(idx)
            End Get
        End Property

    End Class
    Private Sub Clear()
        _firmware = ""
        _typedevice = eDevices.NONE
    End Sub

    Public Sub New()
        Clear()
        [Default]()
        ' Default ends by setting the global flag True, so Reset(False) clears it along with all
        ' per-setting flags, and a new object reports no changes.
        Me.Reset(False)
    End Sub
    Public Sub New(ByVal device As String)
        Clear()
        [Default]()
        Me.Reset(False)
        ' IndexOf compares whole strings: the third name gives 2, and any unknown name gives -1,
        ' which falls back to NONE.
        _typedevice = System.Array.IndexOf(sDevices, device)
        If _typedevice = -1 Then
            _typedevice = eDevices.NONE
        End If
    End Sub

    ReadOnly Property GetTypeDevice() As eDevices
        Get
            Return _typedevice
        End Get
    End Property

    ReadOnly Property GetName() As String
        Get
            Return sDevices(_typedevice)
        End Get
    End Property

    ReadOnly Property GetFirmware() As String
        Get
            Return _firmware
        End Get
    End Property

    Private bGlobalChange As Boolean = False
    ReadOnly Property IsChangeGlobal() As Boolean
        Get
            Return bGlobalChange
        End Get
    End Property

    Private _regim_inout As Int32 = 0
    ''' <summary>
    ''' With isChange False the value is stored but neither _bRegimIn nor the global flag is set.
    ''' TIZM and BAUDRATE follow the same pattern with their own flags.
    ''' </summary>
    Public Property REGIM_IN_OUT(Optional ByVal isChange As Boolean = True) As Int32
        Get
            Return _regim_inout
        End Get
        Set(ByVal value As Int32)
            If value <> _regim_inout Then
                _regim_inout = value
                If isChange = True Then
                    _bRegimIn = True
                    Me.SetGlobalChange()
                End If
            End If
        End Set
    End Property

    Dim _bRegimIn As Boolean = False
    ReadOnly Property IsChangeRegimInOut() As Boolean
        Get
            Return _bRegimIn
        End Get
    End Property

    Private _tizm As Int32 = 1
    Public Property TIZM(Optional ByVal isChange As Boolean = True) As Int32
        Get
            Return _tizm
        End Get
        Set(ByVal value As Int32)
            If value <> _tizm Then
                _tizm = value
                If isChange = True Then
                    _btizm = True
                    Me.SetGlobalChange()
                End If
            End If
        End Set
    End Property

    Dim _btizm As Boolean = False
    ReadOnly Property IsChangeTizm() As Boolean
        Get
            Return _btizm
        End Get
    End Property

    Private _baudrate As Int32 = 19200
    Public Property BAUDRATE(Optional ByVal isChange As Boolean = True) As Int32
        Get
            Return _baudrate
        End Get
        Set(ByVal value As Int32)
            If value <> _baudrate Then
                _baudrate = value
                If isChange = True Then
                    _bbaudrate = True
                    Me.SetGlobalChange()
                End If
            End If
        End Set
    End Property

    Dim _bbaudrate As Boolean = False
    ReadOnly Property IsChangeBaudrate() As Boolean
        Get
            Return _bbaudrate
        End Get
    End Property

    ''' <summary>
    ''' With True, CC1101.Reset raises ChangeValue, whose handler already calls
    ''' SetGlobalChange(True) before the final call here.
    ''' </summary>
    Public Sub Reset(Optional ByVal value As Boolean = False)
        _btizm = value
        _bbaudrate = value
        _bRegimIn = value
        CC1101.Reset(value)
        Me.SetGlobalChange(value)
    End Sub
    ''' <summary>
    ''' Writes the backing fields directly, bypassing the setters, so the per-setting flags stay as
    ''' they were while the global flag becomes True.
    ''' </summary>
    Public Sub [Default]()
        _baudrate = 19200
        _tizm = 1
        _regim_inout = 0
        CC1101.default()
        Me.SetGlobalChange()
    End Sub

    Public Event ValueChanged(ByVal val As Boolean)

    Private Delegate Sub delegatUIValueChanged(ByVal val As Boolean)
    Private Sub UIValueChanged(ByVal val As Boolean)
        RaiseEvent ValueChanged(val)
    End Sub
    ''' <summary>
    ''' The flag is stored before any UI work, so it holds even if raising the event fails. Invoke
    ''' runs the ValueChanged handlers on the first open form's thread. If no form is open, Item(0)
    ''' throws and the outer Catch beeps. If the form has no handle yet, no event is raised.
    ''' Exceptions from Invoke or its handlers are swallowed.
    ''' </summary>
    Private Sub SetGlobalChange(Optional ByVal value As Boolean = True)
        bGlobalChange = value
        Try
            If Application.OpenForms.Item(0).IsHandleCreated = True Then

                If Not Application.OpenForms.Item(0).IsDisposed Then
                    Try
                        Application.OpenForms.Item(0).Invoke(New delegatUIValueChanged(AddressOf UIValueChanged), value)
                    Catch ex As Exception
                    End Try
                End If
            End If
        Catch ex As Exception
            Beep()
        End Try
    End Sub

    ''' <summary>
    ''' A flagged CC1101 parameter change therefore sets the outer global flag and raises
    ''' ValueChanged(True).
    ''' </summary>
    Private Sub CC1101_ChangeValue(ByVal idx As Integer) Handles CC1101.ChangeValue
        Me.SetGlobalChange()
    End Sub

End Class
