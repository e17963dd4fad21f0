Imports System.IO
Imports System.Net

''' <summary>
''' Form that runs one update pass as a chain of timer ticks. Timer1 checks the server and copies
''' files, Timer2 updates the status text, and Timer3 starts Geb-Check.exe and then closes the
''' updater.
''' </summary>
Public Class fmStart
    ''' <summary>
    ''' lbVorhanden holds server file names that already exist in the application folder. lbDownload
    ''' first holds the names missing locally and later also gets existing names whose content
    ''' differs.
    ''' </summary>
    Dim lbVorhanden As New ListBox, lbDownload As New ListBox
    ''' <summary>
    ''' Both folder paths end with a backslash, so file names from the server listing are appended
    ''' to them directly.
    ''' </summary>
    Dim AppPath As String = Application.StartupPath & "\"
    Dim UpPath As String = Application.StartupPath & "\Update\"
    ''' <summary>
    ''' Every listing request and download appends a file name to this base, so it must end with a
    ''' slash.
    ''' </summary>
    Dim ftpPath As String = "ftp://127.0.0.1/server/"
    ''' <summary>
    ''' If an appSettings key is missing, its value is Nothing.
    ''' </summary>
    Dim Benutzer As String = System.Configuration.ConfigurationManager.AppSettings("Benutzer")
    Dim PW As String = System.Configuration.ConfigurationManager.AppSettings("PW")
    Dim pingstr As String = System.Configuration.ConfigurationManager.AppSettings("pingstr")
    Dim Logdatei As String


    Private Sub fmStart_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Setting this here makes every later LogMessage call write to the per-user application
        ' data log instead of the dated default file.
        Logdatei = My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "\EventLog.log"
        Label4.Text = "Prüfe auf neue Version....."
        ' Running the work from a timer tick instead of Load lets the form appear with its status
        ' text before the work starts.
        Timer1.Enabled = True
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The timer is disabled first so that the tick runs only once.
        Timer1.Enabled = False
        Dim zeile As String
        Dim Reader As System.IO.StreamReader = Nothing
        Dim reqFTPServer As System.Net.FtpWebRequest = WebRequest.Create(ftpPath)
        Dim cnt As Integer = 0
        lbVorhanden.Items.Clear()
        lbDownload.Items.Clear()
        ListBox1.Items.Clear()
        ListBox2.Items.Clear()
        TreeView1.Nodes.Clear()

        'Wenn nicht vorhanden Updateverzeichnis anlegen
        If My.Computer.FileSystem.DirectoryExists(UpPath) Then
        Else
            My.Computer.FileSystem.CreateDirectory(UpPath)
        End If

        'Inhalt Update-Verzeichnis prüfen und leeren
        For Each out As String In My.Computer.FileSystem.GetFiles(UpPath, FileIO.SearchOption.SearchAllSubDirectories, "*.*")
            ' The update folder is emptied so the comparison below only sees files downloaded in
            ' this run.
            FileIO.FileSystem.DeleteFile(out, FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.DeletePermanently)
        Next

        LogMessage("auf Konnektivität prüfen", Logdatei)
        Dim val As Boolean = False
        'Erreichbarkeit des Servers prüfen
        Try
            ' A ping that throws is treated the same as a ping with no reply.
            val = My.Computer.Network.Ping(pingstr, 1000)
        Catch
            'Fehlermeldung folgt unten wie bei einem Ping ohne Antwort
            val = False
        End Try


        If val = True Then
            Try
                LogMessage("Ping auf Server erfolgreich.", Logdatei)
                reqFTPServer.Credentials = New NetworkCredential(Benutzer, PW)
                reqFTPServer.Method = WebRequestMethods.Ftp.ListDirectory
                ' ListDirectory returns one entry name per line, and ReadLine gives Nothing at the
                ' end.
                Reader = New StreamReader(reqFTPServer.GetResponse().GetResponseStream())
                zeile = Reader.ReadLine

                Do While zeile IsNot Nothing
                    ' Dot entries and names with a path part or an invalid character are skipped,
                    ' so downloads and copies stay inside the two folders. For example, "..\x.dll"
                    ' contains a backslash and is rejected.
                    If zeile <> "." And zeile <> ".." AndAlso IsPlainFileName(zeile) Then
                        If My.Computer.FileSystem.FileExists(AppPath & zeile) Then
                            lbVorhanden.Items.Add(zeile)
                            ListBox2.Items.Add(zeile)
                        Else
                            lbDownload.Items.Add(zeile)
                            TreeView1.Nodes.Add(zeile)
                        End If
                        ' ListBox1 shows every accepted name, ListBox2 the names found locally,
                        ' and TreeView1 the names that will be copied.
                        ListBox1.Items.Add(zeile)
                    End If
                    zeile = Reader.ReadLine
                Loop
                Reader.Close()
                Reader = Nothing
                reqFTPServer = Nothing

                cnt = 0
                ' A nonzero count converts to True.
                If lbDownload.Items.Count Then
                    Do While cnt < lbDownload.Items.Count
                        My.Computer.Network.DownloadFile(ftpPath & lbDownload.Items(cnt), UpPath & lbDownload.Items(cnt), Benutzer, PW)
                        cnt = cnt + 1
                    Loop
                End If

                cnt = 0
                Do While cnt < lbVorhanden.Items.Count
                    ' Files that already exist locally are downloaded too, so their content can be
                    ' compared below.
                    My.Computer.Network.DownloadFile(ftpPath & lbVorhanden.Items(cnt), UpPath & lbVorhanden.Items(cnt), Benutzer, PW)
                    cnt = cnt + 1
                Loop

                'lbVorhanden = beide listen gleich

                cnt = 0
                Do While cnt < lbVorhanden.Items.Count
                    Dim fininfoup As New System.IO.FileInfo(UpPath & lbVorhanden.Items(cnt))
                    Dim fininfolo As New System.IO.FileInfo(AppPath & lbVorhanden.Items(cnt))
                    ' Lengths are compared first, and both files are only read in full when the
                    ' lengths match. For example, 10 bytes against 12 bytes is added without
                    ' reading either file.
                    If fininfoup.Length <> fininfolo.Length OrElse Not File.ReadAllBytes(UpPath & lbVorhanden.Items(cnt)).SequenceEqual(File.ReadAllBytes(AppPath & lbVorhanden.Items(cnt))) Then
                        'lbDownload = Lokale Dateien mit anderer Dateilänge oder anderem Inhalt
                        lbDownload.Items.Add(lbVorhanden.Items(cnt))
                        TreeView1.Nodes.Add(lbVorhanden.Items(cnt))
                    End If
                    cnt = cnt + 1
                Loop

                cnt = 0
                If lbDownload.Items.Count Then
                    Do While cnt < lbDownload.Items.Count
                        Dim myCopy As String
                        ' The new Updater.exe is copied in as DL_Updater.exe instead of replacing
                        ' the running updater's own file.
                        If lbDownload.Items(cnt) = "Updater.exe" Then
                            myCopy = "DL_"
                        Else
                            myCopy = ""
                        End If
                        'Aktualisierung starten
                        My.Computer.FileSystem.CopyFile(UpPath & lbDownload.Items(cnt), AppPath & myCopy & lbDownload.Items(cnt), True)
                        LogMessage("Datei " & lbDownload.Items(cnt) & " im Download.", Logdatei)
                        cnt = cnt + 1
                    Loop
                    Label4.Text = "Aktualisierung fertig "
                    LogMessage("Aktualisierung fertig.", Logdatei)
                Else
                    Label4.Text = "Keine Aktion nötig"
                    LogMessage("Keine Aktion nötig.", Logdatei)
                End If
            Catch ex As Exception
                ' On any failure the reader is closed and the error is shown. Timer2 is then
                ' started, so Geb-Check.exe still launches.
                If Reader IsNot Nothing Then Reader.Close()
                MsgBox(Err.Number & (ex.Message & ex.StackTrace))
                Timer2.Enabled = True
            End Try
        Else
            LogMessage("Keine Verbindung zum Server. Update wird abgebrochen !", Logdatei)
            MsgBox("Keine Verbindung zum Server. Update wird abgebrochen !")
        End If
        '-> Start
        Timer2.Enabled = True

    End Sub

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        Timer2.Enabled = False

        Label4.Text = "Starte Geb-Check.exe"
        ' The launch is moved to a separate tick so the new status text can show first.
        Timer3.Enabled = True
    End Sub

    Private Sub Timer3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer3.Tick

        Timer3.Enabled = False
        LogMessage("Starte Geb-Check.exe.", Logdatei)
        ' Geb-Check.exe is started before Application.Exit, so it keeps running after the updater
        ' closes.
        Process.Start(Path.Combine(Application.StartupPath, "Geb-Check.exe"))

        LogMessage("Update beendet.", Logdatei)
        Application.Exit()
    End Sub

    Private Sub btnDetails_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDetails.Click
        If btnDetails.Text = "Mehr ->" Then
            ' The taller height shows the lists, and the shorter one leaves only the status line.
            Me.Height = 352
            btnDetails.Text = "<- weniger"
        Else
            Me.Height = 111
            btnDetails.Text = "Mehr ->"
        End If

    End Sub

    ''' <summary>
    ''' Returns True only for a non-empty name with no invalid character that equals its own
    ''' file-name part.
    ''' </summary>
    Private Function IsPlainFileName(ByVal name As String) As Boolean
        If String.IsNullOrEmpty(name) OrElse name.IndexOfAny(Path.GetInvalidFileNameChars()) >= 0 Then
            Return False
        End If
        Return Path.GetFileName(name) = name
    End Function

    ' logging
    Public Sub LogMessage(ByVal Message As String, Optional ByVal LogFileName As String = "")
        Dim LogFile As StreamWriter
        If LogFileName.Length = 0 Then
            ' With no name given, one log file per day is used, named with the current date in
            ' yyyy-MM-dd form.
            LogFileName = Application.StartupPath & "\EventLog_" & Format(Now, "yyyy-MM-dd") & ".log"
        End If
        ' Write errors are swallowed so that logging never interrupts the update.
        Try
            LogFile = File.AppendText(LogFileName)
            LogFile.WriteLine(Now)
            LogFile.WriteLine(Message & ControlChars.CrLf)
            LogFile.Close()
        Catch ex As Exception
        End Try
    End Sub

End Class
