Imports System.IO
''' <summary>
''' Writes errors and debug messages to the program's log file.
''' </summary>
Public Class ClsLogging
    ''' <summary>
    ''' Shared, so writes from every ClsLogging instance and thread append one whole line at a time.
    ''' </summary>
    Private Shared ReadOnly LogLock As New Object
    Public Shared LogFile As String = Path.Combine(Path.GetTempPath(), "IRISToolbox.log")

    Public Sub ErrorLogging(ByVal ex As Exception, ByVal message As String)
        Write(message & " " & If(ex Is Nothing, "", ex.ToString))
    End Sub

    Public Sub DebugLogging(ByVal message As String)
        Write(message)
    End Sub

    Private Sub Write(ByVal text As String)
        Try
            SyncLock LogLock
                ' Appends one timestamped line and creates the file if it is absent; any failure,
                ' such as a locked file, is swallowed, so logging never throws.
                File.AppendAllText(LogFile, DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss.fff") & " " & text & Environment.NewLine)
            End SyncLock
        Catch
        End Try
    End Sub
End Class
