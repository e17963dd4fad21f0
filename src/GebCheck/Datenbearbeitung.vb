Imports Geb_Check.Fehlerbehandlung
Imports System.Data
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.IO

Public Class Datenbearbeitung
    Public reader As OleDbDataReader
    Dim con As New OleDbConnection
    Dim cmd As New OleDbCommand
    Private Durchlauf = 0

    Public Sub New()
        InitializeComponent()
        AddHandler GeburtsdatumDateTimePicker.DataBindings("Value").Format, AddressOf Leerwert_Format
        AddHandler PrivatComboBox.DataBindings("Text").Format, AddressOf Leerwert_Format
        AddHandler E_Mail_sendenComboBox.DataBindings("Text").Format, AddressOf Leerwert_Format
    End Sub

    ''' <summary>
    ''' An empty field of a record, as a new record has (Mono): the picker keeps its date, as Windows
    ''' leaves it (Mono threw, and the boxes bound after the picker kept the previous record's text),
    ''' and a ComboBox selects nothing, so that a pick of any item from its list reaches the record.
    ''' </summary>
    Private Sub Leerwert_Format(ByVal sender As Object, ByVal e As ConvertEventArgs)
        If Not IsDBNull(e.Value) Then Exit Sub
        Dim Feld As Control = CType(sender, Binding).Control
        If TypeOf Feld Is ComboBox Then
            CType(Feld, ComboBox).SelectedIndex = -1
        Else
            e.Value = GeburtsdatumDateTimePicker.Value
        End If
    End Sub
    Private Sub Datenbearbeitung_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        con.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" + (My.Application.Info.DirectoryPath & "\Geb.mdb")

        cmd.Connection = con
        ' Column 0 holds Nr and is hidden again on each activation.
        GeburtstagDataGridView.Columns(0).Visible = False

    End Sub

    Private Sub Datenbearbeitung_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'Abfrage Status aus Optionen
        If Optionen.rb_Alles_anzeigen.Checked Then
            Me.GeburtstagTableAdapter.Fill(Me.GebDataSet.Geburtstag)
            PrivatComboBox.Items.Clear()
            PrivatComboBox.Items.Add("Nein")
            PrivatComboBox.Items.Add("Ja")
            PrivatComboBox.SelectedIndex = 0

            E_Mail_sendenComboBox.SelectedIndex = 0
            Label1.Text = "Eingestellter Status ist 'Alles anzeigen'"
            Label2.Text = ""
        End If
        If Optionen.rb_nur_Dienstlich.Checked Then
            Me.GeburtstagTableAdapter.FillDienstlich(Me.GebDataSet.Geburtstag)
            PrivatComboBox.Items.Clear()
            PrivatComboBox.Items.Add("Nein")
            PrivatComboBox.SelectedIndex = 0
            E_Mail_sendenComboBox.SelectedIndex = 0
            Label1.Text = "Eingestellter Status ist 'Dienslich'"
            Label2.Text = "Es werden nur Datensätze mit dem gewähltem Status angezeigt !"
        End If
        If Optionen.rb_nur_Privat.Checked Then
            Me.GeburtstagTableAdapter.FillPrivat(Me.GebDataSet.Geburtstag)
            PrivatComboBox.Items.Clear()
            PrivatComboBox.Items.Add("Ja")
            PrivatComboBox.SelectedIndex = 0
            E_Mail_sendenComboBox.SelectedIndex = 0
            Label1.Text = "Eingestellter Status ist 'Privat'"
            Label2.Text = "Es werden nur Datensätze mit dem gewähltem Status angezeigt !"
        End If
        ' With no records, all inputs stay disabled until a new record is added.
        If GebDataSet.Geburtstag.Count = 0 Then
            NachnameTextBox.Enabled = False
            VornameTextBox.Enabled = False
            GeburtsdatumDateTimePicker.Enabled = False
            PrivatComboBox.Enabled = False
            E_Mail_sendenComboBox.Enabled = False
            E_Mail_AdresseTextBox.Enabled = False
            PLZTextBox.Enabled = False
            OrtTextBox.Enabled = False
            StraßeTextBox.Enabled = False
            HNrTextBox.Enabled = False
            Tel_beruflichTextBox.Enabled = False
            Tel_privatTextBox.Enabled = False
            Mobiles_TelTextBox.Enabled = False
            CheckBox1.Enabled = False
        End If
        ' This path has no date suffix, unlike the default in LogMessage.
        Logdatei = My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData + "\EventLog.log" 'Eventlog-Datei
        Timer1.Enabled = True

    End Sub
    Private Sub Datenbearbeitung_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        btn_Suchen.Text = "Suchen"
        btn_Suchen.Enabled = False
        ' The search state is reset so that the next opening starts a fresh search.
        Durchlauf = 0
        TextBox1.Text = ""

    End Sub

    Private Sub BindingNavigatorAddNewItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BindingNavigatorAddNewItem.Click
        NachnameTextBox.Enabled = True
        VornameTextBox.Enabled = True
        GeburtsdatumDateTimePicker.Enabled = True
        PrivatComboBox.Enabled = True
        E_Mail_sendenComboBox.Enabled = True
        E_Mail_AdresseTextBox.Enabled = True
        PLZTextBox.Enabled = True
        OrtTextBox.Enabled = True
        StraßeTextBox.Enabled = True
        HNrTextBox.Enabled = True
        Tel_beruflichTextBox.Enabled = True
        Tel_privatTextBox.Enabled = True
        Mobiles_TelTextBox.Enabled = True
        CheckBox1.Enabled = True
        VornameTextBox.Focus()
        Label10.Visible = False
    End Sub

    ''' <summary>
    ''' Only a mouse release raises this. btn_Neuer_Datensatz uses PerformClick, which raises Click
    ''' alone, so this refill does not run on that path. The items selected here are written to the
    ''' new record, as Windows does on EndEdit; Mono writes a list only when it is left.
    ''' </summary>
    Private Sub BindingNavigatorAddNewItem_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BindingNavigatorAddNewItem.MouseUp
        If Optionen.rb_Alles_anzeigen.Checked Then
            PrivatComboBox.Items.Clear()
            PrivatComboBox.Items.Add("Nein")
            PrivatComboBox.Items.Add("Ja")
            PrivatComboBox.SelectedIndex = 0

            E_Mail_sendenComboBox.Items.Clear()
            E_Mail_sendenComboBox.Items.Add("Nein")
            E_Mail_sendenComboBox.Items.Add("Ja")
            E_Mail_sendenComboBox.SelectedIndex = 0
        End If
        If Optionen.rb_nur_Dienstlich.Checked Then
            PrivatComboBox.Items.Clear()
            PrivatComboBox.Items.Add("Nein")
            PrivatComboBox.SelectedIndex = 0
            E_Mail_sendenComboBox.Items.Clear()
            E_Mail_sendenComboBox.Items.Add("Nein")
            E_Mail_sendenComboBox.Items.Add("Ja")
            E_Mail_sendenComboBox.SelectedIndex = 0
        End If
        If Optionen.rb_nur_Privat.Checked Then
            PrivatComboBox.Items.Clear()
            PrivatComboBox.Items.Add("Ja")
            PrivatComboBox.SelectedIndex = 0
            E_Mail_sendenComboBox.Items.Clear()
            E_Mail_sendenComboBox.Items.Add("Nein")
            E_Mail_sendenComboBox.Items.Add("Ja")
            E_Mail_sendenComboBox.SelectedIndex = 0
        End If
        PrivatComboBox.DataBindings("Text").WriteValue()
        E_Mail_sendenComboBox.DataBindings("Text").WriteValue()
    End Sub
    Dim löschen As Boolean = False
    Private Sub BindingNavigatorDeleteItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BindingNavigatorDeleteItem.Click
        löschen = True


    End Sub
    Private Sub GeburtstagBindingNavigatorSaveItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GeburtstagBindingNavigatorSaveItem.Click

        btn_Datensatz_speichern.PerformClick()

    End Sub

    Private Sub btn_Datensatz_speichern_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Datensatz_speichern.Click
        'Datensatz speichern

        'Löschen eines Datensatzes ?
        If löschen = True And GeburtstagDataGridView.RowCount = 1 Then
            löschen = False
            GoTo Felder_sperren
        End If

        'Code wird nicht ausgeführt, wenn der DS gelöscht ist, weil die Felder sind dann nicht Enabled !
        If Label10.Visible Then
            If E_Mail_AdresseTextBox.Text = "" Then GoTo Infos
        End If
        If VornameTextBox.Text = "" Then 'hier erst Vorname, da hier später subtrahiert wird
            GoTo Infos
        End If
        If NachnameTextBox.Text = "" Then
            GoTo Infos
        End If
        If CStr(GeburtsdatumDateTimePicker.Value) = "" Then
            GoTo Infos
        End If
        ' A ComboBox with nothing selected gives Nothing, which VB compares as equal to "", so it
        ' also fails the required-field check.
        If PrivatComboBox.SelectedItem = "" Then
            If Label10.Visible Then
                GoTo Infos
            Else
                GoTo Infos
            End If
        End If

        If E_Mail_sendenComboBox.SelectedItem = "" Then GoTo Infos
        GoTo Speichern

