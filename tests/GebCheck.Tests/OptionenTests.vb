Imports Geb_Check
Imports Microsoft.Win32
Imports Programm = Geb_Check.My.MyProject

''' <summary>
''' Each test starts from Neustart, opens the main window and works in Optionen through In_Optionen,
''' whose queued answers go to the prompts in the order they appear.
''' </summary>
Public Class OptionenTests

    ''' <summary>
    ''' The log is read anew at each call, so it holds everything written up to that moment.
    ''' </summary>
    Private Function Log() As String
        Return File.ReadAllText(Logdatei)
    End Function

    <Fact>
    Public Sub Status_Privat_und_Alles_nur_mit_Passwort()
        Neustart()
        Dim Fenster As Start = Hauptfenster()
        Dim Nach_falschem, Nach_Enter As Boolean
        ' The three Passwort answers go to the prompts in the order the clicks raise them: a wrong
        ' one, then admin confirmed with Enter, then admin with Escape.
        In_Optionen(Fenster, Sub(o)
                                 Klicken(o.rb_nur_Privat)
                                 ' Read right after the wrong password, so the assertion of 407
                                 ' shows that the status stayed Dienstlich.
                                 Nach_falschem = o.rb_nur_Dienstlich.Checked
                                 Klicken(o.rb_Alles_anzeigen)
                                 Nach_Enter = o.rb_Alles_anzeigen.Checked
                                 Klicken(o.chb_Status_beibehalten)
                             End Sub, Passwort("falsch"), Passwort("admin", Keys.Enter), Passwort("admin", Keys.Escape))
        Assert.True(Nach_falschem)
        Assert.True(Nach_Enter)
        ' Meldungen keeps the texts of message boxes in the order shown, each dialog once,
        ' although the watcher sees it on several ticks.
        Assert.Equal({"Falsches Passwort !", "Damit wird der Status Dienstlich eingestellt"}, Meldungen)
        ' Optionen is closed by now, but its default instance keeps its controls, read on the
        ' forms' thread.
        Assert.True(Lesen(Function() Programm.Forms.Optionen.rb_nur_Dienstlich.Checked AndAlso Not Programm.Forms.Optionen.chb_Status_beibehalten.Checked))
        Assert.Contains("Falsches Administratorpasswort eingegeben", Log())
        Assert.Contains("Status auf Alle eingestellt", Log())
    End Sub

    <Fact>
    Public Sub Passwörter_ändern_und_nach_dem_Neustart_prüfen()
        Neustart()
        Dim Fenster As Start = Hauptfenster()
        In_Optionen(Fenster, Sub(o)
                                 ' Three attempts to change the administrator password: a wrong
                                 ' old one, a repeat that differs, then a correct one, giving the
                                 ' first three messages of 433.
                                 For Each Eingabe As String() In {({"falsch", "neu", "neu"}), ({"admin", "neu", "anders"}), ({"admin", "neu", "neu"})}
                                     Klicken(o.rb_Administratorpasswort_aendern)
                                     o.tb_altes_Passwort.Text = Eingabe(0)
                                     o.tb_neues_Passwort.Text = Eingabe(1)
                                     o.tb_Passwortwiederholung.Text = Eingabe(2)
                                     Klicken(o.btn_OK_PW)
                                 Next
                                 Klicken(o.rb_Benutzerpasswort_aendern)
                                 o.tb_altes_Passwort.Text = "benutzer"
                                 o.tb_neues_Passwort.Text = "b2"
                                 o.tb_Passwortwiederholung.Text = "b2"
                                 Klicken(o.btn_OK_PW)
                             End Sub)
        Assert.Equal({"Falsches altes Administratorpasswort !", "Wiederholung neues Administratorpasswort falsch !",
                      "Neues Administratorpasswort übernommen !", "Neues Benutzerpasswort übernommen !"}, Meldungen)
        ' The passwords are read straight from the database file, not from the forms.
        Dim Tabelle As New GebDataSet.PasswortDataTable
        Call New GebDataSetTableAdapters.PasswortTableAdapter().Fill(Tabelle)
        Assert.Equal({"neu", "b2"}, {Tabelle(0).Administratorpasswort, Tabelle(0).Benutzerpasswort})

        ' Beenden disposes the forms and drops their default instances, so the next main window
        ' starts over on the same database file.
        Beenden()
        Fenster = Hauptfenster()
        Dim Mit_altem, Mit_neuem As Boolean
        ' The same click twice: the old admin password, now replaced, must be refused, and the new
        ' one accepted.
        In_Optionen(Fenster, Sub(o)
                                 Klicken(o.rb_nur_Privat)
                                 Mit_altem = o.rb_nur_Privat.Checked
                                 Klicken(o.rb_nur_Privat)
                                 Mit_neuem = o.rb_nur_Privat.Checked
                             End Sub, Passwort("admin"), Passwort("neu"))
        Assert.False(Mit_altem)
        Assert.True(Mit_neuem)
    End Sub

    <Fact>
    Public Sub Sound_nur_mit_vorhandener_Datei()
        Neustart()
        Dim Fenster As Start = Hauptfenster()
        Dim Ohne_Datei, Mit_Datei As Boolean
        Dim Datei As String = ""
        In_Optionen(Fenster, Sub(o)
                                 ' A path to no file, so choosing Mit Sound must fall back to ohne
                                 ' Sound with the message checked at 471.
                                 o.TextBox11.Text = "/nicht/da.wav"
                                 Klicken(o.rb_Mit_Sound)
                                 Ohne_Datei = o.rb_ohne_Sound.Checked
                                 Klicken(o.btnSoundStart)
                                 Klicken(o.btnSoundStop)
                                 ' Read after Start and Stop; 469 expects Trumpet1.wav from the
                                 ' program folder, with backslashes turned to slashes for the
                                 ' comparison.
                                 Datei = o.TextBox11.Text
                                 Klicken(o.rb_Mit_Sound)
                                 Mit_Datei = o.rb_Mit_Sound.Checked
                             End Sub)
        Assert.True(Ohne_Datei)
        Assert.Equal(Path.Combine(Programmordner, "Trumpet1.wav"), Datei.Replace("\", "/"))
        Assert.True(Mit_Datei)
        ' Single: exactly one message was kept during the whole test.
        Assert.StartsWith("Sounddatei nicht vorhanden!", Meldungen.Single())
        Assert.Contains("Soundtest gestoppt", Log())
    End Sub

    <Fact>
    Public Sub Maileinstellungen_nur_vollständig()
        Neustart()
        Dim Fenster As Start = Hauptfenster()
        ' The six mail fields, taken from whichever Optionen instance is passed in.
        Dim Felder As Func(Of Optionen, TextBox()) = Function(o) {o.TextBox2, o.TextBox3, o.TextBox4, o.TextBox5, o.TextBox6, o.TextBox7}
        Dim Port As String = Nothing
        In_Optionen(Fenster, Sub(o)
                                 ' Only two of the six fields are filled, so Übernehmen must not
                                 ' take them.
                                 o.TextBox2.Text = "127.0.0.1"
                                 o.TextBox5.Text = "8025"
                                 Klicken(o.btn_Übernehmen)
                                 ' back from the message the window is activated again
                                 GetType(Form).GetMethod("OnActivated", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(o, {EventArgs.Empty})
                                 ' Read after the activation, so 490 shows that the port survives
                                 ' it.
                                 Port = o.TextBox5.Text
                                 o.rb_EMail_Anschalten.Checked = True
                             End Sub)
        Assert.Equal("8025", Port)
        ' incomplete settings are cleared when Optionen closes
        Assert.True(Lesen(Function() Felder(Programm.Forms.Optionen).All(Function(t) t.Text = "") AndAlso Programm.Forms.Optionen.rb_EMail_Abschalten.Checked))

        ' All six fields are filled; Knopf answers the question that follows with Yes, and its
        ' text is kept too, as 500 shows after the message from the first round.
        In_Optionen(Fenster, Sub(o)
                                 For Each Feld As TextBox In Felder(o)
                                     Feld.Text = "x"
                                 Next
                                 Klicken(o.btn_Übernehmen)
                             End Sub, Knopf(DialogResult.Yes))
        Assert.Equal({"Übernahme nicht möglich! Nicht alle Felder ausgefüllt", "Soll die Funktion E-Mail senden in Optionen aktiviert werden ?"}, Meldungen)
        ' With complete settings, the fields and the switched-on mail survive the closing of
        ' Optionen.
        Assert.True(Lesen(Function() Programm.Forms.Optionen.rb_EMail_Anschalten.Checked AndAlso Programm.Forms.Optionen.TextBox7.Text = "x"))
    End Sub

    <Fact>
    Public Sub Logdatei_öffnen_speichern_und_drucken()
        Neustart()
        ' The opener must be first on PATH before the program asks for files to be opened.
        Dim Geöffnet As String = Öffner()
        Dim Fenster As Start = Hauptfenster()
        ' 150 extra lines, so printing needs more than one page (529).
        File.AppendAllText(Logdatei, String.Join(vbLf, Enumerable.Range(1, 150).Select(Function(i) "Zeile " & i)))
        ' the copy goes over an existing file
        Dim Kopie As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & ".log")
        ' The copy's target already exists with other content, so 528 shows it was overwritten.
        File.WriteAllText(Kopie, "alt")
        Dim Log_beim_Speichern As String = ""
        Dim Seiten As Integer = 0, Mehr As Boolean = True
        ' The answers go in order to: the password for opening, the password for saving, the save
        ' dialog with Kopie, the message answered with OK, the password for printing, the print
        ' dialog, and the preview, closed only after the last page was printed.
        In_Optionen(Fenster, Sub(o)
                                 Klicken(o.btn_Log_öffnen)
                                 Klicken(o.btn_Log_speichern)
                                 ' Read inside the work, at the time of saving, so later log
                                 ' entries do not spoil the comparison of 528.
                                 Log_beim_Speichern = File.ReadAllText(Logdatei)
                                 ' Counts the printed pages; Mehr turns False on the last page,
                                 ' which the preview's answer waits for.
                                 AddHandler o.PrintDocument1.PrintPage, Sub(s, e)
                                                                            Seiten += 1
                                                                            Mehr = e.HasMorePages
                                                                        End Sub
                                 Klicken(o.btn_Log_drucken)
                             End Sub, Passwort("admin"), Passwort("admin"), Datei(Kopie), Knopf(DialogResult.OK), Passwort("admin"), Ok(),
                             Schließen(Of PrintPreviewDialog)(Function(d) Seiten > 0 AndAlso Not Mehr))
        ' Aufgerufen waits up to 20 s for the opener's note; its first line must name the log
        ' file.
        Assert.Contains("/EventLog.log", Aufgerufen(Geöffnet)(0).Replace("\", "/"))
        Assert.Contains("Zeile 150", Log_beim_Speichern)
        Assert.Equal(Log_beim_Speichern, File.ReadAllText(Kopie))
        Assert.True(Seiten > 1, "Seiten: " & Seiten)
        Assert.Empty(Fehler)
    End Sub

    <Fact>
    Public Sub Datenbank_exportieren_importieren_öffnen()
        ' Neustart returns the fresh database file, which is also Start.DB.
        Dim DB As String = Neustart()
        Dim Geöffnet As String = Öffner()
        Eintragen("Export", "Erik", #1/1/1980#, "Nein")
        Dim Einfuhr As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & ".mdb")
        ' Einfuhr copies the database with Export in it; pointing Start.DB there while Eintragen
        ' runs adds Import only to that copy.
        File.Copy(DB, Einfuhr)
        Start.DB = Einfuhr
        Eintragen("Import", "Ida", #2/2/1990#, "Nein")
        Start.DB = DB
        ' The export target does not exist yet; the export creates it.
        Dim Ausfuhr As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & ".mdb")
        Dim Fenster As Start = Hauptfenster()
        In_Optionen(Fenster, Sub(o)
                                 Klicken(o.btn_DB_exportieren)
                                 Klicken(o.btn_DB_importieren)
                                 Klicken(o.btn_DB_öffnen)
                             End Sub, Passwort("admin"), Datei(Ausfuhr), Passwort("admin"), Datei(Einfuhr), Passwort("admin"))
        Assert.Equal({"Datenbank erfolgreich exportiert!", "Datenbank erfolgreich importiert!"}, Meldungen)
        ' After the import the current database holds both records, Export first.
        Assert.Equal({"Export", "Import"}, Datensätze().Select(Function(z) z.Nachname))
        Start.DB = Ausfuhr
        ' The exported file holds only what stood in the database at export time.
        Assert.Equal("Export", Datensätze().Single().Nachname)
        ' Opening the database hands its file to the opener.
        Assert.Contains(Path.GetFileName(DB), Aufgerufen(Geöffnet)(0))
    End Sub

    <Fact>
    Public Sub Info_zeigt_Log_Version_Rechner_und_Benutzer()
        Neustart()
        Dim Fenster As Start = Hauptfenster()
        Dim Angaben() As String = Nothing
        Dim Größe As Long
        In_Optionen(Fenster, Sub(o)
                                 ' Clicking the tab control fills the info labels, which are read
                                 ' right after.
                                 Klicken(o.TabControl1)
                                 Angaben = {o.Label7.Text, o.Label12.Text, o.Label13.Text, o.Label14.Text, o.Label15.Text}
                                 ' The size is taken while Optionen is open; 568 expects Label7 to
                                 ' show it divided by 1000, e.g. 2500 bytes give 2.5, written with
                                 ' the current culture's decimal sign.
                                 Größe = New FileInfo(Logdatei).Length
                             End Sub)
        Assert.Equal({CStr(Größe / 1000), "© GarlaTo", "Geb-Check Version: 1.0.0.0", Environment.MachineName, Environment.UserName}, Angaben)
    End Sub

    <Fact>
    Public Sub Systemfunktion_und_Hilfe_gehen_an_den_Öffner()
        Neustart()
        Dim Geöffnet As String = Öffner()
        Dim Fenster As Start = Hauptfenster()
        Dim Titel As String = ""
        Dim Symbol As Boolean
        In_Optionen(Fenster, Sub(o)
                                 ' Index 0 picks the first system function, whose name 585 expects
                                 ' as the window title.
                                 o.ComboBox1.SelectedIndex = 0
                                 Klicken(o.btn_Systemf_starten)
                                 Titel = o.Text
                                 Symbol = o.PictureBox1.Image IsNot Nothing
                                 Klicken(o.btn_Hilfe)
                             End Sub)
        Assert.Equal("ncpa.cpl", Titel)
        Assert.True(Symbol)
        Assert.Empty(Meldungen)
        ' each call starts an opener of its own: they may note in either order
        Dim Aufrufe() As String = Aufgerufen(Geöffnet, 2)
        ' The system function reaches the opener as control.exe with its name as argument.
        Assert.Contains("control.exe ncpa.cpl", Aufrufe)
        Assert.Contains(Aufrufe, Function(z) z.Trim().EndsWith("/GebCheck.chm"))
        Assert.Contains("Hilfedatei gestartet", Log())
        Assert.Empty(Fehler)
    End Sub

    <Fact>
    Public Sub Autostart_schreibt_und_entfernt_den_Run_Eintrag()
        Neustart()
        ' each read opens the key anew, as another program does: Mono's older handle misses what a closed one wrote
        Dim Run As Func(Of RegistryKey) = Function() Registry.CurrentUser.CreateSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Run")
        ' Creating and closing the key first makes sure it exists before the program writes to it.
        Run().Close()
        Dim Fenster As Start = Hauptfenster()
        Dim Eingetragen As Object = Nothing
        In_Optionen(Fenster, Sub(o)
                                 Klicken(o.rb_Autostart_ein)
                                 ' Read between switching on and off, so it shows the value the
                                 ' program wrote.
                                 Eingetragen = Run().GetValue("Geb-Check")
                                 Klicken(o.rb_Autostart_aus)
                             End Sub)
        Assert.Equal(Application.ExecutablePath, Eingetragen)
        ' Switching off removes the value, not just blanks it.
        Assert.Null(Run().GetValue("Geb-Check"))
    End Sub

    <Fact>
    Public Sub Manuelles_Update_startet_den_Updater_und_beendet_Geb_Check()
        Neustart()
        ' the tests run in the test host's folder, where no Updater.exe lies: the start goes to the opener
        Dim Geöffnet As String = Öffner()
        Dim Fenster As Start = Hauptfenster()
        In_Optionen(Fenster, Sub(o) Klicken(o.btn_Update))
        ' The opener gets the Updater path from the startup folder, with backslashes turned to
        ' slashes.
        Assert.Equal(Path.Combine(Application.StartupPath, "Updater.exe"), Aufgerufen(Geöffnet)(0).Trim().Replace("\", "/"))
        ' Starting the update ends the program: the main window is disposed.
        Assert.True(Lesen(Function() Fenster.IsDisposed))
        Assert.Contains("Manueller Update gestartet", Log())
    End Sub

End Class
