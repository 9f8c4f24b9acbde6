' Moves notifications from worker threads onto the UI thread and raises the class's public events
' there. Each Sub... helper checks that the target form has a handle and is not disposed. It then
' calls Control.Invoke with a private delegate that wraps the matching UI... method, and that
' method raises the event. Invoke is synchronous, so the worker waits until every handler has
' returned. The message-box helper targets the first open form instead of mParent and leaves the
' user's choice in _MessageBoxRezult for the caller to read.
Imports System.IO.Ports

Partial Class clDevice

    ''' <summary>
    ''' Each delegate matches the signature of the UI... method it wraps, so Invoke passes the
    ''' arguments through unchanged.
    ''' </summary>
    Private Delegate Sub delegatUIFinish(ByVal CMD As eCMD, ByVal Rezult As DialogResult)
    Private Delegate Sub delegatUIMessage(ByVal str As String, ByVal count As Integer, ByVal max_value As Integer)
    Private Delegate Sub delegatUIMessageBox(ByVal Text As String, ByVal Title As String, ByVal Buttons As MessageBoxButtons, ByVal Icon As MessageBoxIcon)
    Private Delegate Sub delegatUIValuesEvent()
    ''' <summary>
    ''' Takes Object rather than ProgressBarStyle, so the style is boxed through Invoke and cast
    ''' back in UIProgressBarStyle.
    ''' </summary>
    Private Delegate Sub delegatUIProgressBarStyle(ByVal obj As Object)

#Region "Окно сообщения"
    Private Sub UIMessageBox(ByVal Text As String, ByVal Title As String, ByVal Buttons As MessageBoxButtons, ByVal Icon As MessageBoxIcon)
        _MessageBoxRezult = MessageBox.Show(Text, Title, Buttons, Icon)
    End Sub

    ''' <summary>
    ''' The result is set to No first. If no form can show the box or Invoke fails, a caller testing
    ''' for Yes takes the negative branch. With no open form, OpenForms(0) throws and the outer
    ''' handler only beeps.
    ''' </summary>
    Private Sub SubUIMessageBox(ByVal Text As String, ByVal Title As String, ByVal Buttons As MessageBoxButtons, ByVal Icon As MessageBoxIcon)
        _MessageBoxRezult = DialogResult.No
        Try
            If (Application.OpenForms(0).IsHandleCreated) Then
                If (Application.OpenForms(0).IsDisposed = False) Then
                    Try
                        ' Invoke blocks until the user closes the box, so _MessageBoxRezult is
                        ' already set when this method returns.
                        Application.OpenForms(0).Invoke(New delegatUIMessageBox(AddressOf UIMessageBox), Text, Title, Buttons, Icon)
                    Catch ex As Exception
                    End Try

                End If
            End If

        Catch ex As Exception
            Beep()
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Raised on the UI thread once at the end of each worker run, with the finished command and OK
    ''' or None as the outcome.
    ''' </summary>
    Public Event EventFinish(ByVal CMD As eCMD, ByVal Rezult As DialogResult)

    Private Sub UIFinish(ByVal CMD As eCMD, ByVal Rezult As DialogResult)
        RaiseEvent EventFinish(CMD, Rezult)
    End Sub
#Region "Сообщение"
    Public Event EventMessageDevice(ByVal str As String, ByVal count As Integer, ByVal max_value As Integer)
    Public Event EventMessageDeviceRadio(ByVal str As String, ByVal count As Integer, ByVal max_value As Integer)
    Private Sub UIMessage_Device(ByVal str As String, ByVal count As Integer, ByVal max_value As Integer)
        RaiseEvent EventMessageDevice(str, count, max_value)
    End Sub
    Private Sub UIMessage_DeviceRadio(ByVal str As String, ByVal count As Integer, ByVal max_value As Integer)
        RaiseEvent EventMessageDeviceRadio(str, count, max_value)
    End Sub

    ''' <summary>
    ''' Exceptions from Invoke, including any thrown by event handlers, are swallowed so the worker
    ''' carries on. Only failures before the Invoke, such as a Nothing parent, reach the outer Beep.
    ''' </summary>
    Private Sub SubUIMessageDevice(ByVal val As String, ByVal count As Integer, ByVal max_value As Integer)
        Try
            If (mParent.IsHandleCreated) Then
                If (mParent.IsDisposed = False) Then
                    Try
                        mParent.Invoke(New delegatUIMessage(AddressOf UIMessage_Device), val, count, max_value)
                    Catch ex As Exception
                    End Try

                End If
            End If

        Catch ex As Exception
            Beep()
        End Try
    End Sub

    Private Sub SubUIMessageDeviceRadio(ByVal val As String, ByVal count As Integer, ByVal max_value As Integer)
        Try
            If (mParent.IsHandleCreated) Then
                If (mParent.IsDisposed = False) Then
                    Try
                        mParent.Invoke(New delegatUIMessage(AddressOf UIMessage_DeviceRadio), val, count, max_value)
                    Catch ex As Exception
                    End Try

                End If
            End If

        Catch ex As Exception
            Beep()
        End Try
    End Sub

#End Region

#Region "События"
    ''' <summary>
    ''' Carries no data, so handlers must read the values they need from the class.
    ''' </summary>
    Public Event EventValues()
    Private Sub UIValuesEvent()
        RaiseEvent EventValues()
    End Sub
    Private Sub SubUIValuesSend()
        Try
            If (mParent.IsHandleCreated) Then
                If (mParent.IsDisposed = False) Then
                    Try
                        mParent.Invoke(New delegatUIValuesEvent(AddressOf UIValuesEvent))
                    Catch ex As Exception
                    End Try

                End If
            End If

        Catch ex As Exception
            Beep()
        End Try
    End Sub
#End Region

End Class