Felder_sperren:



        NachnameTextBox.Enabled = False
        VornameTextBox.Enabled = False
        GeburtsdatumDateTimePicker.Enabled = False
        PrivatComboBox.Enabled = False
        E_Mail_sendenComboBox.Enabled = False
        E_Mail_AdresseTextBox.Enabled = False
        PLZTextBox.Enabled = False
        OrtTextBox.Enabled = False
        StraßeTextBox.Enabled = False
        HNrTextBox.Enabled = False
        Tel_beruflichTextBox.Enabled = False
        Tel_privatTextBox.Enabled = False
        Mobiles_TelTextBox.Enabled = False
        CheckBox1.Enabled = False

Speichern:
        Me.GeburtstagBindingSource.EndEdit()
        Me.GeburtstagBindingSource.EndEdit()
        ' UpdateAll writes inserts, then updates, then deletes to the database file, as set by
        ' UpdateOrder in the designer.
        Me.TableAdapterManager.UpdateAll(Me.GebDataSet)

        Me.TableAdapterManager.Connection.Close()
        'Suchbutton einstellen
        btn_Suchen.Text = "Suchen"
        TextBox1.Enabled = True
        Durchlauf = 0
        TextBox1.Text = ""
        btn_Suchen.Enabled = False

        Exit Sub

