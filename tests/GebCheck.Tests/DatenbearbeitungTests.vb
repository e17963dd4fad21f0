Imports Geb_Check
Imports Programm = Geb_Check.My.MyProject

Public Class DatenbearbeitungTests

    ''' <summary>A step of the user in Datenbearbeitung, once it is in front (and the condition holds).</summary>
    Private Function Mit(ByVal Schritt As Action(Of Datenbearbeitung), Optional ByVal Sobald As Func(Of Datenbearbeitung, Boolean) = Nothing) As Func(Of Form, Boolean)
        Return Function(f)
                   Dim d As Datenbearbeitung = TryCast(f, Datenbearbeitung)
                   If d Is Nothing OrElse (Sobald IsNot Nothing AndAlso Not Sobald(d)) Then Return False
                   Schritt(d)
                   Return True
               End Function
    End Function

    ''' <summary>Opens Datenbearbeitung as Optionen does, takes the steps in turn, then "Zurück".</summary>
    Private Sub Bearbeiten(ByVal ParamArray Schritte() As Func(Of Form, Boolean))
        Antworte(Schritte)
        Antworte(Mit(Sub(d) d.btn_Zurück.PerformClick()))
        Ausführen(Sub() Programm.Forms.Datenbearbeitung.ShowDialog())
        Assert.Empty(Fehler)
    End Sub

    Private Sub Ausfüllen(ByVal d As Datenbearbeitung, ByVal Nachname As String, ByVal Geburtsdatum As Date)
        d.btn_Neuer_Datensatz.PerformClick()
        Assert.Equal("", d.NachnameTextBox.Text & d.VornameTextBox.Text)
        Tippen(d.NachnameTextBox, Nachname)
        Tippen(d.VornameTextBox, "Vera")
        Tippen(d.GeburtsdatumDateTimePicker, Geburtsdatum.ToShortDateString())
        d.PrivatComboBox.Focus()
        d.PrivatComboBox.SelectedItem = "Nein" ' picked from the list
        Tippen(d.E_Mail_sendenComboBox, "Nein")
    End Sub

    Private Sub Zeile(ByVal d As Datenbearbeitung, ByVal Nachname As String)
        d.GeburtstagDataGridView.CurrentCell = d.GeburtstagDataGridView.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells(1).Value = Nachname).Cells(1)
    End Sub

    Private Function Namen() As String
        Return String.Join(" ", Datensätze().Select(Function(z) z.Nachname & "/" & z.Vorname))
    End Function

    <Fact>
    Public Sub Liste_und_Info_folgen_dem_Status_ohne_Datensätze_erst_Neuer_Datensatz()
        Neustart()
        Bearbeiten(Mit(Sub(d)
                           Assert.False(d.NachnameTextBox.Enabled OrElse d.CheckBox1.Enabled)
                           d.btn_Neuer_Datensatz.PerformClick()
                           Assert.True(d.NachnameTextBox.Enabled AndAlso d.CheckBox1.Enabled)
                       End Sub))
        Eintragen("Dienst", "Anna", #3/4/1970#, "Nein")
        Eintragen("Privat", "Paul", #5/6/1980#, "Ja")
        Dim o As Optionen = Lesen(Function() Programm.Forms.Optionen)
        For Each Fall In {(o.rb_nur_Privat, "Privat", "Ja", "'Privat'"), (o.rb_Alles_anzeigen, "Dienst Privat", "Nein Ja", "'Alles anzeigen'"), (o.rb_nur_Dienstlich, "Dienst", "Nein", "'Dienslich'")}
            Ausführen(Sub() Fall.Item1.Checked = True)
            Bearbeiten(Mit(Sub(d)
                               Assert.Equal(Fall.Item2, String.Join(" ", d.GeburtstagDataGridView.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(1).Value)))
                               Assert.Equal(Fall.Item3, String.Join(" ", d.PrivatComboBox.Items.Cast(Of String)))
                               Assert.Equal("Eingestellter Status ist " & Fall.Item4, d.Label1.Text)
                               Assert.Equal(If(Fall.Item2 = "Dienst Privat", "", "Es werden nur Datensätze mit dem gewähltem Status angezeigt !"), d.Label2.Text)
                           End Sub))
        Next
    End Sub

    <Fact>
    Public Sub Geänderte_Datensätze_auch_ein_eben_neuer_stehen_in_der_Datei()
        Neustart()
        Eintragen("Alt", "Otto", #1/2/1960#, "Nein")
        Bearbeiten(Mit(Sub(d)
                           Dim g As DataGridView = d.GeburtstagDataGridView
                           Zeile(d, "Alt")
                           Assert.False(g.BeginEdit(True))
                           Klicken(d.CheckBox1)
                           For Each Änderung In {(2, "Olga"), (1, "Älter")}
                               g.CurrentCell = g.CurrentRow.Cells(Änderung.Item1)
                               g.BeginEdit(True)
                               g.EditingControl.Text = Änderung.Item2
                               g.EndEdit()
                           Next
                           Assert.Equal("Älter", d.NachnameTextBox.Text)
                           Ausfüllen(d, "Neu", #7/8/1990#)
                           d.btn_Datensatz_speichern.PerformClick()
                           Tippen(d.VornameTextBox, "Nora")
                           d.btn_Datensatz_speichern.PerformClick()
                           ' the navigator's "Neu hinzufügen" as the mouse presses it, the lists left as they show
                           d.BindingNavigatorAddNewItem.PerformClick()
                           GetType(ToolStripItem).GetMethod("OnMouseUp", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(d.BindingNavigatorAddNewItem, {New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0)})
                           Tippen(d.NachnameTextBox, "Wal")
                           Tippen(d.VornameTextBox, "Walter")
                           d.btn_Datensatz_speichern.PerformClick()
                       End Sub), Mit(Sub(d) Assert.Equal(3, d.GeburtstagDataGridView.RowCount)))
        Assert.Equal("Älter/Olga Neu/Nora Wal/Walter", Namen())
        Dim z As GebDataSet.GeburtstagRow = Datensätze().Last()
        Assert.Equal({"Nein", "Nein"}, {z.Privat, z.E_Mail_senden})
        Assert.Empty(Meldungen)
    End Sub

    <Fact>
    Public Sub Gelöschte_Datensätze_auch_ein_eben_neuer_fehlen_in_der_Datei()
        Neustart()
        Eintragen("Eins", "Ede", #1/2/1960#, "Nein")
        Eintragen("Zwei", "Zoe", #2/3/1970#, "Nein")
        Bearbeiten(Mit(Sub(d)
                           Ausfüllen(d, "Neu", #7/8/1990#)
                           d.btn_Datensatz_speichern.PerformClick()
                           Zeile(d, "Eins")
                           d.btn_Datensatz_löschen.PerformClick()
                           Zeile(d, "Neu")
                           d.btn_Datensatz_löschen.PerformClick()
                           d.btn_Datensatz_löschen.PerformClick()
                           d.btn_Datensatz_speichern.PerformClick()
                       End Sub), Knopf(DialogResult.Yes), Knopf(DialogResult.Yes), Knopf(DialogResult.No))
        Assert.Equal("Zwei/Zoe", Namen())
        Bearbeiten(Mit(Sub(d)
                           d.btn_Datensatz_löschen.PerformClick()
                           d.btn_Datensatz_speichern.PerformClick()
                       End Sub), Knopf(DialogResult.Yes))
        Assert.Equal("", Namen())
    End Sub

    <Fact>
    Public Sub Ohne_Pflichtfeld_kein_Speichern()
        Neustart()
        Bearbeiten(Mit(Sub(d)
                           Ausfüllen(d, "", #7/8/1990#)
                           d.btn_Datensatz_speichern.PerformClick()
                           Assert.Equal("", Namen())
                           Tippen(d.NachnameTextBox, "Mai")
                           Tippen(d.E_Mail_sendenComboBox, "Ja")
                           d.btn_Datensatz_speichern.PerformClick()
                           Assert.Equal("", Namen())
                           Tippen(d.E_Mail_AdresseTextBox, "vera@mai.de")
                           d.btn_Datensatz_speichern.PerformClick()
                       End Sub))
        Assert.Equal({"Nicht alle Pflichtfelder ausgefüllt", "Nicht alle Pflichtfelder ausgefüllt"}, Meldungen)
        Dim z As GebDataSet.GeburtstagRow = Datensätze().Single()
        Assert.Equal({"Mai", "Vera", "Nein", "Ja", "vera@mai.de"}, {z.Nachname, z.Vorname, z.Privat, z.E_Mail_senden, z.E_Mail_Adresse})
    End Sub

    <Fact>
    Public Sub Geburtsdatum_kommt_zurück_wie_gespeichert_auch_auf_deutschem_System()
        Neustart()
        Eintragen("Alt", "Otto", #1/2/1960#, "Nein")
        Globalization.CultureInfo.DefaultThreadCurrentCulture = New Globalization.CultureInfo("de-DE")
        Try
            Bearbeiten(Mit(Sub(d)
                               Tippen(d.GeburtsdatumDateTimePicker, "08.07.2023")
                               d.btn_Datensatz_speichern.PerformClick()
                           End Sub))
            Bearbeiten(Mit(Sub(d) Assert.Equal(#7/8/2023#, d.GeburtsdatumDateTimePicker.Value)))
        Finally
            Globalization.CultureInfo.DefaultThreadCurrentCulture = Nothing
        End Try
        Assert.Equal(#7/8/2023#, Datensätze().Single().Geburtsdatum)
    End Sub

    ''' <summary>Types the text key by key into the search field, then Enter.</summary>
    Private Sub Suchen(ByVal d As Datenbearbeitung, ByVal Text As String)
        d.TextBox1.Clear()
        For Each c As Char In Text & vbCr
            If c <> vbCr Then d.TextBox1.AppendText(c)
            Loslassen(d.TextBox1, CType(AscW(Char.ToUpper(c)), Keys))
        Next
    End Sub

    <Fact>
    Public Sub Suche_nach_Nachname_mit_Weitersuchen()
        Neustart()
        For Each Name As String In {"Albers", "Berger", "Meier", "Bergmann"}
            Eintragen(Name, "X", #1/1/1970#, "Nein")
        Next
        Dim Treffer As Func(Of Datenbearbeitung, String) = Function(d) String.Join(",", d.GeburtstagDataGridView.SelectedRows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(1).Value)) & "/" & d.NachnameTextBox.Text & "/" & d.btn_Suchen.Text
        ' the keys that the search sends go to the active window: it gets the focus, as on a desktop
        Bearbeiten(Mit(Sub(d) Prozess("xdotool", "windowfocus " & d.Handle.ToInt64()).WaitForExit()),
                   Mit(Sub(d) Suchen(d, "xyz"), Function(d) Form.ActiveForm Is d),
                   Mit(Sub(d) Suchen(d, "ber")),
                   Mit(Sub(d)
                           Assert.Equal("Berger/Berger/Weitersuchen", Treffer(d))
                           d.btn_Suchen.PerformClick()
                       End Sub),
                   Mit(Sub(d)
                           Assert.Equal("Bergmann/Bergmann/Weitersuchen", Treffer(d))
                           d.btn_Suchen.PerformClick()
                       End Sub),
                   Mit(Sub(d) Assert.Equal("Suchen", d.btn_Suchen.Text & d.TextBox1.Text)))
        Assert.Equal({"Nichts gefunden", "Keine weiteren Treffer"}, Meldungen)
    End Sub

End Class
