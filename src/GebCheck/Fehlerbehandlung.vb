Module Fehlerbehandlung

    Public sError As String             'Fehlermeldung
    Public Logdatei As String           'Logdateiname
    Private Hauptform As Start          'Hauptfenster


    Public Sub Main()
        ' Must precede Application.Run; this event only sees unhandled exceptions from the Windows
        ' Forms UI thread.
        AddHandler Application.ThreadException, AddressOf GeneralErrorHandler
        ' On Mono, Application.Exit inside a dialog (Optionen) closes every window but leaves this
        ' loop waiting: the program ends once the main window is gone.
        AddHandler Application.Idle, AddressOf Leerlauf
        Hauptform = New Start
        Application.Run(Hauptform)
    End Sub

    Private Sub Leerlauf(ByVal sender As Object, ByVal e As EventArgs)
        If Hauptform.IsDisposed Then End
    End Sub

    Private Sub GeneralErrorHandler(ByVal sender As Object, ByVal e As System.Threading.ThreadExceptionEventArgs)
        'Anzeige und Log
        sError = "Unerwarteter Anwendungsfehler: " & vbCrLf & e.Exception.Message & _
          vbCrLf & vbCrLf & "Source: " & e.Exception.StackTrace & _
          vbCrLf & vbCrLf & "Bitte kontaktieren Sie den Hersteller"
        MsgBox(sError, MsgBoxStyle.Critical, "Fehler...")
        Call Start.LogMessage(sError, Logdatei)

        ' Runs after the dialog closes and the log is written.
        Application.Exit()
    End Sub

End Module
