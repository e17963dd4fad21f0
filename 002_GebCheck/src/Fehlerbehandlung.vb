Module Fehlerbehandlung

    Public sError As String             'Fehlermeldung
    Public Logdatei As String           'Logdateiname


    Public Sub Main()
        ' Must precede Application.Run; this event only sees unhandled exceptions from the Windows
        ' Forms UI thread.
        AddHandler Application.ThreadException, AddressOf GeneralErrorHandler
        Application.Run(New Start)
    End Sub

    Private Sub GeneralErrorHandler(ByVal sender As Object, ByVal e As System.Threading.ThreadExceptionEventArgs)
        'Anzeige und Log
        sError = "Unerwarteter Anwendungsfehler: " & vbCrLf & e.Exception.Message.ToString & _
          vbCrLf & vbCrLf & "Source: " & e.Exception.StackTrace.ToString & _
          vbCrLf & vbCrLf & "Bitte kontaktieren Sie den Hersteller"
        MsgBox(sError, MsgBoxStyle.Critical, "Fehler...")
        Call Start.LogMessage(sError, Logdatei)

        ' Runs after the dialog closes and the log is written.
        Application.Exit()
    End Sub

End Module
