Imports Geb_Check
Imports Updater
Imports Programm = Geb_Check.My.MyProject

''' <summary>
''' The Updater as a user starts it: Updater.exe from a copy of the program folder, with a data folder
''' of its own (logs, Geb-Check's settings), against an FTP server on 127.0.0.1 serving ftp/server/.
''' Geb-Check is set to hide itself after one second, so that it ends by itself.
''' </summary>
Public Class UpdaterTests
    Implements IDisposable

    Private ReadOnly Ordner As String = Path.Combine(Path.GetTempPath(), "Updater-" & Guid.NewGuid().ToString())
    Private ReadOnly Kopie As String = Path.Combine(Ordner, "Programm")
    Private ReadOnly Server As String = Path.Combine(Ordner, "ftp", "server")
    Private ReadOnly Daten As String = Path.Combine(Ordner, ".config", "GarlaTo")
    Private ReadOnly UpdaterLog As String = Path.Combine(Daten, "Updater", "1.0.0", "EventLog.log")

    Public Sub New()
        Directory.CreateDirectory(Kopie)
        Directory.CreateDirectory(Server)
        For Each Datei As String In Directory.GetFiles(Programmordner)
            File.Copy(Datei, Path.Combine(Kopie, Path.GetFileName(Datei)))
        Next
        ' Geb-Check's settings, written by Geb-Check: automatic hiding after one second
        Neustart()
        Ausführen(Sub()
                      Programm.Forms.Optionen.rb_Auto_Ausblenden_An.Checked = True
                      Programm.Forms.Optionen.ComboBox2.Text = "1"
                      Start.XMLWriter()
                  End Sub)
        Directory.CreateDirectory(Path.Combine(Daten, "Geb-Check", "1.0.0"))
        File.Copy(Path.Combine(Datenordner, "Einstellungen.xml"), Path.Combine(Daten, "Geb-Check", "1.0.0", "Einstellungen.xml"))
    End Sub

    ''' <summary>Ends every process still running from the test's folder (FTP server, Updater, Geb-Check).</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        For Each Eintrag As String In Directory.GetDirectories("/proc")
            Try
                If File.ReadAllText(Path.Combine(Eintrag, "cmdline")).Contains(Ordner) Then Prozess("kill", Path.GetFileName(Eintrag)).WaitForExit()
            Catch
            End Try
        Next
        Directory.Delete(Ordner, True)
    End Sub

    Private Sub FTP_Server()
        Dim Info As New ProcessStartInfo("/usr/bin/python3", "-m pyftpdlib -i 127.0.0.1 -p 21 -u administrator -P geheim -d """ & Path.GetDirectoryName(Server) & """") With {.RedirectStandardError = True}
        Prozess(Info).BeginErrorReadLine()
        Warten(Function()
                   Try
                       Using Verbindung As New Net.Sockets.TcpClient("127.0.0.1", 21)
                       End Using
                       Return True
                   Catch
                       Return False
                   End Try
               End Function)
    End Sub

    ''' <summary>
    ''' Runs Updater.exe from the copy until it ends, answering its message boxes with OK once they
    ''' have been open for three seconds, as a user reads them. Returns the texts that were on
    ''' screen meanwhile (window and control texts).
    ''' </summary>
    Private Function Updater_starten() As HashSet(Of String)
        Dim Gesehen As New HashSet(Of String)
        Dim Info As New ProcessStartInfo("mono", """" & Path.Combine(Kopie, "Updater.exe") & """") With {.WorkingDirectory = Kopie}
        Info.EnvironmentVariables("HOME") = Ordner
        Info.EnvironmentVariables("XDG_CONFIG_HOME") = Path.Combine(Ordner, ".config")
        Info.EnvironmentVariables("MONO_IOMAP") = "all"
        Dim Lauf As Object = Prozess(Info)
        Dim Ende As Date = Now.AddSeconds(30)
        Dim Gelesen As Date = Date.MaxValue
        Do Until Lauf.WaitForExit(200)
            If Now > Ende Then Throw New TimeoutException("Updater läuft noch")
            Dim Texte() As String = Xdotool("search --onlyvisible --name . getwindowname %@")
            Gesehen.UnionWith(Texte)
            If Texte.Contains("OK") AndAlso Gelesen = Date.MaxValue Then Gelesen = Now.AddSeconds(3)
            If Texte.Contains("OK") AndAlso Now > Gelesen Then
                Xdotool("search --onlyvisible --name ^OK$ mousemove --window %1 5 5 click 1")
                Gelesen = Date.MaxValue
            End If
        Loop
        Return Gesehen
    End Function

    Private Function Xdotool(ByVal Argumente As String) As String()
        Dim Aufruf As Object = Prozess(New ProcessStartInfo("xdotool", Argumente) With {.RedirectStandardOutput = True, .StandardOutputEncoding = Text.Encoding.UTF8})
        Return Aufruf.StandardOutput.ReadToEnd().Split({vbLf}, StringSplitOptions.RemoveEmptyEntries)
    End Function

    ''' <summary>Waits until the Geb-Check that the Updater started has run and hidden itself.</summary>
    Private Sub Geb_Check_lief()
        Dim Log As String = Path.Combine(Daten, "Geb-Check", "1.0.0", "EventLog.log")
        Warten(Function() File.Exists(Log) AndAlso File.ReadAllText(Log).Contains("Automatisch ausgeblendet"))
        File.Delete(Log)
    End Sub

    <Fact>
    Public Sub Update_holt_neue_und_geänderte_Dateien_und_startet_Geb_Check()
        File.WriteAllText(Path.Combine(Server, "Neu.txt"), "neu")
        File.WriteAllText(Path.Combine(Server, "Updater.exe"), "neuer Updater")
        File.Copy(Path.Combine(Kopie, "Geb.mdb"), Path.Combine(Server, "Geb.mdb"))
        ' changed, but as long as before
        File.WriteAllText(Path.Combine(Kopie, "Alt.txt"), "alt")
        File.WriteAllText(Path.Combine(Server, "Alt.txt"), "neu")
        ' the login comes from the settings
        Dim Config As String = Path.Combine(Kopie, "Updater.exe.config")
        File.WriteAllText(Config, File.ReadAllText(Config).Replace("&lt;password&gt;", "geheim"))
        FTP_Server()
        Dim Gesehen As HashSet(Of String) = Updater_starten()
        Assert.Contains("Aktualisierung fertig ", Gesehen)
        Assert.DoesNotContain("OK", Gesehen)
        Assert.Equal("neu", File.ReadAllText(Path.Combine(Kopie, "Neu.txt")))
        Assert.Equal("neuer Updater", File.ReadAllText(Path.Combine(Kopie, "DL_Updater.exe")))
        Assert.Equal("neu", File.ReadAllText(Path.Combine(Kopie, "Alt.txt")))
        Assert.Contains("Datei Updater.exe im Download.", File.ReadAllText(UpdaterLog))
        Assert.DoesNotContain("Geb.mdb", File.ReadAllText(UpdaterLog))
        Geb_Check_lief()

        ' the server has nothing that differs from the program folder
        File.Delete(Path.Combine(Server, "Updater.exe"))
        Gesehen = Updater_starten()
        Assert.Contains("Keine Aktion nötig", Gesehen)
        Assert.DoesNotContain("Aktualisierung fertig ", Gesehen)
        Geb_Check_lief()
    End Sub

    <Fact>
    Public Sub Server_nicht_erreichbar_meldet_und_startet_Geb_Check()
        ' a server name that resolves nowhere, and no name server is asked for it
        Dim Config As String = Path.Combine(Kopie, "Updater.exe.config")
        File.WriteAllText(Config, File.ReadAllText(Config).Replace("""127.0.0.1""", """kein Server"""))
        Assert.Contains("OK", Updater_starten())
        Assert.Contains("Keine Verbindung zum Server. Update wird abgebrochen !", File.ReadAllText(UpdaterLog))
        ' the ping throws for that name: Geb-Check is still started once
        Assert.Single(File.ReadAllLines(UpdaterLog), "Starte Geb-Check.exe.")
        Geb_Check_lief()
    End Sub

    <Fact>
    Public Sub Mehr_zeigt_die_Listen_und_weniger_verbirgt_sie()
        Dim Fenster As fmStart = Lesen(Function()
                                           Dim f As New fmStart
                                           f.Show()
                                           f.Timer1.Enabled = False
                                           Return f
                                       End Function)
        Ausführen(Sub() Fenster.btnDetails.PerformClick())
        Assert.Equal("<- weniger", Lesen(Function() Fenster.btnDetails.Text))
        Warten(Function() Fenster.TreeView1.Top < Fenster.ClientSize.Height)
        Ausführen(Sub() Fenster.btnDetails.PerformClick())
        Assert.Equal("Mehr ->", Lesen(Function() Fenster.btnDetails.Text))
        Warten(Function() Fenster.ListBox1.Top >= Fenster.ClientSize.Height)
        Ausführen(Sub() Fenster.Close())
    End Sub

End Class
