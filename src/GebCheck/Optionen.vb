' Options window: loading fills ComboBox1 by reflection over the public fields of pn and copies
' the two passwords from the first row of the Passwort table into this form and into PW. Each
' activation checks whether all six mail text boxes are filled and stores the result in
' E_Maileinstellung_OK. Closing reads that flag: if it is False, the mail fields are cleared and
' mail is switched off before the settings are written by Start.XMLWriter. The two autostart radio
' buttons add or remove a value named after the assembly under the current user's Run registry
' key.
Imports Microsoft.Win32

Partial Public Class Optionen
    Inherits System.Windows.Forms.Form

    Friend WithEvents btn_Abbruch_PW As System.Windows.Forms.Button
    Friend WithEvents btn_OK_PW As System.Windows.Forms.Button
    Friend WithEvents tb_Passwortwiederholung As System.Windows.Forms.TextBox
    Friend WithEvents tb_neues_Passwort As System.Windows.Forms.TextBox
    Friend WithEvents tb_altes_Passwort As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents btn_Zurück_PW As System.Windows.Forms.Button
    Friend WithEvents chb_Vorschau_vor_senden As System.Windows.Forms.CheckBox
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents btn_zurück_Info As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents btn_Systemf_starten As System.Windows.Forms.Button
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents btn_Update As System.Windows.Forms.Button
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents TabPage7 As System.Windows.Forms.TabPage
    Friend WithEvents btnSoundwahl As System.Windows.Forms.Button
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents btnSoundStop As System.Windows.Forms.Button
    Friend WithEvents btnSoundStart As System.Windows.Forms.Button
    Friend WithEvents btnZurueck_Voreinstellung As System.Windows.Forms.Button
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents rb_Autostart_aus As System.Windows.Forms.RadioButton
    Friend WithEvents rb_Autostart_ein As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox12 As System.Windows.Forms.GroupBox
    Friend WithEvents rb_DB_fuer_Einzelnutzer As System.Windows.Forms.RadioButton
    Friend WithEvents rb_DB_fuer_alle_Benutzer As System.Windows.Forms.RadioButton
    Friend WithEvents btn_Bearbeitung_freischalten As System.Windows.Forms.Button
    Friend WithEvents btn_Hilfe As System.Windows.Forms.Button
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox

    Private Sub Optionen_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        With Me
            .btn_Systemf_starten.Text = "Ausführen"
            .PictureBox1.SizeMode = PictureBoxSizeMode.AutoSize
        End With

        Try

            ' GetFields without arguments returns only public fields, both instance and static.
            Dim fields() As System.Reflection.FieldInfo = pn.GetType().GetFields()

            For Each field As System.Reflection.FieldInfo In fields

                ' FieldInfo.ToString gives the field type and name separated by a space, so
                ' strs(1) is the field name; a field Port of type Int32 holding 25 becomes the
                ' item "25 Port".
                Dim strs() As String = Split(field.ToString(), " ", -1, CompareMethod.Binary)
                ComboBox1.Items.Add(field.GetValue(pn).ToString & " " & strs(1))
            Next field

        Catch

            ' Any failure while listing the fields surfaces only as this generic exception, so the
            ' load handler stops before the passwords are read.
            Throw New Exception("Error...")

        End Try

        ' An empty list is left without a selection, because setting SelectedIndex to 0 on an
        ' empty ComboBox would throw.
        If ComboBox1.Items.Count > 0 Then
            ComboBox1.SelectedIndex = 0
        End If

        Me.PasswortTableAdapter.Fill(Me.GebDataSet.Passwort)
        ' The table must hold at least one row after Fill; only the first row is read.
        Adminpasswort = GebDataSet.Passwort(0).Administratorpasswort
        Benutzerpasswort = GebDataSet.Passwort(0).Benutzerpasswort
        ' The same two values are kept both in this form's fields and in PW.
        PW.Adminpasswort = Adminpasswort
        PW.Benutzerpasswort = Benutzerpasswort

    End Sub

    Private Sub Optionen_Activated(sender As Object, e As System.EventArgs) Handles Me.Activated

        ' The ElseIf chain reaches Else only when none of the six boxes is empty; the first blank
        ' box ends the chain with the flag set to False, e.g. a blank TextBox4.
        If TextBox2.Text = "" Then

        ElseIf TextBox3.Text = "" Then
        ElseIf TextBox4.Text = "" Then
        ElseIf TextBox5.Text = "" Then
        ElseIf TextBox6.Text = "" Then
        ElseIf TextBox7.Text = "" Then

        Else
            E_Maileinstellung_OK = True
            Exit Sub
        End If
        E_Maileinstellung_OK = False

        ' A blank TextBox5 is prefilled with "25", so it no longer counts as blank on the next
        ' activation; a port already entered stays.
        If TextBox5.Text = "" Then TextBox5.Text = "25"
    End Sub

    Private Sub Optionen_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The flag is computed only on activation, so it reflects the boxes as they were when the
        ' window was last activated, not edits made afterwards.
        If E_Maileinstellung_OK = False Then
            TextBox2.Text = ""
            TextBox3.Text = ""
            TextBox4.Text = ""
            TextBox5.Text = ""
            TextBox6.Text = ""
            TextBox7.Text = ""
            ' Checking this radio button turns mail off, matching the cleared fields that are then
            ' written by Start.XMLWriter.
            rb_EMail_Abschalten.Checked = True
            LogMessage("E-Mailfunktion automatisch deaktiviert", Fehlerbehandlung.Logdatei)
        End If
        ' The settings of this window are saved here, also when it ends the program (restart, update).
        Start.XMLWriter()
    End Sub

    Private Sub ComboBox2_SelectionChangeCommitted(sender As Object, e As System.EventArgs) Handles ComboBox2.SelectionChangeCommitted
        ' Raised once the user has picked an item, so this logs the new item.
        LogMessage("Zeit für Automatische Ausblendung auf " & ComboBox2.SelectedItem & " Sekunden eingestellt.", Fehlerbehandlung.Logdatei)
    End Sub

    Private Sub rb_Autostart_ein_Click(sender As Object, e As System.EventArgs) Handles rb_Autostart_ein.Click
        ' The key is opened writable, which SetValue here and DeleteValue in the other handler
        ' need.
        Dim key As RegistryKey = Registry.CurrentUser.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Run", True)
        ' A value that already exists under the assembly name is left unchanged even if it holds
        ' another path, and nothing is logged then.
        If key.GetValue(My.Application.Info.AssemblyName) Is Nothing Then
            key.SetValue(My.Application.Info.AssemblyName, Application.ExecutablePath)
            LogMessage("Programm zu Autostart hinzugefügt", Fehlerbehandlung.Logdatei)
        End If
        key.Close()

    End Sub

    Private Sub rb_Autostart_aus_Click(sender As Object, e As System.EventArgs) Handles rb_Autostart_aus.Click

        Dim key As RegistryKey = Registry.CurrentUser.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Run", True)
        ' Passing False makes DeleteValue skip a missing value without throwing, so the removal is
        ' logged whether or not autostart was set.
        key.DeleteValue(My.Application.Info.AssemblyName, False)
        key.Close()
        LogMessage("Programm aus Autostart entfernt", Fehlerbehandlung.Logdatei)
    End Sub

End Class
