' Appends text to one of two log files in the application's directory, opening and closing a
' StreamWriter on every call so no file stays open between writes. Creating an instance deletes
' every .log file in that directory and recreates both logs empty, so each instance starts a fresh
' session. Errors are shown in a message box instead of being thrown.
Imports System.IO

Public Class clLog
    Implements System.IDisposable

    Private mFileName As String = "rw.log"
    Private mFileNameF As String = "f.log"
    Private mPath As String = My.Application.Info.DirectoryPath + "\"
    Private mSW As StreamWriter
    ''' <summary>
    ''' When False, both write methods return at once and neither file is touched.
    ''' </summary>
    Public WRITE_LOG As Boolean = True

    Public Sub New()
        'del old
        Try
            ' Matches any .log file in the directory, not just the two this class uses; if
            ' deletion fails, the files are still recreated below.
            Dim list As String() = IO.Directory.GetFiles(mPath, "*.log")
            For Each fName As String In list
                File.Delete(fName)
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message, "LOG", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        'create new
        Dim fs As FileStream = File.Create(mPath + mFileName)
        fs.Close()
        fs = File.Create(mPath + mFileNameF)
        fs.Close()
        fs = Nothing

    End Sub

    Public Sub WriteLine(ByVal message As String, Optional ByVal AddCrlf As Boolean = True, Optional ByVal only_f As Boolean = False)
        If WRITE_LOG = False Then Exit Sub
        Try
            If only_f = False Then
                ' The second argument True appends, and code page 1251 sets the byte encoding;
                ' only_f = True sends the text to f.log instead.
                mSW = New StreamWriter(mPath + mFileName, True, System.Text.Encoding.GetEncoding(1251))
            Else
                mSW = New StreamWriter(mPath + mFileNameF, True, System.Text.Encoding.GetEncoding(1251))
            End If

            If AddCrlf = True Then
                ' Each entry starts with Now.ToString and a tab, giving the form "<date
                ' time><TAB>message".
                mSW.WriteLine(Now.ToString + vbTab + message)
            Else
                mSW.Write(Now.ToString + vbTab + message)
            End If

            mSW.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Log", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub


    ''' <summary>
    ''' Adds no timestamp or line break, so it can finish a line begun by WriteLine with AddCrlf =
    ''' False.
    ''' </summary>
    Public Sub Write(ByVal message As String, Optional ByVal only_f As Boolean = False)
        If WRITE_LOG = False Then Exit Sub
        Try
            If only_f = False Then
                mSW = New StreamWriter(mPath + mFileName, True, System.Text.Encoding.GetEncoding(1251))
            Else
                mSW = New StreamWriter(mPath + mFileNameF, True, System.Text.Encoding.GetEncoding(1251))
            End If
            mSW.Write(message)
            mSW.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Log", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub


    Private disposedValue As Boolean = False        ' To detect redundant calls

    ' IDisposable
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
                ' Only clears the reference, because each write already closes its writer.
                mSW = Nothing
            End If
        End If
        Me.disposedValue = True
    End Sub

#Region " IDisposable Support "
    ' This code added by Visual Basic to correctly implement the disposable pattern.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code.  Put cleanup code in Dispose(ByVal disposing As Boolean) above.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

End Class
