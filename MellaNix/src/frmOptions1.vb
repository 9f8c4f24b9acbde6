' Shows serial-port options: the constructor fills the lists from the machine's port names and the
' Parity, StopBits and Handshake enum names, then selects the values held in the clRWini object.
' OK and Cancel both just close the form, and neither writes the controls back to _rw.
Imports RWini
Imports System.IO.Ports

Public Class frmOptions1

#Region "--------------------------- КОНСТРУКТОР ------------------------------"
    Sub New(ByVal rw As clRWini)
        ' Этот вызов является обязательным для конструктора.
        InitializeComponent()
        _rw = rw
        Port.Items.AddRange(SerialPort.GetPortNames)
        Parity.Items.AddRange([Enum].GetNames(GetType(Parity)))
        StopBits.Items.AddRange([Enum].GetNames(GetType(StopBits)))
        Handshake.Items.AddRange([Enum].GetNames(GetType(Handshake)))
        Port.Text = rw.PORT
        Parity.Text = rw.PARITY
        StopBits.Text = rw.STOPBITS
        Handshake.Text = rw.HANDSHAKE
        BaudRate.Text = rw.BAUDRATE
        ' CDec turns the stored data-bits setting into the Decimal that Value takes.
        DataBits.Value = CDec(rw.DATABITS)
        CheckBox1.Checked = CBool(rw.AUTO_USB)

        ' With automatic USB on, the manual port settings in GroupBox1 are locked.
        GroupBox1.Enabled = Not CBool(rw.AUTO_USB)
        OpenFileDialog1.FileName = rw.BAZA_PATH

        chkStartDevice.Checked = CBool(rw.CONNECT_TO_START)

    End Sub
#End Region

    Private _rw As clRWini

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Close()
    End Sub

    Private Sub btnOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOk.Click
        Close()
    End Sub

    Private Sub CheckBox1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox1.Click
        ' Keeps the same rule as the constructor whenever the user toggles the box.
        GroupBox1.Enabled = Not CheckBox1.Checked
    End Sub
End Class
