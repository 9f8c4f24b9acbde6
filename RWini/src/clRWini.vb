Imports System.IO

''' <summary>
''' The program's settings, kept as KEY=value lines in RWini.ini beside the program. Read once on
''' New; every setting written goes back to the file at once. A missing file or key gives the
''' default below.
''' </summary>
Public Class clRWini

    ''' <summary>
    ''' The path is built from the folder of the running program, so RWini.ini sits beside the
    ''' executable and not in the working directory. Field initializers run before the body of New,
    ''' so the path is set before the file is read.
    ''' </summary>
    Private mFileName As String = Path.Combine(My.Application.Info.DirectoryPath, "RWini.ini")
    ''' <summary>
    ''' The dictionary uses the default case-sensitive comparer, so a line such as port=COM3 becomes
    ''' a separate entry and leaves PORT unchanged.
    ''' </summary>
    Private mValues As New Dictionary(Of String, String)

    Public Sub New()
        ' The defaults go in first, so any key read from the file below overwrites them.
        mValues("PORT") = "COM1"
        mValues("PARITY") = "None"
        mValues("HANDSHAKE") = "None"
        mValues("STOPBITS") = "One"
        mValues("BAUDRATE") = "19200"
        mValues("DATABITS") = "8"
        mValues("AUTO_USB") = "True"
        mValues("BAZA_PATH") = ""
        mValues("CONNECT_TO_START") = "False"
        If File.Exists(mFileName) Then
            For Each line As String In File.ReadAllLines(mFileName)
                ' The line is split at the first "=", so a value may itself contain "=". Lines
                ' with no "=", or lines that start with one, are skipped.
                Dim pos As Integer = line.IndexOf("=")
                ' Only the key is trimmed. "BAUDRATE = 9600" stores " 9600", with its leading
                ' space. When a key appears twice, the later line wins. Keys that no property uses
                ' are kept and are written back on the next save.
                If pos > 0 Then mValues(line.Substring(0, pos).Trim) = line.Substring(pos + 1)
            Next
        End If
    End Sub

    Private Property Value(ByVal key As String) As String
        Get
            ' Each of the nine keys read by the properties is set in New, so their Get never
            ' misses. Any other key would throw KeyNotFoundException.
            Return mValues(key)
        End Get
        Set(ByVal val As String)
            ' The dictionary is updated before the write. If WriteAllLines throws, the new value
            ' stays in memory but does not reach the file.
            mValues(key) = val
            Dim lines As New List(Of String)
            For Each pair In mValues
                lines.Add(pair.Key & "=" & pair.Value)
            Next
            ' The whole file is replaced with every entry, not just the changed line.
            File.WriteAllLines(mFileName, lines)
        End Set
    End Property

    Public Property PORT() As String
        Get
            Return Value("PORT")
        End Get
        Set(ByVal val As String)
            Value("PORT") = val
        End Set
    End Property

    Public Property PARITY() As String
        Get
            Return Value("PARITY")
        End Get
        Set(ByVal val As String)
            Value("PARITY") = val
        End Set
    End Property

    Public Property HANDSHAKE() As String
        Get
            Return Value("HANDSHAKE")
        End Get
        Set(ByVal val As String)
            Value("HANDSHAKE") = val
        End Set
    End Property

    Public Property STOPBITS() As String
        Get
            Return Value("STOPBITS")
        End Get
        Set(ByVal val As String)
            Value("STOPBITS") = val
        End Set
    End Property

    Public Property BAUDRATE() As String
        Get
            Return Value("BAUDRATE")
        End Get
        Set(ByVal val As String)
            Value("BAUDRATE") = val
        End Set
    End Property

    Public Property DATABITS() As String
        Get
            Return Value("DATABITS")
        End Get
        Set(ByVal val As String)
            Value("DATABITS") = val
        End Set
    End Property

    Public Property AUTO_USB() As String
        Get
            Return Value("AUTO_USB")
        End Get
        Set(ByVal val As String)
            Value("AUTO_USB") = val
        End Set
    End Property

    Public Property BAZA_PATH() As String
        Get
            Return Value("BAZA_PATH")
        End Get
        Set(ByVal val As String)
            Value("BAZA_PATH") = val
        End Set
    End Property

    Public Property CONNECT_TO_START() As String
        Get
            Return Value("CONNECT_TO_START")
        End Get
        Set(ByVal val As String)
            Value("CONNECT_TO_START") = val
        End Set
    End Property

End Class
