Imports Geb_Check
Imports Programm = Geb_Check.My.MyProject

Public Class HauptfensterTests

    ''' <summary>
    ''' The list items belong to controls of the forms' thread, so they are read through Lesen; the
    ''' cast to String expects the list to hold only strings.
    ''' </summary>
    Private Function Liste(ByVal Fenster As Start) As String()
        Return Lesen(Function() Fenster.ListBox1.Items.Cast(Of String).ToArray())
    End Function

    <Fact>
    Public Sub Liste_der_Geburtstage_von_heute_folgt_dem_Status()
        Neustart()
        ' Three records: today 30 years ago (Privat Nein), today 40 years ago (Privat Ja) and
        ' tomorrow 20 years ago, so the expected list of 320 leaves out both the private record
        ' and tomorrow's.
        Eintragen("Dienst", "Anna", Today.AddYears(-30), "Nein")
        Eintragen("Privat", "Paul", Today.AddYears(-40), "Ja")
        Eintragen("Morgen", "Max", Today.AddDays(1).AddYears(-20), "Nein")
        Dim Fenster As Start = Hauptfenster()
        Assert.Equal({"Anna Dienst (30 Jahre)"}, Liste(Fenster))

        ' a status chosen in Optionen counts as soon as Optionen is closed
        Ausführen(Sub() Programm.Forms.Optionen.rb_nur_Privat.Checked = True)
        ' The answer is queued before the click because the click shows Optionen modally and
        ' Ausführen returns only once the watcher has closed it; the radio button set just before
        ' goes to the default instance that the button then shows.
        Antworte(Schließen(Of Optionen)())
        Ausführen(Sub() Fenster.btnOptionen.PerformClick())
        Assert.Equal({"Paul Privat (40 Jahre)"}, Liste(Fenster))

        Ausführen(Sub() Programm.Forms.Optionen.rb_Alles_anzeigen.Checked = True)
        Antworte(Schließen(Of Optionen)())
        Ausführen(Sub() Fenster.btnOptionen.PerformClick())
        ' Alles anzeigen lets both of today's records in, Anna and Paul, while tomorrow's Max
        ' stays out: two entries.
        Assert.Equal(2, Liste(Fenster).Length)
        Assert.Empty(Fehler)
    End Sub

    <Fact>
    Public Sub Suche_im_Hauptfenster_öffnet_Datenbearbeitung_beim_Treffer()
        Neustart()
        Eintragen("Albers", "Hans", #5/1/1970#, "Nein")
        Eintragen("Berger", "Eva", #6/2/1980#, "Nein")
        Dim Fenster As Start = Hauptfenster()
        ' This answer returns False until row 1, the second record Berger, is selected and the
        ' search button reads Weitersuchen; until then the watcher puts it back in front and tries
        ' again on a later tick.
        Antworte(Schließen(Of Datenbearbeitung)(Function(d) d.GeburtstagDataGridView.Rows(1).Selected AndAlso d.btn_Suchen.Text = "Weitersuchen"))
        Ausführen(Sub()
                      Fenster.TextBox1.Text = "Ber"
                      Fenster.btnSuchen.PerformClick()
                  End Sub)
        ' An assertion failing inside an answer is caught by the watcher and lands in Fehler, so
        ' only this check reports it.
        Assert.Empty(Fehler)
    End Sub

    <Fact>
    Public Sub Neuer_Datensatz_aus_Optionen_steht_in_der_Datei_und_im_Hauptfenster()
        Neustart()
        Dim Fenster As Start = Hauptfenster()
        ' The two answers are taken in order: the first for Optionen, the second for the
        ' Datenbearbeitung it opens; Klicken reaches the button even where its tab page is not in
        ' front.
        Antworte(Function(f)
                     Dim o As Optionen = TryCast(f, Optionen)
                     If o Is Nothing Then Return False
                     Assert.Equal(7, o.TabControl1.TabPages.Count)
                     Klicken(o.btnDatenbearbeitung)
                     Return True
                 End Function,
                 Function(f)
                     Dim d As Datenbearbeitung = TryCast(f, Datenbearbeitung)
                     If d Is Nothing Then Return False
                     d.btn_Neuer_Datensatz.PerformClick()
                     ' Tippen leaves each field after typing, so the program reacts as it does to
                     ' a user moving on.
                     Tippen(d.NachnameTextBox, "Neumann")
                     Tippen(d.VornameTextBox, "Nina")
                     Tippen(d.GeburtsdatumDateTimePicker, Today.AddYears(-25).ToShortDateString())
                     Tippen(d.PrivatComboBox, "Nein")
                     Tippen(d.E_Mail_sendenComboBox, "Nein")
                     d.btn_Datensatz_speichern.PerformClick()
                     d.btn_Zurück.PerformClick()
                     Return True
                 End Function)
        Ausführen(Sub() Fenster.btnOptionen.PerformClick())

        ' Datensätze fills a new table from the database file, so Single shows that exactly one
        ' row reached the file.
        Dim Zeile As GebDataSet.GeburtstagRow = Datensätze().Single()
        Assert.Equal("Neumann", Zeile.Nachname)
        ' Date drops any time part the picker stored.
        Assert.Equal(Today.AddYears(-25), Zeile.Geburtsdatum.Date)
        Assert.Equal("Nein", Zeile("Privat").ToString)
        Assert.Equal({"Nina Neumann (25 Jahre)"}, Liste(Fenster))
        Assert.Empty(Fehler)
    End Sub

End Class