Infos:
        MsgBox("Nicht alle Pflichtfelder ausgefüllt")

        ' The edit is committed to the DataSet only; nothing is written to the file on this path.
        Me.GeburtstagBindingSource.EndEdit()

        Me.TableAdapterManager.Connection.Close()
        löschen = False
        Exit Sub

    End Sub

    Private Sub btn_Datensatz_speichern_MouseMove_1(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btn_Datensatz_speichern.MouseMove
        ' Moving the focus to the button makes the bound control that was being edited validate,
        ' so its text reaches the data source before the click.
        btn_Datensatz_speichern.Select()
    End Sub

    Private Sub btn_Suchen_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Suchen.Click
        If Durchlauf = 0 Then GeburtstagBindingSource.MoveFirst()
        'Das Like in Datagrid funktioniert über eine Durchlaufliste ( die Datensatz-id wird gespeichert und beim WiederAufruf wird diese mit der Datagrid-Zeilennummer verglichen.Entspricht z.Bsp. die id 13 der Datagrid-ZeilenNr 10, wird diese selektioniert und im Datagrid in den Focus gesetzt. Wurden 20 Treffer gefunden lautet die Durchlaufliste 13 18 22 30 32 ....
        Dim DurchlaufListe = From Zeile As DataGridViewRow In GeburtstagDataGridView.Rows() _
        Where Zeile.Cells(1).Value Like "*" & TextBox1.Text & "*" _
        Select Zeile.Index
        If DurchlaufListe Is Nothing OrElse DurchlaufListe.Count = 0 Then
            MessageBox.Show("Nichts gefunden")
            Exit Sub
        ElseIf Durchlauf < DurchlaufListe.Count Then
            'Row markieren und ins Focus setzen
            GeburtstagDataGridView.Rows(DurchlaufListe(Durchlauf)).Selected = True
            GeburtstagDataGridView.Focus()

            'Rowdurchlauf um eine Zeile weiter stellen
            If Durchlauf = 0 Then
                ' MoveFirst above has put the cursor on row 0, and each ENTER moves one row down.
                ' For the first hit, row 3 needs three ENTERs.
                For i As Integer = 1 To DurchlaufListe(Durchlauf)
                    SendKeys.Send("{ENTER}")
                Next
            Else
                ' For later hits only the gap to the previous hit is sent. From row 3 to row 7
                ' that is four ENTERs.
                For i As Integer = 1 To DurchlaufListe(Durchlauf) - DurchlaufListe(Durchlauf - 1)
                    SendKeys.Send("{ENTER}")
                Next
            End If
            If Durchlauf < DurchlaufListe.Count Then
                TextBox1.Enabled = False
                btn_Suchen.Text = "Weitersuchen"
            End If
        End If
        'Zeilendurchlauf um eine Zeile weiter stellen
        Durchlauf = Durchlauf + 1
        'Durchlaufende weiter
        If Durchlauf > DurchlaufListe.Count Then
            btn_Suchen.Text = "Suchen"
            TextBox1.Enabled = True
            Durchlauf = 0
            TextBox1.Text = ""
            GeburtstagBindingSource.MoveFirst()
            btn_Suchen.Enabled = False
            MsgBox("Keine weiteren Treffer")
        End If

    End Sub
    Private Sub btn_Zurück_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Zurück.Click
        'Zurück zur Hauptform
        Bearbeitet = True
        Me.Close()
    End Sub
    Private Sub TextBox1_KeyUp_1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox1.KeyUp
        'Suchfeld
        If e.KeyCode = Keys.Enter Then btn_Suchen.PerformClick()
        ' The first typed letter is made upper case. Setting Text puts the caret at the start, so
        ' it is moved back to the end.
        If Len(TextBox1.Text) = 1 Then
            TextBox1.Text = UCase(TextBox1.Text)
            TextBox1.SelectionStart = Len(TextBox1.Text)
        End If
        ' The button is only enabled here, never disabled when the field is cleared.
        If Not TextBox1.Text = "" Then
            btn_Suchen.Enabled = True
        End If
    End Sub

    Private Sub CheckBox1_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.Checked = True Then
            GeburtstagDataGridView.ReadOnly = False
        Else
            GeburtstagDataGridView.ReadOnly = True
        End If
        ' Mono keeps the columns' own ReadOnly (set in the designer) when the grid is unlocked.
        For Each Spalte As DataGridViewColumn In GeburtstagDataGridView.Columns
            Spalte.ReadOnly = GeburtstagDataGridView.ReadOnly
        Next
    End Sub

    Private Sub GeburtstagDataGridView_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GeburtstagDataGridView.CellEndEdit
        ' Mono leaves the record's bound boxes showing their old text after a cell edit, and a box
        ' validated later (VornameTextBox, which Mono focuses when the cell editor closes, or any box
        ' the user enters and leaves) would write it over the value just edited: each box reads it anew.
        For Each Bindung As Binding In BindingContext(GeburtstagBindingSource).Bindings
            Bindung.ReadValue()
        Next
    End Sub

    Private Sub E_Mail_sendenComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles E_Mail_sendenComboBox.SelectedIndexChanged
        If E_Mail_sendenComboBox.Text = "Ja" Then
            Label10.Visible = True
        Else
            Label10.Visible = False
        End If
    End Sub

    Public Sub LogMessage(ByVal Message As String, Optional ByVal LogFileName As String = "")

        ' The default name carries today's date as yyyy-MM-dd, giving one file per day.
        If LogFileName.Length = 0 Then LogFileName = My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData + "\EventLog.log_" + Format(Now, "yyyy-MM-dd") + ".log" 'Standart LogName übernehmen

        ' Any write error is swallowed, so logging never reaches the caller.
        Try

            Dim log As StreamWriter = File.AppendText(LogFileName)

            log.WriteLine(Now)
            log.WriteLine(Message & vbCrLf)
            log.Close()

        Catch ex As Exception

        End Try

    End Sub
    Public Suchstr As String
    Public Bearbeitet As Boolean = False
    ''' <summary>
    ''' Polls every 1000 ms until a search string has been passed in from outside, then runs the
    ''' search once and stops itself.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If Not Suchstr = "" Then
            TextBox1.Text = Suchstr
            btn_Suchen.Enabled = True
            btn_Suchen.PerformClick()
            Timer1.Enabled = False
        End If

    End Sub

    Private Sub GeburtstagBindingSource_ListChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ListChangedEventArgs) Handles GeburtstagBindingSource.ListChanged
        ' Mono's BindingSource.AddNew leaves the position on the old record; Windows moves it to the new one.
        If e.ListChangedType <> System.ComponentModel.ListChangedType.ItemAdded Then Exit Sub
        If GeburtstagBindingSource(e.NewIndex).IsNew Then
            GeburtstagBindingSource.Position = e.NewIndex
        Else
            ' The DataView reports a new record as added once more when it is committed; Mono's grid then
            ' shows a second, empty row for it: the grid's rows are read anew, once the grid is done.
            BeginInvoke(New MethodInvoker(Sub() GeburtstagBindingSource.ResetBindings(False)))
        End If
    End Sub

    Private Sub btn_Neuer_Datensatz_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Neuer_Datensatz.Click
        BindingNavigatorAddNewItem.PerformClick()
    End Sub

    Private Sub btn_Datensatz_löschen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Datensatz_löschen.Click
        ' DefaultButton2 makes "No" the default, so pressing Enter does not delete.
        Dim Antwort As MsgBoxResult = MsgBox("Wollen Sie den markierten Datensatz wirklich löschen ?", MsgBoxStyle.DefaultButton2 + MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Löschen")
        If Antwort = MsgBoxResult.Yes Then BindingNavigatorDeleteItem.PerformClick()
    End Sub
End Class
