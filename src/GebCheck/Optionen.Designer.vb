Partial Class Optionen
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.rb_nur_Dienstlich = New System.Windows.Forms.RadioButton()
        Me.rb_nur_Privat = New System.Windows.Forms.RadioButton()
        Me.rb_Alles_anzeigen = New System.Windows.Forms.RadioButton()
        Me.chb_Status_beibehalten = New System.Windows.Forms.CheckBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.rb_Mit_Sound = New System.Windows.Forms.RadioButton()
        Me.rb_ohne_Sound = New System.Windows.Forms.RadioButton()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.rb_Autostart_ein = New System.Windows.Forms.RadioButton()
        Me.rb_Autostart_aus = New System.Windows.Forms.RadioButton()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.rb_Auto_Ausblenden_An = New System.Windows.Forms.RadioButton()
        Me.rb_Auto_Ausblenden_Aus = New System.Windows.Forms.RadioButton()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.rb_EMail_Anschalten = New System.Windows.Forms.RadioButton()
        Me.rb_EMail_Abschalten = New System.Windows.Forms.RadioButton()
        Me.chb_Vorschau_vor_senden = New System.Windows.Forms.CheckBox()
        Me.btn_Optionen_Zurück = New System.Windows.Forms.Button()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.btnDatenbearbeitung = New System.Windows.Forms.Button()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.rb_DB_fuer_alle_Benutzer = New System.Windows.Forms.RadioButton()
        Me.rb_DB_fuer_Einzelnutzer = New System.Windows.Forms.RadioButton()
        Me.btn_Bearbeitung_freischalten = New System.Windows.Forms.Button()
        Me.btnDbZurück = New System.Windows.Forms.Button()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.btn_Log_öffnen = New System.Windows.Forms.Button()
        Me.btn_Log_speichern = New System.Windows.Forms.Button()
        Me.btn_Log_drucken = New System.Windows.Forms.Button()
        Me.btn_DB_exportieren = New System.Windows.Forms.Button()
        Me.btn_DB_importieren = New System.Windows.Forms.Button()
        Me.btn_DB_öffnen = New System.Windows.Forms.Button()
        Me.btn_EA_zurück = New System.Windows.Forms.Button()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.btn_Übernehmen = New System.Windows.Forms.Button()
        Me.btn_EMail_zurück = New System.Windows.Forms.Button()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.rb_Benutzerpasswort_aendern = New System.Windows.Forms.RadioButton()
        Me.rb_Administratorpasswort_aendern = New System.Windows.Forms.RadioButton()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.tb_altes_Passwort = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.tb_neues_Passwort = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.tb_Passwortwiederholung = New System.Windows.Forms.TextBox()
        Me.btn_OK_PW = New System.Windows.Forms.Button()
        Me.btn_Abbruch_PW = New System.Windows.Forms.Button()
        Me.btn_Zurück_PW = New System.Windows.Forms.Button()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.btn_Update = New System.Windows.Forms.Button()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.btn_Systemf_starten = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.btn_Hilfe = New System.Windows.Forms.Button()
        Me.btn_zurück_Info = New System.Windows.Forms.Button()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.TextBox11 = New System.Windows.Forms.TextBox()
        Me.btnSoundwahl = New System.Windows.Forms.Button()
        Me.btnSoundStart = New System.Windows.Forms.Button()
        Me.btnSoundStop = New System.Windows.Forms.Button()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.TextBox10 = New System.Windows.Forms.TextBox()
        Me.btnZurueck_Voreinstellung = New System.Windows.Forms.Button()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.GebDataSet = New Geb_Check.GebDataSet()
        Me.PasswortBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.PasswortTableAdapter = New Geb_Check.GebDataSetTableAdapters.PasswortTableAdapter()
        Me.TableAdapterManager = New Geb_Check.GebDataSetTableAdapters.TableAdapterManager()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage7.SuspendLayout()
        CType(Me.GebDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PasswortBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Controls.Add(Me.TabPage7)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(520, 420)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.btn_Optionen_Zurück)
        Me.TabPage1.Controls.Add(Me.GroupBox5)
        Me.TabPage1.Controls.Add(Me.GroupBox3)
        Me.TabPage1.Controls.Add(Me.GroupBox11)
        Me.TabPage1.Controls.Add(Me.GroupBox2)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(512, 394)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Optionen"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.chb_Status_beibehalten)
        Me.GroupBox1.Controls.Add(Me.rb_Alles_anzeigen)
        Me.GroupBox1.Controls.Add(Me.rb_nur_Privat)
        Me.GroupBox1.Controls.Add(Me.rb_nur_Dienstlich)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(240, 120)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Status"
        '
        'rb_nur_Dienstlich
        '
        Me.rb_nur_Dienstlich.AutoSize = True
        Me.rb_nur_Dienstlich.Checked = True
        Me.rb_nur_Dienstlich.Location = New System.Drawing.Point(12, 20)
        Me.rb_nur_Dienstlich.Name = "rb_nur_Dienstlich"
        Me.rb_nur_Dienstlich.Size = New System.Drawing.Size(87, 17)
        Me.rb_nur_Dienstlich.TabIndex = 0
        Me.rb_nur_Dienstlich.TabStop = True
        Me.rb_nur_Dienstlich.Text = "nur Dienstlich"
        Me.rb_nur_Dienstlich.UseVisualStyleBackColor = True
        '
        'rb_nur_Privat
        '
        Me.rb_nur_Privat.AutoSize = True
        Me.rb_nur_Privat.Location = New System.Drawing.Point(12, 43)
        Me.rb_nur_Privat.Name = "rb_nur_Privat"
        Me.rb_nur_Privat.Size = New System.Drawing.Size(69, 17)
        Me.rb_nur_Privat.TabIndex = 1
        Me.rb_nur_Privat.TabStop = True
        Me.rb_nur_Privat.Text = "nur Privat"
        Me.rb_nur_Privat.UseVisualStyleBackColor = True
        '
        'rb_Alles_anzeigen
        '
        Me.rb_Alles_anzeigen.AutoSize = True
        Me.rb_Alles_anzeigen.Location = New System.Drawing.Point(12, 66)
        Me.rb_Alles_anzeigen.Name = "rb_Alles_anzeigen"
        Me.rb_Alles_anzeigen.Size = New System.Drawing.Size(91, 17)
        Me.rb_Alles_anzeigen.TabIndex = 2
        Me.rb_Alles_anzeigen.TabStop = True
        Me.rb_Alles_anzeigen.Text = "Alles anzeigen"
        Me.rb_Alles_anzeigen.UseVisualStyleBackColor = True
        '
        'chb_Status_beibehalten
        '
        Me.chb_Status_beibehalten.AutoSize = True
        Me.chb_Status_beibehalten.Location = New System.Drawing.Point(12, 93)
        Me.chb_Status_beibehalten.Name = "chb_Status_beibehalten"
        Me.chb_Status_beibehalten.Size = New System.Drawing.Size(113, 17)
        Me.chb_Status_beibehalten.TabIndex = 3
        Me.chb_Status_beibehalten.Text = "Status beibehalten"
        Me.chb_Status_beibehalten.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.rb_ohne_Sound)
        Me.GroupBox2.Controls.Add(Me.rb_Mit_Sound)
        Me.GroupBox2.Location = New System.Drawing.Point(264, 8)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(240, 70)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Sound"
        '
        'rb_Mit_Sound
        '
        Me.rb_Mit_Sound.AutoSize = True
        Me.rb_Mit_Sound.Location = New System.Drawing.Point(12, 20)
        Me.rb_Mit_Sound.Name = "rb_Mit_Sound"
        Me.rb_Mit_Sound.Size = New System.Drawing.Size(70, 17)
        Me.rb_Mit_Sound.TabIndex = 0
        Me.rb_Mit_Sound.TabStop = True
        Me.rb_Mit_Sound.Text = "Mit Sound"
        Me.rb_Mit_Sound.UseVisualStyleBackColor = True
        '
        'rb_ohne_Sound
        '
        Me.rb_ohne_Sound.AutoSize = True
        Me.rb_ohne_Sound.Checked = True
        Me.rb_ohne_Sound.Location = New System.Drawing.Point(12, 43)
        Me.rb_ohne_Sound.Name = "rb_ohne_Sound"
        Me.rb_ohne_Sound.Size = New System.Drawing.Size(79, 17)
        Me.rb_ohne_Sound.TabIndex = 1
        Me.rb_ohne_Sound.TabStop = True
        Me.rb_ohne_Sound.Text = "Ohne Sound"
        Me.rb_ohne_Sound.UseVisualStyleBackColor = True
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.rb_Autostart_aus)
        Me.GroupBox11.Controls.Add(Me.rb_Autostart_ein)
        Me.GroupBox11.Location = New System.Drawing.Point(264, 84)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(240, 70)
        Me.GroupBox11.TabIndex = 2
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "Autostart"
        '
        'rb_Autostart_ein
        '
        Me.rb_Autostart_ein.AutoSize = True
        Me.rb_Autostart_ein.Location = New System.Drawing.Point(12, 20)
        Me.rb_Autostart_ein.Name = "rb_Autostart_ein"
        Me.rb_Autostart_ein.Size = New System.Drawing.Size(35, 17)
        Me.rb_Autostart_ein.TabIndex = 0
        Me.rb_Autostart_ein.TabStop = True
        Me.rb_Autostart_ein.Text = "Ein"
        Me.rb_Autostart_ein.UseVisualStyleBackColor = True
        '
        'rb_Autostart_aus
        '
        Me.rb_Autostart_aus.AutoSize = True
        Me.rb_Autostart_aus.Checked = True
        Me.rb_Autostart_aus.Location = New System.Drawing.Point(12, 43)
        Me.rb_Autostart_aus.Name = "rb_Autostart_aus"
        Me.rb_Autostart_aus.Size = New System.Drawing.Size(39, 17)
        Me.rb_Autostart_aus.TabIndex = 1
        Me.rb_Autostart_aus.TabStop = True
        Me.rb_Autostart_aus.Text = "Aus"
        Me.rb_Autostart_aus.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label21)
        Me.GroupBox3.Controls.Add(Me.ComboBox2)
        Me.GroupBox3.Controls.Add(Me.rb_Auto_Ausblenden_Aus)
        Me.GroupBox3.Controls.Add(Me.rb_Auto_Ausblenden_An)
        Me.GroupBox3.Location = New System.Drawing.Point(8, 136)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(240, 100)
        Me.GroupBox3.TabIndex = 3
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Automatische Ausblendung"
        '
        'rb_Auto_Ausblenden_An
        '
        Me.rb_Auto_Ausblenden_An.AutoSize = True
        Me.rb_Auto_Ausblenden_An.Location = New System.Drawing.Point(12, 20)
        Me.rb_Auto_Ausblenden_An.Name = "rb_Auto_Ausblenden_An"
        Me.rb_Auto_Ausblenden_An.Size = New System.Drawing.Size(33, 17)
        Me.rb_Auto_Ausblenden_An.TabIndex = 0
        Me.rb_Auto_Ausblenden_An.TabStop = True
        Me.rb_Auto_Ausblenden_An.Text = "An"
        Me.rb_Auto_Ausblenden_An.UseVisualStyleBackColor = True
        '
        'rb_Auto_Ausblenden_Aus
        '
        Me.rb_Auto_Ausblenden_Aus.AutoSize = True
        Me.rb_Auto_Ausblenden_Aus.Checked = True
        Me.rb_Auto_Ausblenden_Aus.Location = New System.Drawing.Point(12, 43)
        Me.rb_Auto_Ausblenden_Aus.Name = "rb_Auto_Ausblenden_Aus"
        Me.rb_Auto_Ausblenden_Aus.Size = New System.Drawing.Size(39, 17)
        Me.rb_Auto_Ausblenden_Aus.TabIndex = 1
        Me.rb_Auto_Ausblenden_Aus.TabStop = True
        Me.rb_Auto_Ausblenden_Aus.Text = "Aus"
        Me.rb_Auto_Ausblenden_Aus.UseVisualStyleBackColor = True
        '
        'ComboBox2
        '
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Items.AddRange(New Object() {"5", "10", "15", "20", "30", "60"})
        Me.ComboBox2.Location = New System.Drawing.Point(12, 68)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(60, 21)
        Me.ComboBox2.TabIndex = 2
        Me.ComboBox2.Text = "10"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(78, 71)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(49, 13)
        Me.Label21.TabIndex = 3
        Me.Label21.Text = "Sekunden"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.chb_Vorschau_vor_senden)
        Me.GroupBox5.Controls.Add(Me.rb_EMail_Abschalten)
        Me.GroupBox5.Controls.Add(Me.rb_EMail_Anschalten)
        Me.GroupBox5.Location = New System.Drawing.Point(264, 160)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(240, 100)
        Me.GroupBox5.TabIndex = 4
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "E-Mail senden"
        '
        'rb_EMail_Anschalten
        '
        Me.rb_EMail_Anschalten.AutoSize = True
        Me.rb_EMail_Anschalten.Location = New System.Drawing.Point(12, 20)
        Me.rb_EMail_Anschalten.Name = "rb_EMail_Anschalten"
        Me.rb_EMail_Anschalten.Size = New System.Drawing.Size(33, 17)
        Me.rb_EMail_Anschalten.TabIndex = 0
        Me.rb_EMail_Anschalten.TabStop = True
        Me.rb_EMail_Anschalten.Text = "An"
        Me.rb_EMail_Anschalten.UseVisualStyleBackColor = True
        '
        'rb_EMail_Abschalten
        '
        Me.rb_EMail_Abschalten.AutoSize = True
        Me.rb_EMail_Abschalten.Checked = True
        Me.rb_EMail_Abschalten.Location = New System.Drawing.Point(12, 43)
        Me.rb_EMail_Abschalten.Name = "rb_EMail_Abschalten"
        Me.rb_EMail_Abschalten.Size = New System.Drawing.Size(39, 17)
        Me.rb_EMail_Abschalten.TabIndex = 1
        Me.rb_EMail_Abschalten.TabStop = True
        Me.rb_EMail_Abschalten.Text = "Aus"
        Me.rb_EMail_Abschalten.UseVisualStyleBackColor = True
        '
        'chb_Vorschau_vor_senden
        '
        Me.chb_Vorschau_vor_senden.AutoSize = True
        Me.chb_Vorschau_vor_senden.Location = New System.Drawing.Point(12, 70)
        Me.chb_Vorschau_vor_senden.Name = "chb_Vorschau_vor_senden"
        Me.chb_Vorschau_vor_senden.Size = New System.Drawing.Size(127, 17)
        Me.chb_Vorschau_vor_senden.TabIndex = 2
        Me.chb_Vorschau_vor_senden.Text = "Vorschau vor senden"
        Me.chb_Vorschau_vor_senden.UseVisualStyleBackColor = True
        '
        'btn_Optionen_Zurück
        '
        Me.btn_Optionen_Zurück.Location = New System.Drawing.Point(409, 356)
        Me.btn_Optionen_Zurück.Name = "btn_Optionen_Zurück"
        Me.btn_Optionen_Zurück.Size = New System.Drawing.Size(95, 28)
        Me.btn_Optionen_Zurück.TabIndex = 5
        Me.btn_Optionen_Zurück.Text = "Zurück"
        Me.btn_Optionen_Zurück.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.btnDbZurück)
        Me.TabPage2.Controls.Add(Me.btn_Bearbeitung_freischalten)
        Me.TabPage2.Controls.Add(Me.GroupBox12)
        Me.TabPage2.Controls.Add(Me.btnDatenbearbeitung)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(512, 394)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Datenbank"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'btnDatenbearbeitung
        '
        Me.btnDatenbearbeitung.Location = New System.Drawing.Point(16, 16)
        Me.btnDatenbearbeitung.Name = "btnDatenbearbeitung"
        Me.btnDatenbearbeitung.Size = New System.Drawing.Size(200, 30)
        Me.btnDatenbearbeitung.TabIndex = 0
        Me.btnDatenbearbeitung.Text = "Datenbearbeitung"
        Me.btnDatenbearbeitung.UseVisualStyleBackColor = True
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.rb_DB_fuer_Einzelnutzer)
        Me.GroupBox12.Controls.Add(Me.rb_DB_fuer_alle_Benutzer)
        Me.GroupBox12.Location = New System.Drawing.Point(16, 62)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(300, 80)
        Me.GroupBox12.TabIndex = 1
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "Datenbank"
        '
        'rb_DB_fuer_alle_Benutzer
        '
        Me.rb_DB_fuer_alle_Benutzer.AutoSize = True
        Me.rb_DB_fuer_alle_Benutzer.Checked = True
        Me.rb_DB_fuer_alle_Benutzer.Enabled = False
        Me.rb_DB_fuer_alle_Benutzer.Location = New System.Drawing.Point(12, 22)
        Me.rb_DB_fuer_alle_Benutzer.Name = "rb_DB_fuer_alle_Benutzer"
        Me.rb_DB_fuer_alle_Benutzer.Size = New System.Drawing.Size(159, 17)
        Me.rb_DB_fuer_alle_Benutzer.TabIndex = 0
        Me.rb_DB_fuer_alle_Benutzer.TabStop = True
        Me.rb_DB_fuer_alle_Benutzer.Text = "Datenbank für alle Benutzer"
        Me.rb_DB_fuer_alle_Benutzer.UseVisualStyleBackColor = True
        '
        'rb_DB_fuer_Einzelnutzer
        '
        Me.rb_DB_fuer_Einzelnutzer.AutoSize = True
        Me.rb_DB_fuer_Einzelnutzer.Enabled = False
        Me.rb_DB_fuer_Einzelnutzer.Location = New System.Drawing.Point(12, 47)
        Me.rb_DB_fuer_Einzelnutzer.Name = "rb_DB_fuer_Einzelnutzer"
        Me.rb_DB_fuer_Einzelnutzer.Size = New System.Drawing.Size(175, 17)
        Me.rb_DB_fuer_Einzelnutzer.TabIndex = 1
        Me.rb_DB_fuer_Einzelnutzer.TabStop = True
        Me.rb_DB_fuer_Einzelnutzer.Text = "Datenbank für diesen Benutzer"
        Me.rb_DB_fuer_Einzelnutzer.UseVisualStyleBackColor = True
        '
        'btn_Bearbeitung_freischalten
        '
        Me.btn_Bearbeitung_freischalten.Location = New System.Drawing.Point(16, 150)
        Me.btn_Bearbeitung_freischalten.Name = "btn_Bearbeitung_freischalten"
        Me.btn_Bearbeitung_freischalten.Size = New System.Drawing.Size(200, 30)
        Me.btn_Bearbeitung_freischalten.TabIndex = 2
        Me.btn_Bearbeitung_freischalten.Text = "Bearbeitung Freischalten"
        Me.btn_Bearbeitung_freischalten.UseVisualStyleBackColor = True
        '
        'btnDbZurück
        '
        Me.btnDbZurück.Location = New System.Drawing.Point(409, 356)
        Me.btnDbZurück.Name = "btnDbZurück"
        Me.btnDbZurück.Size = New System.Drawing.Size(95, 28)
        Me.btnDbZurück.TabIndex = 3
        Me.btnDbZurück.Text = "Zurück"
        Me.btnDbZurück.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.btn_EA_zurück)
        Me.TabPage3.Controls.Add(Me.btn_DB_öffnen)
        Me.TabPage3.Controls.Add(Me.btn_DB_importieren)
        Me.TabPage3.Controls.Add(Me.btn_DB_exportieren)
        Me.TabPage3.Controls.Add(Me.btn_Log_drucken)
        Me.TabPage3.Controls.Add(Me.btn_Log_speichern)
        Me.TabPage3.Controls.Add(Me.btn_Log_öffnen)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(512, 394)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Ein-/Ausgabe"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'btn_Log_öffnen
        '
        Me.btn_Log_öffnen.Location = New System.Drawing.Point(16, 16)
        Me.btn_Log_öffnen.Name = "btn_Log_öffnen"
        Me.btn_Log_öffnen.Size = New System.Drawing.Size(200, 30)
        Me.btn_Log_öffnen.TabIndex = 0
        Me.btn_Log_öffnen.Text = "Logdatei öffnen"
        Me.btn_Log_öffnen.UseVisualStyleBackColor = True
        '
        'btn_Log_speichern
        '
        Me.btn_Log_speichern.Location = New System.Drawing.Point(16, 56)
        Me.btn_Log_speichern.Name = "btn_Log_speichern"
        Me.btn_Log_speichern.Size = New System.Drawing.Size(200, 30)
        Me.btn_Log_speichern.TabIndex = 1
        Me.btn_Log_speichern.Text = "Logdatei speichern"
        Me.btn_Log_speichern.UseVisualStyleBackColor = True
        '
        'btn_Log_drucken
        '
        Me.btn_Log_drucken.Location = New System.Drawing.Point(16, 96)
        Me.btn_Log_drucken.Name = "btn_Log_drucken"
        Me.btn_Log_drucken.Size = New System.Drawing.Size(200, 30)
        Me.btn_Log_drucken.TabIndex = 2
        Me.btn_Log_drucken.Text = "Logdatei drucken"
        Me.btn_Log_drucken.UseVisualStyleBackColor = True
        '
        'btn_DB_exportieren
        '
        Me.btn_DB_exportieren.Location = New System.Drawing.Point(250, 16)
        Me.btn_DB_exportieren.Name = "btn_DB_exportieren"
        Me.btn_DB_exportieren.Size = New System.Drawing.Size(200, 30)
        Me.btn_DB_exportieren.TabIndex = 3
        Me.btn_DB_exportieren.Text = "Datenbank exportieren"
        Me.btn_DB_exportieren.UseVisualStyleBackColor = True
        '
        'btn_DB_importieren
        '
        Me.btn_DB_importieren.Location = New System.Drawing.Point(250, 56)
        Me.btn_DB_importieren.Name = "btn_DB_importieren"
        Me.btn_DB_importieren.Size = New System.Drawing.Size(200, 30)
        Me.btn_DB_importieren.TabIndex = 4
        Me.btn_DB_importieren.Text = "Datenbank importieren"
        Me.btn_DB_importieren.UseVisualStyleBackColor = True
        '
        'btn_DB_öffnen
        '
        Me.btn_DB_öffnen.Location = New System.Drawing.Point(250, 96)
        Me.btn_DB_öffnen.Name = "btn_DB_öffnen"
        Me.btn_DB_öffnen.Size = New System.Drawing.Size(200, 30)
        Me.btn_DB_öffnen.TabIndex = 5
        Me.btn_DB_öffnen.Text = "Datenbank öffnen"
        Me.btn_DB_öffnen.UseVisualStyleBackColor = True
        '
        'btn_EA_zurück
        '
        Me.btn_EA_zurück.Location = New System.Drawing.Point(409, 356)
        Me.btn_EA_zurück.Name = "btn_EA_zurück"
        Me.btn_EA_zurück.Size = New System.Drawing.Size(95, 28)
        Me.btn_EA_zurück.TabIndex = 6
        Me.btn_EA_zurück.Text = "Zurück"
        Me.btn_EA_zurück.UseVisualStyleBackColor = True
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.btn_EMail_zurück)
        Me.TabPage4.Controls.Add(Me.btn_Übernehmen)
        Me.TabPage4.Controls.Add(Me.TextBox7)
        Me.TabPage4.Controls.Add(Me.Label6)
        Me.TabPage4.Controls.Add(Me.TextBox6)
        Me.TabPage4.Controls.Add(Me.Label5)
        Me.TabPage4.Controls.Add(Me.TextBox5)
        Me.TabPage4.Controls.Add(Me.Label4)
        Me.TabPage4.Controls.Add(Me.TextBox4)
        Me.TabPage4.Controls.Add(Me.Label3)
        Me.TabPage4.Controls.Add(Me.TextBox3)
        Me.TabPage4.Controls.Add(Me.Label2)
        Me.TabPage4.Controls.Add(Me.TextBox2)
        Me.TabPage4.Controls.Add(Me.Label1)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(512, 394)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "E-Mail"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(16, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(64, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "SMTP-Server"
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(120, 16)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(280, 20)
        Me.TextBox2.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(16, 45)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(45, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Benutzer"
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(120, 42)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(280, 20)
        Me.TextBox3.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(16, 71)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(48, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Passwort"
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(120, 68)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TextBox4.Size = New System.Drawing.Size(280, 20)
        Me.TextBox4.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(16, 97)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(21, 13)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Port"
        '
        'TextBox5
        '
        Me.TextBox5.Location = New System.Drawing.Point(120, 94)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(280, 20)
        Me.TextBox5.TabIndex = 7
        Me.TextBox5.Text = "25"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(16, 123)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(47, 13)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Absender"
        '
        'TextBox6
        '
        Me.TextBox6.Location = New System.Drawing.Point(120, 120)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(280, 20)
        Me.TextBox6.TabIndex = 9
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(16, 149)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(35, 13)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "Betreff"
        '
        'TextBox7
        '
        Me.TextBox7.Location = New System.Drawing.Point(120, 146)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(280, 20)
        Me.TextBox7.TabIndex = 11
        '
        'btn_Übernehmen
        '
        Me.btn_Übernehmen.Location = New System.Drawing.Point(120, 182)
        Me.btn_Übernehmen.Name = "btn_Übernehmen"
        Me.btn_Übernehmen.Size = New System.Drawing.Size(120, 28)
        Me.btn_Übernehmen.TabIndex = 12
        Me.btn_Übernehmen.Text = "Übernehmen"
        Me.btn_Übernehmen.UseVisualStyleBackColor = True
        '
        'btn_EMail_zurück
        '
        Me.btn_EMail_zurück.Location = New System.Drawing.Point(409, 356)
        Me.btn_EMail_zurück.Name = "btn_EMail_zurück"
        Me.btn_EMail_zurück.Size = New System.Drawing.Size(95, 28)
        Me.btn_EMail_zurück.TabIndex = 13
        Me.btn_EMail_zurück.Text = "Zurück"
        Me.btn_EMail_zurück.UseVisualStyleBackColor = True
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.btn_Zurück_PW)
        Me.TabPage5.Controls.Add(Me.GroupBox6)
        Me.TabPage5.Controls.Add(Me.GroupBox4)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(512, 394)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Passwort"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.rb_Administratorpasswort_aendern)
        Me.GroupBox4.Controls.Add(Me.rb_Benutzerpasswort_aendern)
        Me.GroupBox4.Location = New System.Drawing.Point(16, 16)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(480, 50)
        Me.GroupBox4.TabIndex = 0
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Passwort ändern"
        '
        'rb_Benutzerpasswort_aendern
        '
        Me.rb_Benutzerpasswort_aendern.AutoSize = True
        Me.rb_Benutzerpasswort_aendern.Location = New System.Drawing.Point(12, 20)
        Me.rb_Benutzerpasswort_aendern.Name = "rb_Benutzerpasswort_aendern"
        Me.rb_Benutzerpasswort_aendern.Size = New System.Drawing.Size(150, 17)
        Me.rb_Benutzerpasswort_aendern.TabIndex = 0
        Me.rb_Benutzerpasswort_aendern.TabStop = True
        Me.rb_Benutzerpasswort_aendern.Text = "Benutzerpasswort ändern"
        Me.rb_Benutzerpasswort_aendern.UseVisualStyleBackColor = True
        '
        'rb_Administratorpasswort_aendern
        '
        Me.rb_Administratorpasswort_aendern.AutoSize = True
        Me.rb_Administratorpasswort_aendern.Location = New System.Drawing.Point(220, 20)
        Me.rb_Administratorpasswort_aendern.Name = "rb_Administratorpasswort_aendern"
        Me.rb_Administratorpasswort_aendern.Size = New System.Drawing.Size(171, 17)
        Me.rb_Administratorpasswort_aendern.TabIndex = 1
        Me.rb_Administratorpasswort_aendern.TabStop = True
        Me.rb_Administratorpasswort_aendern.Text = "Administratorpasswort ändern"
        Me.rb_Administratorpasswort_aendern.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.btn_Abbruch_PW)
        Me.GroupBox6.Controls.Add(Me.btn_OK_PW)
        Me.GroupBox6.Controls.Add(Me.tb_Passwortwiederholung)
        Me.GroupBox6.Controls.Add(Me.Label10)
        Me.GroupBox6.Controls.Add(Me.tb_neues_Passwort)
        Me.GroupBox6.Controls.Add(Me.Label9)
        Me.GroupBox6.Controls.Add(Me.tb_altes_Passwort)
        Me.GroupBox6.Controls.Add(Me.Label8)
        Me.GroupBox6.Enabled = False
        Me.GroupBox6.Location = New System.Drawing.Point(16, 76)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(480, 190)
        Me.GroupBox6.TabIndex = 1
        Me.GroupBox6.TabStop = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(12, 22)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(120, 13)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "altes Benutzerpasswort"
        '
        'tb_altes_Passwort
        '
        Me.tb_altes_Passwort.Location = New System.Drawing.Point(12, 38)
        Me.tb_altes_Passwort.Name = "tb_altes_Passwort"
        Me.tb_altes_Passwort.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.tb_altes_Passwort.Size = New System.Drawing.Size(250, 20)
        Me.tb_altes_Passwort.TabIndex = 1
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(12, 68)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(126, 13)
        Me.Label9.TabIndex = 2
        Me.Label9.Text = "neues Benutzerpasswort"
        '
        'tb_neues_Passwort
        '
        Me.tb_neues_Passwort.Location = New System.Drawing.Point(12, 84)
        Me.tb_neues_Passwort.Name = "tb_neues_Passwort"
        Me.tb_neues_Passwort.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.tb_neues_Passwort.Size = New System.Drawing.Size(250, 20)
        Me.tb_neues_Passwort.TabIndex = 3
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(12, 114)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(195, 13)
        Me.Label10.TabIndex = 4
        Me.Label10.Text = "Wiederholung neues Benutzerpasswort"
        '
        'tb_Passwortwiederholung
        '
        Me.tb_Passwortwiederholung.Location = New System.Drawing.Point(12, 130)
        Me.tb_Passwortwiederholung.Name = "tb_Passwortwiederholung"
        Me.tb_Passwortwiederholung.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.tb_Passwortwiederholung.Size = New System.Drawing.Size(250, 20)
        Me.tb_Passwortwiederholung.TabIndex = 5
        '
        'btn_OK_PW
        '
        Me.btn_OK_PW.Location = New System.Drawing.Point(280, 150)
        Me.btn_OK_PW.Name = "btn_OK_PW"
        Me.btn_OK_PW.Size = New System.Drawing.Size(90, 28)
        Me.btn_OK_PW.TabIndex = 6
        Me.btn_OK_PW.Text = "OK"
        Me.btn_OK_PW.UseVisualStyleBackColor = True
        '
        'btn_Abbruch_PW
        '
        Me.btn_Abbruch_PW.Location = New System.Drawing.Point(376, 150)
        Me.btn_Abbruch_PW.Name = "btn_Abbruch_PW"
        Me.btn_Abbruch_PW.Size = New System.Drawing.Size(90, 28)
        Me.btn_Abbruch_PW.TabIndex = 7
        Me.btn_Abbruch_PW.Text = "Abbruch"
        Me.btn_Abbruch_PW.UseVisualStyleBackColor = True
        '
        'btn_Zurück_PW
        '
        Me.btn_Zurück_PW.Location = New System.Drawing.Point(409, 356)
        Me.btn_Zurück_PW.Name = "btn_Zurück_PW"
        Me.btn_Zurück_PW.Size = New System.Drawing.Size(95, 28)
        Me.btn_Zurück_PW.TabIndex = 2
        Me.btn_Zurück_PW.Text = "Zurück"
        Me.btn_Zurück_PW.UseVisualStyleBackColor = True
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.btn_zurück_Info)
        Me.TabPage6.Controls.Add(Me.btn_Hilfe)
        Me.TabPage6.Controls.Add(Me.PictureBox2)
        Me.TabPage6.Controls.Add(Me.PictureBox1)
        Me.TabPage6.Controls.Add(Me.btn_Systemf_starten)
        Me.TabPage6.Controls.Add(Me.ComboBox1)
        Me.TabPage6.Controls.Add(Me.GroupBox10)
        Me.TabPage6.Controls.Add(Me.GroupBox7)
        Me.TabPage6.Controls.Add(Me.GroupBox9)
        Me.TabPage6.Controls.Add(Me.Label12)
        Me.TabPage6.Controls.Add(Me.GroupBox8)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Size = New System.Drawing.Size(512, 394)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "Info"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.Label13)
        Me.GroupBox8.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(300, 45)
        Me.GroupBox8.TabIndex = 0
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Programm"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(12, 20)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(37, 13)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "Version"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(14, 60)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(47, 13)
        Me.Label12.TabIndex = 1
        Me.Label12.Text = "Copyright"
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.Label15)
        Me.GroupBox9.Controls.Add(Me.Label17)
        Me.GroupBox9.Controls.Add(Me.Label14)
        Me.GroupBox9.Controls.Add(Me.Label16)
        Me.GroupBox9.Location = New System.Drawing.Point(8, 82)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(300, 65)
        Me.GroupBox9.TabIndex = 2
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Rechner / Benutzer"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(12, 20)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(43, 13)
        Me.Label16.TabIndex = 0
        Me.Label16.Text = "Rechner:"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(80, 20)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(68, 13)
        Me.Label14.TabIndex = 1
        Me.Label14.Text = "Rechnername"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(12, 42)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(47, 13)
        Me.Label17.TabIndex = 2
        Me.Label17.Text = "Benutzer:"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(80, 42)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(72, 13)
        Me.Label15.TabIndex = 3
        Me.Label15.Text = "Benutzername"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Label11)
        Me.GroupBox7.Controls.Add(Me.Label7)
        Me.GroupBox7.Location = New System.Drawing.Point(320, 8)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(184, 45)
        Me.GroupBox7.TabIndex = 3
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Logdatei (KB)"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(12, 20)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(7, 13)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "0"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(120, 20)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(13, 13)
        Me.Label11.TabIndex = 1
        Me.Label11.Text = "KB"
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.Label18)
        Me.GroupBox10.Controls.Add(Me.btn_Update)
        Me.GroupBox10.Location = New System.Drawing.Point(320, 60)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(184, 87)
        Me.GroupBox10.TabIndex = 4
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "Update"
        '
        'btn_Update
        '
        Me.btn_Update.Location = New System.Drawing.Point(12, 20)
        Me.btn_Update.Name = "btn_Update"
        Me.btn_Update.Size = New System.Drawing.Size(90, 28)
        Me.btn_Update.TabIndex = 0
        Me.btn_Update.Text = "Update"
        Me.btn_Update.UseVisualStyleBackColor = True
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(12, 60)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(128, 13)
        Me.Label18.TabIndex = 1
        Me.Label18.Text = "Manuelles Update starten"
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(8, 166)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(260, 21)
        Me.ComboBox1.TabIndex = 5
        '
        'btn_Systemf_starten
        '
        Me.btn_Systemf_starten.Location = New System.Drawing.Point(276, 164)
        Me.btn_Systemf_starten.Name = "btn_Systemf_starten"
        Me.btn_Systemf_starten.Size = New System.Drawing.Size(90, 25)
        Me.btn_Systemf_starten.TabIndex = 6
        Me.btn_Systemf_starten.Text = "Ausführen"
        Me.btn_Systemf_starten.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(380, 160)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox1.TabIndex = 7
        Me.PictureBox1.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Location = New System.Drawing.Point(420, 160)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox2.TabIndex = 8
        Me.PictureBox2.TabStop = False
        '
        'btn_Hilfe
        '
        Me.btn_Hilfe.Location = New System.Drawing.Point(308, 356)
        Me.btn_Hilfe.Name = "btn_Hilfe"
        Me.btn_Hilfe.Size = New System.Drawing.Size(95, 28)
        Me.btn_Hilfe.TabIndex = 9
        Me.btn_Hilfe.Text = "Hilfe"
        Me.btn_Hilfe.UseVisualStyleBackColor = True
        '
        'btn_zurück_Info
        '
        Me.btn_zurück_Info.Location = New System.Drawing.Point(409, 356)
        Me.btn_zurück_Info.Name = "btn_zurück_Info"
        Me.btn_zurück_Info.Size = New System.Drawing.Size(95, 28)
        Me.btn_zurück_Info.TabIndex = 10
        Me.btn_zurück_Info.Text = "Zurück"
        Me.btn_zurück_Info.UseVisualStyleBackColor = True
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.btnZurueck_Voreinstellung)
        Me.TabPage7.Controls.Add(Me.TextBox10)
        Me.TabPage7.Controls.Add(Me.Label19)
        Me.TabPage7.Controls.Add(Me.btnSoundStop)
        Me.TabPage7.Controls.Add(Me.btnSoundStart)
        Me.TabPage7.Controls.Add(Me.btnSoundwahl)
        Me.TabPage7.Controls.Add(Me.TextBox11)
        Me.TabPage7.Controls.Add(Me.Label20)
        Me.TabPage7.Location = New System.Drawing.Point(4, 22)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage7.Size = New System.Drawing.Size(512, 394)
        Me.TabPage7.TabIndex = 6
        Me.TabPage7.Text = "Voreinstellungen"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(16, 19)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(55, 13)
        Me.Label20.TabIndex = 0
        Me.Label20.Text = "Sounddatei"
        '
        'TextBox11
        '
        Me.TextBox11.Location = New System.Drawing.Point(100, 16)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(300, 20)
        Me.TextBox11.TabIndex = 1
        '
        'btnSoundwahl
        '
        Me.btnSoundwahl.Location = New System.Drawing.Point(406, 14)
        Me.btnSoundwahl.Name = "btnSoundwahl"
        Me.btnSoundwahl.Size = New System.Drawing.Size(30, 23)
        Me.btnSoundwahl.TabIndex = 2
        Me.btnSoundwahl.Text = "..."
        Me.btnSoundwahl.UseVisualStyleBackColor = True
        '
        'btnSoundStart
        '
        Me.btnSoundStart.Location = New System.Drawing.Point(100, 44)
        Me.btnSoundStart.Name = "btnSoundStart"
        Me.btnSoundStart.Size = New System.Drawing.Size(75, 25)
        Me.btnSoundStart.TabIndex = 3
        Me.btnSoundStart.Text = "Start"
        Me.btnSoundStart.UseVisualStyleBackColor = True
        '
        'btnSoundStop
        '
        Me.btnSoundStop.Location = New System.Drawing.Point(181, 44)
        Me.btnSoundStop.Name = "btnSoundStop"
        Me.btnSoundStop.Size = New System.Drawing.Size(75, 25)
        Me.btnSoundStop.TabIndex = 4
        Me.btnSoundStop.Text = "Stop"
        Me.btnSoundStop.UseVisualStyleBackColor = True
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(16, 90)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(49, 13)
        Me.Label19.TabIndex = 5
        Me.Label19.Text = "Sonstiges"
        '
        'TextBox10
        '
        Me.TextBox10.Location = New System.Drawing.Point(100, 87)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(300, 20)
        Me.TextBox10.TabIndex = 6
        '
        'btnZurueck_Voreinstellung
        '
        Me.btnZurueck_Voreinstellung.Location = New System.Drawing.Point(409, 356)
        Me.btnZurueck_Voreinstellung.Name = "btnZurueck_Voreinstellung"
        Me.btnZurueck_Voreinstellung.Size = New System.Drawing.Size(95, 28)
        Me.btnZurueck_Voreinstellung.TabIndex = 7
        Me.btnZurueck_Voreinstellung.Text = "Zurück"
        Me.btnZurueck_Voreinstellung.UseVisualStyleBackColor = True
        '
        'PrintDocument1
        '
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.Visible = False
        '
        'PageSetupDialog1
        '
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'GebDataSet
        '
        Me.GebDataSet.DataSetName = "GebDataSet"
        Me.GebDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'PasswortBindingSource
        '
        Me.PasswortBindingSource.DataMember = "Passwort"
        Me.PasswortBindingSource.DataSource = Me.GebDataSet
        '
        'PasswortTableAdapter
        '
        Me.PasswortTableAdapter.ClearBeforeFill = True
        '
        'TableAdapterManager
        '
        Me.TableAdapterManager.BackupDataSetBeforeUpdate = False
        Me.TableAdapterManager.GeburtstagTableAdapter = Nothing
        Me.TableAdapterManager.PasswortTableAdapter = Me.PasswortTableAdapter
        Me.TableAdapterManager.UpdateOrder = Geb_Check.GebDataSetTableAdapters.TableAdapterManager.UpdateOrderOption.InsertUpdateDelete
        '
        'Optionen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(520, 420)
        Me.Controls.Add(Me.TabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.Name = "Optionen"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Optionen"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage7.ResumeLayout(False)
        Me.TabPage7.PerformLayout()
        CType(Me.GebDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PasswortBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents rb_EMail_Abschalten As System.Windows.Forms.RadioButton
    Friend WithEvents rb_EMail_Anschalten As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents rb_Auto_Ausblenden_Aus As System.Windows.Forms.RadioButton
    Friend WithEvents rb_Auto_Ausblenden_An As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents rb_ohne_Sound As System.Windows.Forms.RadioButton
    Friend WithEvents rb_Mit_Sound As System.Windows.Forms.RadioButton
    Friend WithEvents btn_Optionen_Zurück As System.Windows.Forms.Button
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents btn_DB_importieren As System.Windows.Forms.Button
    Friend WithEvents btn_Log_speichern As System.Windows.Forms.Button
    Friend WithEvents btn_DB_öffnen As System.Windows.Forms.Button
    Friend WithEvents btn_Log_drucken As System.Windows.Forms.Button
    Friend WithEvents btn_DB_exportieren As System.Windows.Forms.Button
    Friend WithEvents btn_Log_öffnen As System.Windows.Forms.Button
    Friend WithEvents btn_EA_zurück As System.Windows.Forms.Button
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents PageSetupDialog1 As System.Windows.Forms.PageSetupDialog
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents btnDatenbearbeitung As System.Windows.Forms.Button
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btn_Übernehmen As System.Windows.Forms.Button
    Friend WithEvents btn_EMail_zurück As System.Windows.Forms.Button
    Friend WithEvents btnDbZurück As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rb_Alles_anzeigen As System.Windows.Forms.RadioButton
    Friend WithEvents rb_nur_Privat As System.Windows.Forms.RadioButton
    Friend WithEvents rb_nur_Dienstlich As System.Windows.Forms.RadioButton
    Friend WithEvents chb_Status_beibehalten As System.Windows.Forms.CheckBox
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents GebDataSet As Geb_Check.GebDataSet
    Friend WithEvents PasswortBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents PasswortTableAdapter As Geb_Check.GebDataSetTableAdapters.PasswortTableAdapter
    Friend WithEvents TableAdapterManager As Geb_Check.GebDataSetTableAdapters.TableAdapterManager
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents rb_Administratorpasswort_aendern As System.Windows.Forms.RadioButton
    Friend WithEvents rb_Benutzerpasswort_aendern As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
End Class
