<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class clPortView
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.LF = New System.Windows.Forms.CheckBox()
        Me.btnOpen = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Handshake = New System.Windows.Forms.ComboBox()
        Me.BaudRate = New System.Windows.Forms.ComboBox()
        Me.DataBits = New System.Windows.Forms.NumericUpDown()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.StopBits = New System.Windows.Forms.ComboBox()
        Me.Parity = New System.Windows.Forms.ComboBox()
        Me.Port = New System.Windows.Forms.ComboBox()
        Me.Hex = New System.Windows.Forms.CheckBox()
        Me.btnClear = New System.Windows.Forms.Button()
        Me.Upper = New System.Windows.Forms.CheckBox()
        Me.CheckSum = New System.Windows.Forms.CheckBox()
        Me.CR = New System.Windows.Forms.CheckBox()
        Me.btnSend = New System.Windows.Forms.Button()
        Me.txtSend = New System.Windows.Forms.TextBox()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.DataBits, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.LF)
        Me.Panel1.Controls.Add(Me.btnOpen)
        Me.Panel1.Controls.Add(Me.btnClose)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Controls.Add(Me.Hex)
        Me.Panel1.Controls.Add(Me.btnClear)
        Me.Panel1.Controls.Add(Me.Upper)
        Me.Panel1.Controls.Add(Me.CheckSum)
        Me.Panel1.Controls.Add(Me.CR)
        Me.Panel1.Controls.Add(Me.btnSend)
        Me.Panel1.Controls.Add(Me.txtSend)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(310, 447)
        Me.Panel1.TabIndex = 7
        '
        'LF
        '
        Me.LF.AutoSize = True
        Me.LF.Checked = True
        Me.LF.CheckState = System.Windows.Forms.CheckState.Checked
        Me.LF.Location = New System.Drawing.Point(111, 39)
        Me.LF.Name = "LF"
        Me.LF.Size = New System.Drawing.Size(91, 17)
        Me.LF.TabIndex = 17
        Me.LF.Text = "Добавить LF"
        Me.LF.UseVisualStyleBackColor = True
        '
        'btnOpen
        '
        Me.btnOpen.Location = New System.Drawing.Point(222, 373)
        Me.btnOpen.Name = "btnOpen"
        Me.btnOpen.Size = New System.Drawing.Size(75, 23)
        Me.btnOpen.TabIndex = 16
        Me.btnOpen.Text = "Open"
        Me.btnOpen.UseVisualStyleBackColor = True
        '
        'btnClose
        '
        Me.btnClose.Enabled = False
        Me.btnClose.Location = New System.Drawing.Point(141, 373)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 23)
        Me.btnClose.TabIndex = 15
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Handshake)
        Me.GroupBox1.Controls.Add(Me.BaudRate)
        Me.GroupBox1.Controls.Add(Me.DataBits)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.StopBits)
        Me.GroupBox1.Controls.Add(Me.Parity)
        Me.GroupBox1.Controls.Add(Me.Port)
        Me.GroupBox1.Location = New System.Drawing.Point(11, 176)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(286, 191)
        Me.GroupBox1.TabIndex = 14
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Порт"
        '
        'Handshake
        '
        Me.Handshake.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Handshake.FormattingEnabled = True
        Me.Handshake.Location = New System.Drawing.Point(78, 153)
        Me.Handshake.Name = "Handshake"
        Me.Handshake.Size = New System.Drawing.Size(202, 21)
        Me.Handshake.TabIndex = 6
        '
        'BaudRate
        '
        Me.BaudRate.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.BaudRate.FormattingEnabled = True
        Me.BaudRate.Items.AddRange(New Object() {"1200", "2400", "4800", "9600", "19200", "38400", "57600", "115200"})
        Me.BaudRate.Location = New System.Drawing.Point(78, 46)
        Me.BaudRate.Name = "BaudRate"
        Me.BaudRate.Size = New System.Drawing.Size(202, 21)
        Me.BaudRate.TabIndex = 3
        '
        'DataBits
        '
        Me.DataBits.Location = New System.Drawing.Point(78, 73)
        Me.DataBits.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.DataBits.Minimum = New Decimal(New Integer() {7, 0, 0, 0})
        Me.DataBits.Name = "DataBits"
        Me.DataBits.Size = New System.Drawing.Size(202, 20)
        Me.DataBits.TabIndex = 2
        Me.DataBits.Value = New Decimal(New Integer() {8, 0, 0, 0})
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(8, 156)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(62, 13)
        Me.Label6.TabIndex = 1
        Me.Label6.Text = "Handshake"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(8, 129)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(46, 13)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "StopBits"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(7, 102)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(33, 13)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "Parity"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(7, 49)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(55, 13)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "BaudRate"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(7, 75)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(47, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "DataBits"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(26, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Port"
        '
        'StopBits
        '
        Me.StopBits.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.StopBits.FormattingEnabled = True
        Me.StopBits.Location = New System.Drawing.Point(78, 126)
        Me.StopBits.Name = "StopBits"
        Me.StopBits.Size = New System.Drawing.Size(202, 21)
        Me.StopBits.TabIndex = 0
        '
        'Parity
        '
        Me.Parity.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Parity.FormattingEnabled = True
        Me.Parity.Location = New System.Drawing.Point(78, 99)
        Me.Parity.Name = "Parity"
        Me.Parity.Size = New System.Drawing.Size(202, 21)
        Me.Parity.TabIndex = 0
        '
        'Port
        '
        Me.Port.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Port.FormattingEnabled = True
        Me.Port.Location = New System.Drawing.Point(78, 19)
        Me.Port.Name = "Port"
        Me.Port.Size = New System.Drawing.Size(202, 21)
        Me.Port.TabIndex = 0
        '
        'Hex
        '
        Me.Hex.AutoSize = True
        Me.Hex.Location = New System.Drawing.Point(11, 108)
        Me.Hex.Name = "Hex"
        Me.Hex.Size = New System.Drawing.Size(157, 17)
        Me.Hex.TabIndex = 13
        Me.Hex.Text = "Показывать код символа"
        Me.Hex.UseVisualStyleBackColor = True
        '
        'btnClear
        '
        Me.btnClear.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClear.Location = New System.Drawing.Point(12, 412)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(286, 23)
        Me.btnClear.TabIndex = 12
        Me.btnClear.Text = "Очистить"
        Me.btnClear.UseVisualStyleBackColor = True
        '
        'Upper
        '
        Me.Upper.AutoSize = True
        Me.Upper.Checked = True
        Me.Upper.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Upper.Location = New System.Drawing.Point(11, 85)
        Me.Upper.Name = "Upper"
        Me.Upper.Size = New System.Drawing.Size(111, 17)
        Me.Upper.TabIndex = 11
        Me.Upper.Text = "Верхний регистр"
        Me.Upper.UseVisualStyleBackColor = True
        '
        'CheckSum
        '
        Me.CheckSum.AutoSize = True
        Me.CheckSum.Checked = True
        Me.CheckSum.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckSum.Location = New System.Drawing.Point(11, 62)
        Me.CheckSum.Name = "CheckSum"
        Me.CheckSum.Size = New System.Drawing.Size(180, 17)
        Me.CheckSum.TabIndex = 10
        Me.CheckSum.Text = "Добавить контрольную сумму"
        Me.CheckSum.UseVisualStyleBackColor = True
        '
        'CR
        '
        Me.CR.AutoSize = True
        Me.CR.Checked = True
        Me.CR.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CR.Location = New System.Drawing.Point(11, 39)
        Me.CR.Name = "CR"
        Me.CR.Size = New System.Drawing.Size(94, 17)
        Me.CR.TabIndex = 9
        Me.CR.Text = "Добавить CR"
        Me.CR.UseVisualStyleBackColor = True
        '
        'btnSend
        '
        Me.btnSend.Enabled = False
        Me.btnSend.Location = New System.Drawing.Point(12, 137)
        Me.btnSend.Name = "btnSend"
        Me.btnSend.Size = New System.Drawing.Size(287, 23)
        Me.btnSend.TabIndex = 8
        Me.btnSend.Text = "Отправить"
        Me.btnSend.UseVisualStyleBackColor = True
        '
        'txtSend
        '
        Me.txtSend.Location = New System.Drawing.Point(12, 3)
        Me.txtSend.Name = "txtSend"
        Me.txtSend.Size = New System.Drawing.Size(286, 20)
        Me.txtSend.TabIndex = 6
        Me.txtSend.Text = "$00M"
        '
        'RichTextBox1
        '
        Me.RichTextBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RichTextBox1.Location = New System.Drawing.Point(310, 0)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.Size = New System.Drawing.Size(532, 447)
        Me.RichTextBox1.TabIndex = 8
        Me.RichTextBox1.Text = ""
        '
        'clPortView
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.RichTextBox1)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "clPortView"
        Me.Size = New System.Drawing.Size(842, 447)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.DataBits, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents LF As System.Windows.Forms.CheckBox
    Friend WithEvents btnOpen As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Handshake As System.Windows.Forms.ComboBox
    Friend WithEvents BaudRate As System.Windows.Forms.ComboBox
    Friend WithEvents DataBits As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents StopBits As System.Windows.Forms.ComboBox
    Friend WithEvents Parity As System.Windows.Forms.ComboBox
    Friend WithEvents Port As System.Windows.Forms.ComboBox
    Friend WithEvents Hex As System.Windows.Forms.CheckBox
    Friend WithEvents btnClear As System.Windows.Forms.Button
    Friend WithEvents Upper As System.Windows.Forms.CheckBox
    Friend WithEvents CheckSum As System.Windows.Forms.CheckBox
    Friend WithEvents CR As System.Windows.Forms.CheckBox
    Friend WithEvents btnSend As System.Windows.Forms.Button
    Friend WithEvents txtSend As System.Windows.Forms.TextBox
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox

End Class
