' Reads Windows event logs on this machine or a named server and copies their data into
' C_LogIsimleri and C_EventLog objects. Each method fetches all logs with GetEventLogs, matches by
' display name and disposes every fetched log before returning; no state is kept between calls.
Imports System.Diagnostics
Imports System.Security

Public Class WindowsEventLogReader

    ''' <summary>
    ''' Returns all entries of the first log whose display name matches logismi, or an empty list
    ''' when none does.
    ''' </summary>
    Public Function ListEventLog(ByVal logismi As String, Optional ByVal server As String = "") As List(Of C_EventLog)

        Dim Er_WindowsEventLog As EventLogEntry
        Dim WindowsEventLog As EventLog
        Dim WindowsEventLogs() As EventLog

        ' Both "local" and an empty string select this machine; any other text is taken as a
        ' server name.
        If server = "local" Or server = "" Then
            WindowsEventLogs = EventLog.GetEventLogs
        Else
            WindowsEventLogs = EventLog.GetEventLogs(server)
        End If

        Dim myListEventLog As New List(Of C_EventLog)
        For Each WindowsEventLog In WindowsEventLogs

            If WindowsEventLog.LogDisplayName = logismi Then
                For Each Er_WindowsEventLog In WindowsEventLog.Entries
                    ' CInt turns the entry type into its number, which Tipi then holds as text.
                    myListEventLog.Add(New C_EventLog(Er_WindowsEventLog.Source, Er_WindowsEventLog.TimeGenerated, Er_WindowsEventLog.Message, CInt(Er_WindowsEventLog.EntryType)))
                Next
                Exit For
            End If

        Next
        For Each WindowsEventLog In WindowsEventLogs
            WindowsEventLog.Dispose()
        Next
        Return myListEventLog
    End Function


    Public Function LogKayitIsimleriniBul(Optional ByVal _serverismi As String = "") As List(Of C_LogIsimleri)

        Dim logIsimleri As New List(Of C_LogIsimleri)
        Dim EventLogs() As EventLog
        Dim EventLog As EventLog

        ' Here only an empty string means this machine; "local" is passed on as a server name.
        If _serverismi <> "" Then
            EventLogs = EventLog.GetEventLogs(_serverismi)
        Else
            EventLogs = EventLog.GetEventLogs
        End If


        For Each EventLog In EventLogs
            logIsimleri.Add(New C_LogIsimleri(EventLog.LogDisplayName))
            EventLog.Dispose()
        Next
        Return logIsimleri
    End Function

    ''' <summary>
    ''' Returns the last entry of the named log, or Nothing when the log is absent or empty.
    ''' </summary>
    Public Function SonLogBilgisi(ByVal _LogName As String, Optional ByVal _serverismi As String = "") As C_EventLog
        Dim EventLogs() As EventLog
        Dim EventLog As EventLog

        If _serverismi = "" Or _serverismi = "local" Then
            EventLogs = EventLog.GetEventLogs
        Else
            EventLogs = EventLog.GetEventLogs(_serverismi)
        End If

        For Each EventLog In EventLogs
            If EventLog.LogDisplayName = _LogName Then
                Exit For
            End If
        Next

        ' If no name matched, the loop leaves EventLog on the last log visited, so it is cleared
        ' here; with no logs at all it stays Nothing.
        If Not EventLog Is Nothing AndAlso EventLog.LogDisplayName <> _LogName Then
            EventLog = Nothing
        End If

        If Not EventLog Is Nothing AndAlso EventLog.Entries.Count > 0 Then
            Dim _logBilgisi As New C_EventLog
            ' The last index is Count - 1, so a log with 300 entries is read at item 299.
            _logBilgisi.Tipi = CStr(EventLog.Entries.Item(EventLog.Entries.Count - 1).EntryType)
            _logBilgisi.Zaman = EventLog.Entries.Item(EventLog.Entries.Count - 1).TimeGenerated
            _logBilgisi.Mesaj = EventLog.Entries.Item(EventLog.Entries.Count - 1).Message
            _logBilgisi.Kaynak = EventLog.Entries.Item(EventLog.Entries.Count - 1).Source
            For Each EventLog In EventLogs
                EventLog.Dispose()
            Next

            Return _logBilgisi
        Else
            For Each EventLog In EventLogs
                EventLog.Dispose()
            Next
            Return Nothing
        End If
    End Function
End Class
