Imports System.Security.Principal
Imports System.Data.SqlClient
Imports System.IO
Imports System.DateTime
Imports System.Data.Odbc
Imports System.Data.OleDb
Imports System.Drawing.Printing

Partial Public Class Optionen
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Filled in New with the file names of Control Panel applets.
    ''' </summary>
    Public pn As PanelNames

    ''' <summary>
    ''' These are used only by PWDB_schreiben, which sets the connection string again on every call.
    ''' </summary>
    Dim WithEvents con As New OleDbConnection
    Dim WithEvents cmd As New OleDbCommand


    ''' <summary>
    ''' Set True in btn_OK_PW_Click just before the password is written and reset to False at the
    ''' end of that handler. The password checks in this form read PW.PWOK, not this field.
    ''' </summary>
    Public PWOK As Boolean = False
    ''' <summary>
    ''' btn_OK_PW_Click compares these against the entered old password. PWDB_schreiben updates them
    ''' after a change, so a second change in the same session is checked against the new value.
    ''' </summary>
    Public Adminpasswort, Benutzerpasswort As String
    ''' <summary>
    ''' ReadDocument fills both fields. PrintPage consumes stringToPrint page by page and restores
    ''' it from documentContents after the last page.
    ''' </summary>
    Dim documentContents, stringToPrint As String
    Public User As New WindowsPrincipal(WindowsIdentity.GetCurrent())


    ' Variable, die die Einstellungen auf Gültigkeit prüft 
    Public E_Maileinstellung_OK As Boolean = False
    ''' <summary>
    ''' Set True by the handlers that change the sound file, the Privat/Dienstlich status or the
    ''' database file.
    ''' </summary>
    Public Bearbeitet As Boolean = False

    ''' <summary>
    ''' InitializeComponent runs first so that the controls exist before anything else touches the
    ''' form.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        pn = New PanelNames
        pn.Netzwerkverbindung = "ncpa.cpl"
        pn.Eingabehilfen = "access.cpl"
        pn.Programme = "appwiz.cpl"
        pn.Display_Eigenschaften = "desk.cpl"
        pn.Hardware_Assistenten = "hdwwiz.cpl"
        pn.Eigenschaften_von_Internet = "inetcpl.cpl"
        pn.Regions_und_Sprachoptionen = "intl.cpl"
        pn.GameControllers = "joy.cpl"
        pn.Eigenschaften_von_Maus = "main.cpl"
        pn.SoundsAndAudio = "mmsys.cpl"
        pn.Benutzerkonten = "nusrmgr.cpl"
        pn.Energieoptionen = "powercfg.cpl"
        pn.Systemeigenschaften = "sysdm.cpl"
        pn.Telefon_und_Modemoptionen = "telephon.cpl"
        pn.Datum_und_Uhrzeit = "timedate.cpl"
    End Sub

    ''' <summary>
    ''' Starts control.exe with the applet file name as its argument. ErrorDialog makes Windows show
    ''' its own dialog if that start fails. Only the icon extraction afterwards is inside the Try.
    ''' The icon path is the System folder combined with the applet name, for example "desk.cpl"
    ''' becomes System folder\desk.cpl.
    ''' </summary>
    Private Sub ControlPanelApplets(ByVal Panel As String, ByVal Canvas As PictureBox)
        Dim psi As New ProcessStartInfo
        Dim p As Process
        With psi
            .FileName = "control.exe"
            .ErrorDialog = True
            .Arguments = Panel
        End With
        p = New Process
        With p
            .StartInfo = psi
            .Start()
        End With

        Try
            ' The previous image is cleared first, so a failed extraction leaves the box empty
            ' instead of showing the last applet's icon.
            If Not Canvas.Image Is Nothing Then
                Canvas.Image = Nothing
            End If
            Dim appletIcon As System.Drawing.Icon
            appletIcon = Drawing.Icon.ExtractAssociatedIcon(System.IO.Path.Combine(System.Environment.GetFolderPath(Environment.SpecialFolder.System), Panel))
            If Not appletIcon Is Nothing Then
                Canvas.Image = appletIcon.ToBitmap
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Info - ExtractIcon")
        End Try
    End Sub

    ''' <summary>
    ''' Points Start.DB at Geb.mdb in the program directory and updates the connection strings of
    ''' both table adapter managers. XMLWriter then runs and the application exits, because the
    ''' message tells the user a restart is needed.
    ''' </summary>
    Private Sub rb_DB_fuer_alle_Benutzer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb_DB_fuer_alle_Benutzer.Click

        Start.DB = My.Application.Info.DirectoryPath & "\Geb.mdb"
        TableAdapterManager.Connection.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Start.DB
        Datenbearbeitung.TableAdapterManager.Connection.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Start.DB

        MsgBox("Datenbank wird auf Allgemeine DB umgestellt! Neustart erforderlich !! Bis gleich...")
        LogMessage("Datenbank wird auf Allgemeine DB umgestellt! Neustart erforderlich !!", Logdatei)
        Start.XMLWriter()
        Windows.Forms.Application.Exit()
    End Sub
    Private Sub rb_DB_fuer_Einzelnutzer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb_DB_fuer_Einzelnutzer.Click
        ' Same sequence as the handler above, with Geb.mdb in the current user's application data
        ' folder.
        Start.DB = My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "\Geb.mdb"
        TableAdapterManager.Connection.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Start.DB
        Datenbearbeitung.TableAdapterManager.Connection.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Start.DB
        MsgBox("Datenbank wird auf Benutzer-DB umgestellt! Neustart erforderlich !! Bis gleich...")
        LogMessage("Datenbank wird auf Benutzer-DB umgestellt! Neustart erforderlich !!", Logdatei)
        Start.XMLWriter()
        Windows.Forms.Application.Exit()
    End Sub
    ''' <summary>
    ''' The button caption serves as the lock state, so the caption strings compared here must match
    ''' the ones set below exactly. The two database radio buttons are enabled only after the
    ''' password dialog reports PWOK. Locking needs no password.
    ''' </summary>
    Private Sub btn_Bearbeitung_freischalten_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Bearbeitung_freischalten.Click

        If btn_Bearbeitung_freischalten.Text = "Bearbeitung Freischalten" Then

            PW.ShowDialog()

            If PW.PWOK = False Then
                rb_DB_fuer_alle_Benutzer.Enabled = False
                rb_DB_fuer_Einzelnutzer.Enabled = False
            Else
                rb_DB_fuer_alle_Benutzer.Enabled = True
                rb_DB_fuer_Einzelnutzer.Enabled = True
                btn_Bearbeitung_freischalten.Text = "Bearbeitung Sperren"
            End If
        Else
            rb_DB_fuer_alle_Benutzer.Enabled = False
            rb_DB_fuer_Einzelnutzer.Enabled = False
            btn_Bearbeitung_freischalten.Text = "Bearbeitung Freischalten"
        End If
    End Sub

    Private Sub btnSoundwahl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSoundwahl.Click
        Dim ofd As New OpenFileDialog

        ' Only .wav files can be chosen, the format My.Computer.Audio.Play accepts.
        ofd.Filter = "Sound|*.wav"

        If ofd.ShowDialog() = Windows.Forms.DialogResult.OK Then
            LogMessage("Neue Sounddatei ausgewählt (" & ofd.FileName & ")", Logdatei)
            TextBox11.Text = ofd.FileName
            Bearbeitet = True
        End If
    End Sub

    ''' <summary>
    ''' If the chosen path does not exist, the path falls back to Trumpet1.wav in the program
    ''' directory. Audio.Play without a play mode plays in the background, which is why btnSoundStop
    ''' can stop it.
    ''' </summary>
    Private Sub btnSoundStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSoundStart.Click
        If My.Computer.FileSystem.FileExists(TextBox11.Text) = False Then
            TextBox11.Text = My.Application.Info.DirectoryPath & "\Trumpet1.wav"
            LogMessage("Sounddatei automatisch auf -" & My.Application.Info.DirectoryPath & "\Trumpet1.wav- gesetzt", Logdatei)

        End If
        My.Computer.Audio.Play(TextBox11.Text)
        LogMessage("Soundtest gestartet", Logdatei)
    End Sub

    Private Sub btnSoundStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSoundStop.Click
        My.Computer.Audio.Stop()
        LogMessage("Soundtest gestoppt", Logdatei)
    End Sub

    Private Sub btnZurueck_Voreinstellung_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnZurueck_Voreinstellung.Click
        Me.Close()
    End Sub

    Private Sub rb_Mit_Sound_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb_Mit_Sound.Click
        ' If the sound file is missing, the choice is switched back to "ohne Sound" so sound is
        ' never enabled without a playable file.
        If My.Computer.FileSystem.FileExists(TextBox11.Text) = False Then
            MsgBox("Sounddatei nicht vorhanden! Bitte in den Voreistellungen überprüfen! Sound wird nicht aktiviert!", vbInformation)
            rb_Mit_Sound.Checked = False
            rb_ohne_Sound.Checked = True
        Else
            If rb_Mit_Sound.Checked = True Then
                LogMessage("Sound angeschaltet", Logdatei)

            End If
        End If
    End Sub

    Private Sub rb_ohne_Sound_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb_ohne_Sound.Click
        If rb_ohne_Sound.Checked = True Then
            LogMessage("Sound abgeschaltet", Logdatei)

        End If
    End Sub

    Private Sub rb_Auto_Ausblenden_An_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb_Auto_Ausblenden_An.Click
        If rb_Auto_Ausblenden_An.Checked = True Then
            LogMessage("Automatische Ausblendung angeschaltet", Logdatei)
        End If

    End Sub

    ''' <summary>
    ''' This handler also handles rb_Auto_Ausblenden_An.Click, so a click on An runs both handlers.
    ''' This one logs only when Aus is the checked button.
    ''' </summary>
    Private Sub rb_Auto_Ausblenden_Aus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb_Auto_Ausblenden_Aus.Click, rb_Auto_Ausblenden_An.Click
        If rb_Auto_Ausblenden_Aus.Checked = True Then
            LogMessage("Automatische Ausblendung abgeschaltet", Logdatei)

        End If
    End Sub

    Private Sub rb_EMail_Abschalten_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb_EMail_Abschalten.Click
        If rb_EMail_Abschalten.Checked = True Then
            LogMessage("E-Mailfunktion abgeschaltet", Logdatei)
        End If
    End Sub

    Private Sub rb_EMail_Anschalten_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb_EMail_Anschalten.Click
        If rb_EMail_Anschalten.Checked = True Then
            LogMessage("E-Mailfunktion angeschaltet", Logdatei)
        End If
    End Sub

    ''' <summary>
    ''' Privat, like Alle, needs the password. If the dialog does not report PWOK, the status falls
    ''' back to Dienstlich, which needs no password.
    ''' </summary>
    Private Sub rb_nur_Privat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb_nur_Privat.Click
        PW.ShowDialog()
        If PW.PWOK = False Then
            rb_nur_Dienstlich.Checked = True
        Else
            LogMessage("Status auf Privat eingestellt", Logdatei)
            Bearbeitet = True
        End If
    End Sub

    Private Sub rb_nur_Dienstlich_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb_nur_Dienstlich.Click
        If rb_nur_Dienstlich.Checked = True Then
            LogMessage("Status auf Dienstlich eingestellt", Logdatei)
        End If
        Bearbeitet = True
    End Sub

    Private Sub rb_Alles_anzeigen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb_Alles_anzeigen.Click
        PW.ShowDialog()
        If PW.PWOK = False Then
            rb_nur_Dienstlich.Checked = True
        Else
            LogMessage("Status auf Alle eingestellt", Logdatei)
            Bearbeitet = True
        End If

    End Sub

    ''' <summary>
    ''' Click fires after Checked has already toggled. A newly checked box stays checked only if the
    ''' password is confirmed. Every other case, unchecking or a failed password, clears the box and
    ''' forces the status to Dienstlich.
    ''' </summary>
    Private Sub chb_Status_beibehalten_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chb_Status_beibehalten.Click

        If chb_Status_beibehalten.Checked = True Then
            PW.ShowDialog()
            If PW.PWOK = True Then
                chb_Status_beibehalten.Checked = True
                LogMessage("Status beibehalten auf TRUE gesetzt", Logdatei)
                Exit Sub
            End If
        End If

        chb_Status_beibehalten.Checked = False
        rb_nur_Dienstlich.Checked = True
        MsgBox("Damit wird der Status Dienstlich eingestellt")
        LogMessage("Status beibehalten gelöscht Status auf Dienslich gesetzt", Logdatei)
        Bearbeitet = True

    End Sub

    Private Sub chb_Vorschau_vor_senden_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chb_Vorschau_vor_senden.Click
        If chb_Vorschau_vor_senden.Checked = True Then
            LogMessage("E-Mailvorschau aktiviert", Logdatei)
        Else
            LogMessage("E-Mailvorschau deaktiviert", Logdatei)
        End If
    End Sub

    Private Sub btn_Optionen_Zurück_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Optionen_Zurück.Click
        Me.Close()
    End Sub

    Private Sub btnDatenbearbeitung_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDatenbearbeitung.Click
        LogMessage("Datenbearbeitung gestartet", Logdatei)
        ' ShowDialog blocks until the Datenbearbeitung form is closed; only then does this form
        ' close.
        Datenbearbeitung.ShowDialog()
        Me.Close()
    End Sub

    Private Sub btnDbZurück_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDbZurück.Click
        Me.Close()
    End Sub

    Private Sub btn_Log_öffnen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Log_öffnen.Click

        PW.PWAbfragetext = "Administratorpasswort"

        PW.ShowDialog()

        If PW.PWOK = True Then
            LogMessage("Logdatei geöffnet", Logdatei)
            ' Opens the log through the shell association for .log files.
            System.Diagnostics.Process.Start(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "\EventLog.log")
        End If

    End Sub

    Private Sub btn_Log_speichern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Log_speichern.Click
        PW.PWAbfragetext = "Administratorpasswort"
        PW.ShowDialog()


        If PW.PWOK = True Then
            Dim sfd As New SaveFileDialog
            sfd.FileName = "Geb-Logdatei"
            sfd.Filter = "Logdatei|*.log"

            If sfd.ShowDialog() = Windows.Forms.DialogResult.OK Then
                LogMessage("Logdatei exportiert nach " & sfd.FileName, Logdatei)
                ' The third argument allows overwriting an existing file at the chosen target.
                File.Copy(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "\EventLog.log", sfd.FileName, True)
            End If
        End If

    End Sub


    Private Sub btn_Log_drucken_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Log_drucken.Click
        PW.PWAbfragetext = "Administratorpasswort"
        PW.ShowDialog()

        If PW.PWOK = True Then
            LogMessage("Logdatei ausgedruckt", Logdatei)
            ' ReadDocument must run before the preview, because the preview triggers PrintPage,
            ' which prints from stringToPrint.
            ReadDocument()
            PageSetupDialog1.Document = PrintDocument1
            PageSetupDialog1.ShowDialog()

            PrintPreviewDialog1.Document = PrintDocument1
            PrintPreviewDialog1.ShowDialog()
        End If

    End Sub

    Private Sub btn_DB_exportieren_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_DB_exportieren.Click
        PW.PWAbfragetext = "Administratorpasswort"
        PW.ShowDialog()

        If PW.PWOK = True Then
            Dim sfd As New SaveFileDialog
            sfd.FileName = "Geb"
            sfd.Filter = "Datenbank|*.mdb"

            If sfd.ShowDialog() = Windows.Forms.DialogResult.OK Then
                LogMessage("Datenbank exportiert nach " & sfd.FileName, Logdatei)
                ' Copies the current database file, overwriting the target if it exists.
                File.Copy(Start.DB, sfd.FileName, True)
                MsgBox("Datenbank erfolgreich exportiert!", vbInformation)
            End If
        End If

    End Sub

    Private Sub btn_DB_importieren_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_DB_importieren.Click
        PW.PWAbfragetext = "Administratorpasswort"
        PW.ShowDialog()

        If PW.PWOK = True Then
            Dim ofd As New OpenFileDialog
            ofd.Filter = "Datenbank|*.mdb"

            If ofd.ShowDialog() = Windows.Forms.DialogResult.OK Then
                LogMessage("Datenbank importiert von " & ofd.FileName, Logdatei)
                ' Overwrites the current database file in place with the chosen file.
                File.Copy(ofd.FileName, Start.DB, True)
                MsgBox("Datenbank erfolgreich importiert!", vbInformation)
                Bearbeitet = True
            End If
        End If
    End Sub


    Private Sub btn_DB_öffnen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_DB_öffnen.Click
        PW.PWAbfragetext = "Administratorpasswort"
        PW.ShowDialog()

        If PW.PWOK = True Then
            LogMessage("Datenbank mit Access geöffnet", Logdatei)
            Process.Start(Start.DB)
        End If

    End Sub

    ''' <summary>
    ''' Reads the whole log into memory. FileMode.Open requires the file to exist and throws
    ''' otherwise.
    ''' </summary>
    Private Sub ReadDocument()

        Dim DocumentName As String = "EventLog.log"
        Dim logPfad As String = My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "\"



        PrintDocument1.DocumentName = DocumentName

        ' Die Daten in das Stream-Reader-Objekt holen
        Using SourceStream As New FileStream(logPfad & DocumentName, FileMode.Open)
            Using reader As StreamReader = New StreamReader(SourceStream)
                documentContents = reader.ReadToEnd
            End Using

        End Using

        ' In string
        stringToPrint = documentContents

    End Sub

    ''' <summary>
    ''' Worked case: for a 5000-character log where MeasureString reports 3000 characters fit, page
    ''' one draws the text and keeps the last 2000 characters, so HasMorePages is True. Page two
    ''' draws those 2000 characters, leaves an empty string and ends the job.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage

        ' 1. The number of characters that can be printed on a page is calcualted and assigned to charsOnPage
        ' 2. The number of lines printed on that page is calculated and assigned to linesPerPage
        ' 3. The characters for the page are stripped off the document.
        ' 4. The page is printed.
        ' 5. If there are more characters in the document to print, another page is signaled.

        Dim charsOnPage As Integer = 0
        Dim linesPerPage As Integer = 0

        ' Sets the value of charsOnPage and linesPerPage based on the font
        ' size and the area to be printed.
        e.Graphics.MeasureString(stringToPrint, _
        Me.Font, e.MarginBounds.Size, _
        StringFormat.GenericTypographic, _
        charsOnPage, linesPerPage)

        ' Draws the string to be printed to the page.
        e.Graphics.DrawString(stringToPrint, _
        Me.Font, Brushes.Black, e.MarginBounds, _
        StringFormat.GenericTypographic)

        ' Removes the text printed on the page from stringToPrint.
        stringToPrint = stringToPrint.Substring(charsOnPage)

        ' Sets e.HasMorePages, which controls whether another page is printed
        ' based on whether stringToPrint still has text.
        e.HasMorePages = stringToPrint.Length > 0
        ' The restore lets a later print or preview of the same document start again at page one
        ' without calling ReadDocument again.
        If Not e.HasMorePages Then
            stringToPrint = documentContents
        End If

    End Sub



    Private Sub btn_EA_zurück_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_EA_zurück.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Select Case "" matches the first text box whose Text is empty. All six fields must be
    ''' filled: TextBox2 server, TextBox5 port, TextBox3 user, TextBox4 password, TextBox6 sender,
    ''' TextBox7 subject, as EMail_senden uses them. For example, if only TextBox4 is empty, the
    ''' TextBox4 case matches and E_Maileinstellung_OK stays False.
    ''' </summary>
    Private Sub btn_Übernehmen_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Übernehmen.Click
        Dim answer As MsgBoxResult
        Dim meldung As MsgBoxStyle
        meldung = vbQuestion + vbYesNo

        Select Case ""
            Case TextBox2.Text
                E_Maileinstellung_OK = False
                MsgBox("Übernahme nicht möglich! Nicht alle Felder ausgefüllt")
                Exit Sub
            Case TextBox3.Text
                E_Maileinstellung_OK = False
                MsgBox("Übernahme nicht möglich! Nicht alle Felder ausgefüllt")
                Exit Sub
            Case TextBox4.Text
                E_Maileinstellung_OK = False
                MsgBox("Übernahme nicht möglich! Nicht alle Felder ausgefüllt")
                Exit Sub
            Case TextBox5.Text
                E_Maileinstellung_OK = False
                MsgBox("Übernahme nicht möglich! Nicht alle Felder ausgefüllt")
                Exit Sub
            Case TextBox6.Text
                E_Maileinstellung_OK = False
                MsgBox("Übernahme nicht möglich! Nicht alle Felder ausgefüllt")
                Exit Sub
            Case TextBox7.Text
                E_Maileinstellung_OK = False
                MsgBox("Übernahme nicht möglich! Nicht alle Felder ausgefüllt")
                Exit Sub
            Case Else
                E_Maileinstellung_OK = True
                LogMessage("E-Maileinstellungen geändrt", Logdatei)
                ' Answering No leaves the e-mail radio buttons as they are. The port is not
                ' checked to be numeric here.
                answer = MsgBox("Soll die Funktion E-Mail senden in Optionen aktiviert werden ?", meldung, "Frage")
                Select Case answer
                    Case MsgBoxResult.Yes
                        rb_EMail_Anschalten.Checked = True
                        LogMessage("E-Mailfunktion eingeschaltet", Logdatei)
                End Select
                Exit Sub
        End Select
    End Sub

    Private Sub btn_EMail_zurück_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_EMail_zurück.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Eine Geburtstags-E-Mail an jeden, der heute Geburtstag hat, mit E-Mail senden "Ja" und
    ''' Adresse. Mit Vorschau wird nur nach "Ja" gesendet.
    ''' </summary>
    Sub EMail_senden()
        ' Uses its own table and adapter, so the data is loaded fresh from the file each time,
        ' independent of the form's GebDataSet.
        Dim Tabelle As New GebDataSet.GeburtstagDataTable
        Dim Adapter As New GebDataSetTableAdapters.GeburtstagTableAdapter
        Adapter.Fill(Tabelle)

        For Each Zeile As GebDataSet.GeburtstagRow In Start.Heute(Tabelle)
            ' Reading through the column indexer with ToString turns DBNull into an empty string,
            ' so rows without a value are skipped rather than failing on the typed property.
            If Zeile("E_Mail_senden").ToString = "Ja" AndAlso Zeile("E_Mail_Adresse").ToString <> "" Then
                ' The MailMessage arguments are sender, recipient, subject and body: TextBox6 is
                ' the sender, TextBox7 the subject, and the body greets the person by Vorname.
                Dim Mail As New Net.Mail.MailMessage(TextBox6.Text, Zeile.E_Mail_Adresse, TextBox7.Text, _
                    "Hallo " & Zeile.Vorname & "," & vbCrLf & vbCrLf & "alles Gute zum Geburtstag!")
                ' AndAlso means the preview box appears only when the checkbox is set. Any answer
                ' other than Yes skips this recipient only.
                If chb_Vorschau_vor_senden.Checked AndAlso _
                    MsgBox("An: " & Mail.To.ToString & vbCrLf & "Betreff: " & Mail.Subject & vbCrLf & vbCrLf & Mail.Body & vbCrLf & vbCrLf & "Senden ?", vbQuestion + vbYesNo, "E-Mail Vorschau") <> MsgBoxResult.Yes Then
                    Continue For
                End If
                ' A new SmtpClient is built for each mail from server TextBox2 and port TextBox5.
                ' Any failure, including a non-numeric port in CInt, is logged for that recipient
                ' and the loop continues with the next.
                Try
                    Dim smtp As New Net.Mail.SmtpClient(TextBox2.Text, CInt(TextBox5.Text))
                    smtp.Credentials = New Net.NetworkCredential(TextBox3.Text, TextBox4.Text)
                    smtp.Send(Mail)
                    LogMessage("Geburtstags-E-Mail an " & Zeile.E_Mail_Adresse & " gesendet", Logdatei)
                Catch ex As Exception
                    LogMessage("Geburtstags-E-Mail an " & Zeile.E_Mail_Adresse & " nicht gesendet: " & ex.Message, Logdatei)
                End Try
            End If
        Next
    End Sub

    ''' <summary>
    ''' The shared cmd keeps its parameters between calls, so each branch clears them first. OleDb
    ''' binds the ? by position, so the parameter name has no effect. The UPDATE has no WHERE, so it
    ''' sets the column in every row of Passwort. PW's in-memory copy and this form's field are
    ''' updated even if the database write fails.
    ''' </summary>
    Sub PWDB_schreiben()
        con.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Start.DB
        cmd.Connection = con


        If rb_Benutzerpasswort_aendern.Checked = True Then
            PW.Benutzerpasswort = tb_Passwortwiederholung.Text
            Benutzerpasswort = tb_Passwortwiederholung.Text
            Try
                con.Open()
                cmd.CommandText = "update Passwort set Benutzerpasswort = ?"
                cmd.Parameters.Clear()
                cmd.Parameters.AddWithValue("@Benutzerpasswort", tb_Passwortwiederholung.Text)
                cmd.ExecuteNonQuery()
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try

            ' Close runs after the Try, whether or not the update succeeded.
            con.Close()
        End If

        If rb_Administratorpasswort_aendern.Checked = True Then
            PW.Adminpasswort = tb_Passwortwiederholung.Text
            Adminpasswort = tb_Passwortwiederholung.Text
            Try
                con.Open()
                cmd.CommandText = "update Passwort set Administratorpasswort = ?"
                cmd.Parameters.Clear()
                cmd.Parameters.AddWithValue("@Administratorpasswort", tb_Passwortwiederholung.Text)
                cmd.ExecuteNonQuery()
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try

            con.Close()
        End If
    End Sub

    ''' <summary>
    ''' Validate commits pending edits in the controls and EndEdit pushes them into the data table,
    ''' both before UpdateAll reads the row states.
    ''' </summary>
    Private Sub PasswortBindingNavigatorSaveItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Validate()
        Me.PasswortBindingSource.EndEdit()
        Me.TableAdapterManager.UpdateAll(Me.GebDataSet)

    End Sub

    ''' <summary>
    ''' Label8's text set here is what btn_OK_PW_Click later uses to decide which password is being
    ''' changed.
    ''' </summary>
    Private Sub rb_Benutzerpasswort_aendern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb_Benutzerpasswort_aendern.Click
        If rb_Benutzerpasswort_aendern.Checked = True Then

            tb_altes_Passwort.Text = ""
            tb_neues_Passwort.Text = ""
            tb_Passwortwiederholung.Text = ""
            Label8.Text = "altes Benutzerpasswort"
            Label9.Text = "neues Benutzerpasswort"
            Label10.Text = "Wiederholung neues Benutzerpasswort"
            GroupBox6.Enabled = True
            tb_altes_Passwort.Focus()
        End If

    End Sub

    Private Sub rb_Administratorpasswort_aendern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb_Administratorpasswort_aendern.Click
        If rb_Administratorpasswort_aendern.Checked = True Then
            tb_altes_Passwort.Text = ""
            tb_neues_Passwort.Text = ""
            tb_Passwortwiederholung.Text = ""
            Label8.Text = "altes Administratorpasswort"
            Label9.Text = "neues Administratorpasswort"
            Label10.Text = "Wiederholung neues Administratorpasswort"
            GroupBox6.Enabled = True
            tb_altes_Passwort.Focus()

        End If

    End Sub

    Private Sub tb_altes_Passwort_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tb_altes_Passwort.KeyUp
        If e.KeyCode = Keys.Enter Then
            tb_neues_Passwort.Focus()
        End If
    End Sub

    Private Sub tb_neues_Passwort_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tb_neues_Passwort.KeyUp
        If e.KeyCode = Keys.Enter Then
            tb_Passwortwiederholung.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Enter in the last field submits, as Enter moves focus through the previous two fields.
    ''' </summary>
    Private Sub tb_Passwortwiederholung_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tb_Passwortwiederholung.KeyUp
        If e.KeyCode = Keys.Enter Then
            btn_OK_PW.PerformClick()
        End If
    End Sub

    ''' <summary>
    ''' The mode comes from Label8.Text. If neither text matches, nothing is checked and only the
    ''' reset below runs. PWDB_schreiben decides what to write from the radio buttons, which the
    ''' click handlers set together with Label8.
    ''' </summary>
    Private Sub btn_OK_PW_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_OK_PW.Click
        If Label8.Text = "altes Administratorpasswort" Then

            If Adminpasswort = tb_altes_Passwort.Text Then
                If tb_neues_Passwort.Text = tb_Passwortwiederholung.Text Then
                    PWOK = True
                    PWDB_schreiben()
                    MsgBox("Neues Administratorpasswort übernommen !")
                    LogMessage("Neues Administratorpasswort übernommen", Logdatei)
                Else

                    MsgBox("Wiederholung neues Administratorpasswort falsch !")
                    LogMessage("Wiederholung neues Administratorpasswort falsch", Logdatei)
                End If
            Else
                MsgBox("Falsches altes Administratorpasswort !")
                LogMessage("Falsches altes Administratorpasswort eingegeben", Logdatei)
            End If
        ElseIf Label8.Text = "altes Benutzerpasswort" Then
            If Benutzerpasswort = tb_altes_Passwort.Text Then
                If tb_neues_Passwort.Text = tb_Passwortwiederholung.Text Then
                    PWOK = True
                    PWDB_schreiben()
                    MsgBox("Neues Benutzerpasswort übernommen !")
                    LogMessage("Neues Benutzerpasswort übernommen", Logdatei)
                Else

                    MsgBox("Wiederholung neues Benutzerpasswort falsch !")
                    LogMessage("Wiederholung neues Benutzerpasswort falsch", Logdatei)
                End If
            Else
                MsgBox("Falsches altes Benutzerpasswort !")
                LogMessage("Falsches Benutzerpasswort eingegeben", Logdatei)
            End If
        End If

        ' The reset always runs, whatever the outcome, so the form returns to its locked state
        ' with empty fields and PWOK False.
        tb_altes_Passwort.Text = ""
        tb_neues_Passwort.Text = ""
        tb_Passwortwiederholung.Text = ""
        Label8.Text = "altes Benutzerpasswort"
        Label9.Text = "neues Benutzerpasswort"
        Label10.Text = "Wiederholung neues Benutzerpasswort"
        rb_Benutzerpasswort_aendern.Checked = False
        rb_Administratorpasswort_aendern.Checked = False
        GroupBox6.Enabled = False
        PWOK = False

    End Sub

    Private Sub btn_Abbruch_PW_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Abbruch_PW.Click
        ' Same reset as at the end of btn_OK_PW_Click, without writing anything.
        tb_altes_Passwort.Text = ""
        tb_neues_Passwort.Text = ""
        tb_Passwortwiederholung.Text = ""
        Label8.Text = "altes Benutzerpasswort"
        Label9.Text = "neues Benutzerpasswort"
        Label10.Text = "Wiederholung neues Benutzerpasswort"
        GroupBox6.Enabled = False
        rb_Benutzerpasswort_aendern.Checked = False
        rb_Administratorpasswort_aendern.Checked = False
    End Sub

    Private Sub btn_Zurück_PW_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Zurück_PW.Click
        Me.Close()
    End Sub

End Class
