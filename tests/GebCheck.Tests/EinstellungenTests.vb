Imports Geb_Check
Imports Programm = Geb_Check.My.MyProject

Public Class EinstellungenTests

    Private Sub Mail_einstellen(ByVal o As Optionen, ByVal Port As Integer, ByVal Vorschau As Boolean)
        o.TextBox2.Text = "127.0.0.1"
        o.TextBox3.Text = "benutzer"
        o.TextBox4.Text = "geheim"
        o.TextBox5.Text = CStr(Port)
        o.TextBox6.Text = "geb-check@firma.de"
        o.TextBox7.Text = "Alles Gute"
        o.rb_EMail_Anschalten.Checked = True
        o.chb_Vorschau_vor_senden.Checked = Vorschau
    End Sub

    <Fact>
    Public Sub Geburtstagsmail_geht_nach_der_Vorschau_an_den_SMTP_Server()
        Neustart()
        Eintragen("Adler", "Anna", Today.AddYears(-30), "Nein", "anna@firma.de")
        Eintragen("Ohne", "Otto", Today.AddYears(-31), "Nein")
        Dim Server As Object = Prozess("/usr/bin/python3", "-u -m smtpd -n -c DebuggingServer 127.0.0.1:8025")
        Try
            Threading.Thread.Sleep(1500)
            Ausführen(Sub() Mail_einstellen(Programm.Forms.Optionen, 8025, True))
            Antworte(Knopf(DialogResult.Yes))
            Hauptfenster()
            Warten(Function() File.Exists(Logdatei) AndAlso File.ReadAllText(Logdatei).Contains("Geburtstags-E-Mail an anna@firma.de gesendet"))
        Finally
            Server.Kill()
        End Try
        Dim Empfangen As String = Server.StandardOutput.ReadToEnd()
        Assert.Contains("To: anna@firma.de", Empfangen)
        Assert.Contains("Subject: Alles Gute", Empfangen)
        Assert.Single(Meldungen, Function(m) m.StartsWith("An: anna@firma.de"))
        Assert.DoesNotContain("Otto", File.ReadAllText(Logdatei))
    End Sub

    <Fact>
    Public Sub Vorschau_Nein_sendet_nicht_und_ein_Fehler_wird_geloggt()
        Neustart()
        Eintragen("Adler", "Anna", Today.AddYears(-30), "Ja", "anna@firma.de")
        Eintragen("Berg", "Bert", Today.AddYears(-40), "Nein", "bert@firma.de")
        Ausführen(Sub() Mail_einstellen(Programm.Forms.Optionen, 8026, True))
        Antworte(Knopf(DialogResult.No), Knopf(DialogResult.Yes))
        Hauptfenster()
        Warten(Function() File.ReadAllText(Logdatei).Contains("nicht gesendet"))
        Dim Log As String = File.ReadAllText(Logdatei)
        Assert.DoesNotContain("anna@firma.de", Log)
        Assert.Contains("Geburtstags-E-Mail an bert@firma.de nicht gesendet", Log)
    End Sub

    <Fact>
    Public Sub Automatische_Ausblendung_schließt_das_Hauptfenster_nach_den_Sekunden()
        Neustart()
        Ausführen(Sub()
                      Programm.Forms.Optionen.rb_Auto_Ausblenden_An.Checked = True
                      Programm.Forms.Optionen.ComboBox2.Text = "2"
                  End Sub)
        Dim Fenster As Start = Hauptfenster()
        Dim Beginn As Date = Now
        Warten(Function() Fenster.IsDisposed)
        Assert.InRange((Now - Beginn).TotalSeconds, 1.5, 4)
    End Sub

    <Fact>
    Public Sub Einstellungen_sind_nach_dem_Neustart_wieder_da()
        Neustart()
        Dim Fenster As Start = Hauptfenster()
        In_Optionen(Fenster, Sub(o)
                                 Mail_einstellen(o, 2525, True)
                                 o.E_Maileinstellung_OK = True
                                 o.rb_Alles_anzeigen.Checked = True
                                 o.chb_Status_beibehalten.Checked = True
                                 o.rb_Mit_Sound.Checked = True
                                 o.TextBox11.Text = "/tmp/Ton.wav"
                                 o.ComboBox2.Text = "30"
                             End Sub)
        Beenden()
        Hauptfenster()
        Ausführen(Sub()
                      Dim o As Optionen = Programm.Forms.Optionen
                      Assert.Equal({"127.0.0.1", "benutzer", "geheim", "2525", "geb-check@firma.de", "Alles Gute", "/tmp/Ton.wav", "30"},
                                   {o.TextBox2.Text, o.TextBox3.Text, o.TextBox4.Text, o.TextBox5.Text, o.TextBox6.Text, o.TextBox7.Text, o.TextBox11.Text, o.ComboBox2.Text})
                      Assert.True(o.rb_EMail_Anschalten.Checked AndAlso o.chb_Vorschau_vor_senden.Checked AndAlso o.rb_Mit_Sound.Checked)
                      Assert.True(o.rb_Alles_anzeigen.Checked)
                      ' without "Status beibehalten" the next start is back at "nur Dienstlich"
                      o.chb_Status_beibehalten.Checked = False
                  End Sub)
        Start.XMLWriter()
        Beenden()
        Hauptfenster()
        Assert.True(Lesen(Function() Programm.Forms.Optionen.rb_nur_Dienstlich.Checked))
    End Sub

    <Fact>
    Public Sub Benutzer_DB_gilt_nach_dem_Neustart_und_beginnt_als_Kopie()
        Neustart()
        Dim BenutzerDB As String = Path.Combine(Datenordner, "Geb.mdb")
        File.Delete(BenutzerDB)
        Dim Fenster As Start = Hauptfenster()
        In_Optionen(Fenster, Sub(o)
                                 o.TextBox11.Text = "/tmp/Ton.wav"
                                 o.ComboBox2.Text = "5"
                                 Klicken(o.btn_Bearbeitung_freischalten)
                                 Klicken(o.rb_DB_fuer_Einzelnutzer)
                             End Sub, Passwort("admin"))
        Assert.Contains("Datenbank wird auf Benutzer-DB umgestellt! Neustart erforderlich !! Bis gleich...", Meldungen)

        ' after the restart the program uses a copy of the program folder's file, with the settings chosen before
        Beenden()
        Hauptfenster()
        Assert.Equal(BenutzerDB, Start.DB.Replace("\", "/"))
        Assert.True(Lesen(Function() Programm.Forms.Optionen.rb_DB_fuer_Einzelnutzer.Checked))
        Assert.Equal({"/tmp/Ton.wav", "5"}, Lesen(Function() {Programm.Forms.Optionen.TextBox11.Text, Programm.Forms.Optionen.ComboBox2.Text}))
        Eintragen("Neu", "Nele", #3/4/1990#, "Nein")
        Assert.Equal("Neu", Datensätze().Single().Nachname)
        Start.DB = Path.Combine(Programmordner, "Geb.mdb")
        Assert.Empty(Datensätze())
    End Sub

End Class
