<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Datenbearbeitung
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
        Dim PrivatLabel As System.Windows.Forms.Label
        Dim E_Mail_sendenLabel As System.Windows.Forms.Label
        Dim E_Mail_AdresseLabel As System.Windows.Forms.Label
        Dim GeburtsdatumLabel As System.Windows.Forms.Label
        Dim NachnameLabel As System.Windows.Forms.Label
        Dim VornameLabel As System.Windows.Forms.Label
        Dim Tel_beruflichLabel As System.Windows.Forms.Label
        Dim Mobiles_TelLabel As System.Windows.Forms.Label
        Dim Tel_privatLabel As System.Windows.Forms.Label
        Dim PLZLabel As System.Windows.Forms.Label
        Dim OrtLabel As System.Windows.Forms.Label
        Dim StraßeLabel As System.Windows.Forms.Label
        Dim HNrLabel As System.Windows.Forms.Label
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Datenbearbeitung))
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.btn_Datensatz_speichern = New System.Windows.Forms.Button()
        Me.btn_Suchen = New System.Windows.Forms.Button()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.btn_Zurück = New System.Windows.Forms.Button()
        Me.GeburtstagDataGridView = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.E_Mail_Adresse = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.E_Mail_senden = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GeburtstagBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.GebDataSet = New Geb_Check.GebDataSet()
        Me.GeburtstagBindingNavigator = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.BindingNavigatorAddNewItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorCountItem = New System.Windows.Forms.ToolStripLabel()
        Me.BindingNavigatorDeleteItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMoveFirstItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMovePreviousItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.BindingNavigatorPositionItem = New System.Windows.Forms.ToolStripTextBox()
        Me.BindingNavigatorSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.BindingNavigatorMoveNextItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMoveLastItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.GeburtstagBindingNavigatorSaveItem = New System.Windows.Forms.ToolStripButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Tel_beruflichTextBox = New System.Windows.Forms.TextBox()
        Me.Mobiles_TelTextBox = New System.Windows.Forms.TextBox()
        Me.Tel_privatTextBox = New System.Windows.Forms.TextBox()
        Me.PLZTextBox = New System.Windows.Forms.TextBox()
        Me.OrtTextBox = New System.Windows.Forms.TextBox()
        Me.StraßeTextBox = New System.Windows.Forms.TextBox()
        Me.HNrTextBox = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.GeburtsdatumDateTimePicker = New System.Windows.Forms.DateTimePicker()
        Me.NachnameTextBox = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.VornameTextBox = New System.Windows.Forms.TextBox()
        Me.PrivatComboBox = New System.Windows.Forms.ComboBox()
        Me.E_Mail_AdresseTextBox = New System.Windows.Forms.TextBox()
        Me.E_Mail_sendenComboBox = New System.Windows.Forms.ComboBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.btn_Neuer_Datensatz = New System.Windows.Forms.Button()
        Me.GeburtstagTableAdapter = New Geb_Check.GebDataSetTableAdapters.GeburtstagTableAdapter()
        Me.TableAdapterManager = New Geb_Check.GebDataSetTableAdapters.TableAdapterManager()
        Me.btn_Datensatz_löschen = New System.Windows.Forms.Button()
        PrivatLabel = New System.Windows.Forms.Label()
        E_Mail_sendenLabel = New System.Windows.Forms.Label()
        E_Mail_AdresseLabel = New System.Windows.Forms.Label()
        GeburtsdatumLabel = New System.Windows.Forms.Label()
        NachnameLabel = New System.Windows.Forms.Label()
        VornameLabel = New System.Windows.Forms.Label()
        Tel_beruflichLabel = New System.Windows.Forms.Label()
        Mobiles_TelLabel = New System.Windows.Forms.Label()
        Tel_privatLabel = New System.Windows.Forms.Label()
        PLZLabel = New System.Windows.Forms.Label()
        OrtLabel = New System.Windows.Forms.Label()
        StraßeLabel = New System.Windows.Forms.Label()
        HNrLabel = New System.Windows.Forms.Label()
        CType(Me.GeburtstagDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GeburtstagBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GebDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GeburtstagBindingNavigator, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GeburtstagBindingNavigator.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PrivatLabel
        '
        PrivatLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        PrivatLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        PrivatLabel.Location = New System.Drawing.Point(31, 141)
        PrivatLabel.Name = "PrivatLabel"
        PrivatLabel.Size = New System.Drawing.Size(132, 26)
        PrivatLabel.TabIndex = 28
        PrivatLabel.Text = "Privat:"
        '
        'E_Mail_sendenLabel
        '
        E_Mail_sendenLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        E_Mail_sendenLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        E_Mail_sendenLabel.Location = New System.Drawing.Point(31, 178)
        E_Mail_sendenLabel.Name = "E_Mail_sendenLabel"
        E_Mail_sendenLabel.Size = New System.Drawing.Size(132, 26)
        E_Mail_sendenLabel.TabIndex = 27
        E_Mail_sendenLabel.Text = "E Mail senden:"
        '
        'E_Mail_AdresseLabel
        '
        E_Mail_AdresseLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        E_Mail_AdresseLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        E_Mail_AdresseLabel.Location = New System.Drawing.Point(31, 215)
        E_Mail_AdresseLabel.Name = "E_Mail_AdresseLabel"
        E_Mail_AdresseLabel.Size = New System.Drawing.Size(132, 26)
        E_Mail_AdresseLabel.TabIndex = 26
        E_Mail_AdresseLabel.Text = "E Mail Adresse:"
        '
        'GeburtsdatumLabel
        '
        GeburtsdatumLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        GeburtsdatumLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GeburtsdatumLabel.Location = New System.Drawing.Point(31, 104)
        GeburtsdatumLabel.Name = "GeburtsdatumLabel"
        GeburtsdatumLabel.Size = New System.Drawing.Size(132, 26)
        GeburtsdatumLabel.TabIndex = 4
        GeburtsdatumLabel.Text = "Geburtsdatum:"
        '
        'NachnameLabel
        '
        NachnameLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        NachnameLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        NachnameLabel.Location = New System.Drawing.Point(31, 67)
        NachnameLabel.Name = "NachnameLabel"
        NachnameLabel.Size = New System.Drawing.Size(132, 26)
        NachnameLabel.TabIndex = 2
        NachnameLabel.Text = "Nachname:"
        '
        'VornameLabel
        '
        VornameLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        VornameLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        VornameLabel.Location = New System.Drawing.Point(31, 30)
        VornameLabel.Name = "VornameLabel"
        VornameLabel.Size = New System.Drawing.Size(132, 26)
        VornameLabel.TabIndex = 0
        VornameLabel.Text = "Vorname:"
        VornameLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Tel_beruflichLabel
        '
        Tel_beruflichLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Tel_beruflichLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Tel_beruflichLabel.Location = New System.Drawing.Point(401, 213)
        Tel_beruflichLabel.Name = "Tel_beruflichLabel"
        Tel_beruflichLabel.Size = New System.Drawing.Size(132, 26)
        Tel_beruflichLabel.TabIndex = 50
        Tel_beruflichLabel.Text = "Tel/beruflich:"
        Tel_beruflichLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Mobiles_TelLabel
        '
        Mobiles_TelLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Mobiles_TelLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Mobiles_TelLabel.Location = New System.Drawing.Point(401, 176)
        Mobiles_TelLabel.Name = "Mobiles_TelLabel"
        Mobiles_TelLabel.Size = New System.Drawing.Size(132, 26)
        Mobiles_TelLabel.TabIndex = 48
        Mobiles_TelLabel.Text = "Mobiles Tel:"
        Mobiles_TelLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Tel_privatLabel
        '
        Tel_privatLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Tel_privatLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Tel_privatLabel.Location = New System.Drawing.Point(401, 139)
        Tel_privatLabel.Name = "Tel_privatLabel"
        Tel_privatLabel.Size = New System.Drawing.Size(132, 26)
        Tel_privatLabel.TabIndex = 46
        Tel_privatLabel.Text = "Tel/privat:"
        Tel_privatLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PLZLabel
        '
        PLZLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        PLZLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        PLZLabel.Location = New System.Drawing.Point(401, 28)
        PLZLabel.Name = "PLZLabel"
        PLZLabel.Size = New System.Drawing.Size(132, 26)
        PLZLabel.TabIndex = 38
        PLZLabel.Text = "PLZ:"
        PLZLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OrtLabel
        '
        OrtLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        OrtLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        OrtLabel.Location = New System.Drawing.Point(401, 65)
        OrtLabel.Name = "OrtLabel"
        OrtLabel.Size = New System.Drawing.Size(132, 26)
        OrtLabel.TabIndex = 40
        OrtLabel.Text = "Ort:"
        OrtLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'StraßeLabel
        '
        StraßeLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        StraßeLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        StraßeLabel.Location = New System.Drawing.Point(401, 102)
        StraßeLabel.Name = "StraßeLabel"
        StraßeLabel.Size = New System.Drawing.Size(132, 26)
        StraßeLabel.TabIndex = 42
        StraßeLabel.Text = "Straße:"
        StraßeLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'HNrLabel
        '
        HNrLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        HNrLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        HNrLabel.Location = New System.Drawing.Point(756, 102)
        HNrLabel.Name = "HNrLabel"
        HNrLabel.Size = New System.Drawing.Size(47, 26)
        HNrLabel.TabIndex = 44
        HNrLabel.Text = "HNr:"
        HNrLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btn_Datensatz_speichern
        '
        Me.btn_Datensatz_speichern.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Datensatz_speichern.Image = CType(resources.GetObject("btn_Datensatz_speichern.Image"), System.Drawing.Image)
        Me.btn_Datensatz_speichern.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_Datensatz_speichern.Location = New System.Drawing.Point(865, 786)
        Me.btn_Datensatz_speichern.Name = "btn_Datensatz_speichern"
        Me.btn_Datensatz_speichern.Size = New System.Drawing.Size(289, 47)
        Me.btn_Datensatz_speichern.TabIndex = 39
        Me.btn_Datensatz_speichern.Text = "Speichern"
        Me.btn_Datensatz_speichern.UseVisualStyleBackColor = True
        '
        'btn_Suchen
        '
        Me.btn_Suchen.Enabled = False
        Me.btn_Suchen.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Suchen.Image = CType(resources.GetObject("btn_Suchen.Image"), System.Drawing.Image)
        Me.btn_Suchen.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_Suchen.Location = New System.Drawing.Point(862, 603)
        Me.btn_Suchen.Name = "btn_Suchen"
        Me.btn_Suchen.Size = New System.Drawing.Size(289, 47)
        Me.btn_Suchen.TabIndex = 38
        Me.btn_Suchen.Text = "Suchen"
        Me.btn_Suchen.UseVisualStyleBackColor = True
        '
        'TextBox1
        '
        Me.TextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(865, 575)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(289, 26)
        Me.TextBox1.TabIndex = 37
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox1.Location = New System.Drawing.Point(865, 550)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(278, 22)
        Me.CheckBox1.TabIndex = 36
        Me.CheckBox1.Text = "Tabelle zur Bearbeitung freigeben"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'btn_Zurück
        '
        Me.btn_Zurück.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Zurück.Image = CType(resources.GetObject("btn_Zurück.Image"), System.Drawing.Image)
        Me.btn_Zurück.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_Zurück.Location = New System.Drawing.Point(865, 842)
        Me.btn_Zurück.Name = "btn_Zurück"
        Me.btn_Zurück.Size = New System.Drawing.Size(289, 47)
        Me.btn_Zurück.TabIndex = 35
        Me.btn_Zurück.Text = "Zurück"
        Me.btn_Zurück.UseVisualStyleBackColor = True
        '
        'GeburtstagDataGridView
        '
        Me.GeburtstagDataGridView.AllowUserToAddRows = False
        Me.GeburtstagDataGridView.AllowUserToOrderColumns = True
        Me.GeburtstagDataGridView.AutoGenerateColumns = False
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GeburtstagDataGridView.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle8
        Me.GeburtstagDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GeburtstagDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn6, Me.DataGridViewTextBoxColumn7, Me.DataGridViewTextBoxColumn8, Me.DataGridViewTextBoxColumn9, Me.DataGridViewTextBoxColumn10, Me.DataGridViewTextBoxColumn11, Me.DataGridViewTextBoxColumn13, Me.E_Mail_Adresse, Me.E_Mail_senden})
        Me.GeburtstagDataGridView.DataSource = Me.GeburtstagBindingSource
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GeburtstagDataGridView.DefaultCellStyle = DataGridViewCellStyle2
        Me.GeburtstagDataGridView.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.GeburtstagDataGridView.Location = New System.Drawing.Point(3, 24)
        Me.GeburtstagDataGridView.MultiSelect = False
        Me.GeburtstagDataGridView.Name = "GeburtstagDataGridView"
        Me.GeburtstagDataGridView.ReadOnly = True
        Me.GeburtstagDataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GeburtstagDataGridView.Size = New System.Drawing.Size(1156, 501)
        Me.GeburtstagDataGridView.TabIndex = 33
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "Nr"
        Me.DataGridViewTextBoxColumn1.HeaderText = "Nr"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Visible = False
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "Nachname"
        Me.DataGridViewTextBoxColumn2.HeaderText = "Nachname"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "Vorname"
        Me.DataGridViewTextBoxColumn3.HeaderText = "Vorname"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "Geburtsdatum"
        Me.DataGridViewTextBoxColumn4.HeaderText = "Geburtsdatum"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "PLZ"
        Me.DataGridViewTextBoxColumn5.HeaderText = "PLZ"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Width = 50
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "Ort"
        Me.DataGridViewTextBoxColumn6.HeaderText = "Ort"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "Straße"
        Me.DataGridViewTextBoxColumn7.HeaderText = "Straße"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "HNr"
        Me.DataGridViewTextBoxColumn8.HeaderText = "HNr"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Width = 35
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.DataPropertyName = "Tel/privat"
        Me.DataGridViewTextBoxColumn9.HeaderText = "Tel/privat"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Width = 90
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.DataPropertyName = "Tel/beruflich"
        Me.DataGridViewTextBoxColumn10.HeaderText = "Tel/beruflich"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.DataPropertyName = "Mobiles Tel"
        Me.DataGridViewTextBoxColumn11.HeaderText = "Mobiles Tel"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.Width = 95
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.DataPropertyName = "Privat"
        Me.DataGridViewTextBoxColumn13.HeaderText = "Privat"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        Me.DataGridViewTextBoxColumn13.Width = 40
        '
        'E_Mail_Adresse
        '
        Me.E_Mail_Adresse.DataPropertyName = "E_Mail_Adresse"
        Me.E_Mail_Adresse.HeaderText = "E_Mail_Adresse"
        Me.E_Mail_Adresse.Name = "E_Mail_Adresse"
        Me.E_Mail_Adresse.ReadOnly = True
        '
        'E_Mail_senden
        '
        Me.E_Mail_senden.DataPropertyName = "E_Mail_senden"
        Me.E_Mail_senden.HeaderText = "E_Mail_senden"
        Me.E_Mail_senden.Name = "E_Mail_senden"
        Me.E_Mail_senden.ReadOnly = True
        '
        'GeburtstagBindingSource
        '
        Me.GeburtstagBindingSource.DataMember = "Geburtstag"
        Me.GeburtstagBindingSource.DataSource = Me.GebDataSet
        '
        'GebDataSet
        '
        Me.GebDataSet.DataSetName = "GebDataSet"
        Me.GebDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'GeburtstagBindingNavigator
        '
        Me.GeburtstagBindingNavigator.AddNewItem = Me.BindingNavigatorAddNewItem
        Me.GeburtstagBindingNavigator.BindingSource = Me.GeburtstagBindingSource
        Me.GeburtstagBindingNavigator.CountItem = Me.BindingNavigatorCountItem
        Me.GeburtstagBindingNavigator.DeleteItem = Me.BindingNavigatorDeleteItem
        Me.GeburtstagBindingNavigator.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorMoveFirstItem, Me.BindingNavigatorMovePreviousItem, Me.BindingNavigatorSeparator, Me.BindingNavigatorPositionItem, Me.BindingNavigatorCountItem, Me.BindingNavigatorSeparator1, Me.BindingNavigatorMoveNextItem, Me.BindingNavigatorMoveLastItem, Me.BindingNavigatorSeparator2, Me.BindingNavigatorAddNewItem, Me.BindingNavigatorDeleteItem, Me.GeburtstagBindingNavigatorSaveItem})
        Me.GeburtstagBindingNavigator.Location = New System.Drawing.Point(0, 0)
        Me.GeburtstagBindingNavigator.MoveFirstItem = Me.BindingNavigatorMoveFirstItem
        Me.GeburtstagBindingNavigator.MoveLastItem = Me.BindingNavigatorMoveLastItem
        Me.GeburtstagBindingNavigator.MoveNextItem = Me.BindingNavigatorMoveNextItem
        Me.GeburtstagBindingNavigator.MovePreviousItem = Me.BindingNavigatorMovePreviousItem
        Me.GeburtstagBindingNavigator.Name = "GeburtstagBindingNavigator"
        Me.GeburtstagBindingNavigator.PositionItem = Me.BindingNavigatorPositionItem
        Me.GeburtstagBindingNavigator.Size = New System.Drawing.Size(1160, 25)
        Me.GeburtstagBindingNavigator.TabIndex = 34
        Me.GeburtstagBindingNavigator.Text = "BindingNavigator1"
        '
        'BindingNavigatorAddNewItem
        '
        Me.BindingNavigatorAddNewItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorAddNewItem.Image = CType(resources.GetObject("BindingNavigatorAddNewItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorAddNewItem.Name = "BindingNavigatorAddNewItem"
        Me.BindingNavigatorAddNewItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorAddNewItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorAddNewItem.Text = "Neu hinzufügen"
        '
        'BindingNavigatorCountItem
        '
        Me.BindingNavigatorCountItem.Name = "BindingNavigatorCountItem"
        Me.BindingNavigatorCountItem.Size = New System.Drawing.Size(44, 22)
        Me.BindingNavigatorCountItem.Text = "von {0}"
        Me.BindingNavigatorCountItem.ToolTipText = "Die Gesamtanzahl der Elemente."
        '
        'BindingNavigatorDeleteItem
        '
        Me.BindingNavigatorDeleteItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorDeleteItem.Image = CType(resources.GetObject("BindingNavigatorDeleteItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorDeleteItem.Name = "BindingNavigatorDeleteItem"
        Me.BindingNavigatorDeleteItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorDeleteItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorDeleteItem.Text = "Löschen"
        '
        'BindingNavigatorMoveFirstItem
        '
        Me.BindingNavigatorMoveFirstItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveFirstItem.Image = CType(resources.GetObject("BindingNavigatorMoveFirstItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveFirstItem.Name = "BindingNavigatorMoveFirstItem"
        Me.BindingNavigatorMoveFirstItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveFirstItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveFirstItem.Text = "Erste verschieben"
        '
        'BindingNavigatorMovePreviousItem
        '
        Me.BindingNavigatorMovePreviousItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMovePreviousItem.Image = CType(resources.GetObject("BindingNavigatorMovePreviousItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMovePreviousItem.Name = "BindingNavigatorMovePreviousItem"
        Me.BindingNavigatorMovePreviousItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMovePreviousItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMovePreviousItem.Text = "Vorherige verschieben"
        '
        'BindingNavigatorSeparator
        '
        Me.BindingNavigatorSeparator.Name = "BindingNavigatorSeparator"
        Me.BindingNavigatorSeparator.Size = New System.Drawing.Size(6, 25)
        '
        'BindingNavigatorPositionItem
        '
        Me.BindingNavigatorPositionItem.AccessibleName = "Position"
        Me.BindingNavigatorPositionItem.AutoSize = False
        Me.BindingNavigatorPositionItem.Name = "BindingNavigatorPositionItem"
        Me.BindingNavigatorPositionItem.Size = New System.Drawing.Size(50, 23)
        Me.BindingNavigatorPositionItem.Text = "0"
        Me.BindingNavigatorPositionItem.ToolTipText = "Aktuelle Position"
        '
        'BindingNavigatorSeparator1
        '
        Me.BindingNavigatorSeparator1.Name = "BindingNavigatorSeparator1"
        Me.BindingNavigatorSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'BindingNavigatorMoveNextItem
        '
        Me.BindingNavigatorMoveNextItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveNextItem.Image = CType(resources.GetObject("BindingNavigatorMoveNextItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveNextItem.Name = "BindingNavigatorMoveNextItem"
        Me.BindingNavigatorMoveNextItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveNextItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveNextItem.Text = "Nächste verschieben"
        '
        'BindingNavigatorMoveLastItem
        '
        Me.BindingNavigatorMoveLastItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveLastItem.Image = CType(resources.GetObject("BindingNavigatorMoveLastItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveLastItem.Name = "BindingNavigatorMoveLastItem"
        Me.BindingNavigatorMoveLastItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveLastItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveLastItem.Text = "Letzte verschieben"
        '
        'BindingNavigatorSeparator2
        '
        Me.BindingNavigatorSeparator2.Name = "BindingNavigatorSeparator2"
        Me.BindingNavigatorSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'GeburtstagBindingNavigatorSaveItem
        '
        Me.GeburtstagBindingNavigatorSaveItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.GeburtstagBindingNavigatorSaveItem.Image = CType(resources.GetObject("GeburtstagBindingNavigatorSaveItem.Image"), System.Drawing.Image)
        Me.GeburtstagBindingNavigatorSaveItem.Name = "GeburtstagBindingNavigatorSaveItem"
        Me.GeburtstagBindingNavigatorSaveItem.Size = New System.Drawing.Size(23, 22)
        Me.GeburtstagBindingNavigatorSaveItem.Text = "Daten speichern"
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.BurlyWood
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Controls.Add(Tel_beruflichLabel)
        Me.GroupBox1.Controls.Add(Me.Tel_beruflichTextBox)
        Me.GroupBox1.Controls.Add(Mobiles_TelLabel)
        Me.GroupBox1.Controls.Add(Me.Mobiles_TelTextBox)
        Me.GroupBox1.Controls.Add(Tel_privatLabel)
        Me.GroupBox1.Controls.Add(Me.Tel_privatTextBox)
        Me.GroupBox1.Controls.Add(Me.PLZTextBox)
        Me.GroupBox1.Controls.Add(PLZLabel)
        Me.GroupBox1.Controls.Add(Me.OrtTextBox)
        Me.GroupBox1.Controls.Add(OrtLabel)
        Me.GroupBox1.Controls.Add(Me.StraßeTextBox)
        Me.GroupBox1.Controls.Add(StraßeLabel)
        Me.GroupBox1.Controls.Add(Me.HNrTextBox)
        Me.GroupBox1.Controls.Add(HNrLabel)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(GeburtsdatumLabel)
        Me.GroupBox1.Controls.Add(Me.GeburtsdatumDateTimePicker)
        Me.GroupBox1.Controls.Add(NachnameLabel)
        Me.GroupBox1.Controls.Add(Me.NachnameTextBox)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(VornameLabel)
        Me.GroupBox1.Controls.Add(Me.VornameTextBox)
        Me.GroupBox1.Controls.Add(Me.PrivatComboBox)
        Me.GroupBox1.Controls.Add(Me.E_Mail_AdresseTextBox)
        Me.GroupBox1.Controls.Add(E_Mail_AdresseLabel)
        Me.GroupBox1.Controls.Add(PrivatLabel)
        Me.GroupBox1.Controls.Add(Me.E_Mail_sendenComboBox)
        Me.GroupBox1.Controls.Add(E_Mail_sendenLabel)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(5, 544)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(851, 348)
        Me.GroupBox1.TabIndex = 32
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Dateneingabe"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(26, 247)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(726, 87)
        Me.GroupBox2.TabIndex = 53
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Info"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.ForeColor = System.Drawing.Color.Red
        Me.Label14.Location = New System.Drawing.Point(20, 61)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(102, 16)
        Me.Label14.TabIndex = 37
        Me.Label14.Text = "= Pflichtfelder"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.Red
        Me.Label2.Location = New System.Drawing.Point(8, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(55, 16)
        Me.Label2.TabIndex = 52
        Me.Label2.Text = "Label2"
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Red
        Me.Label13.Location = New System.Drawing.Point(8, 63)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(11, 10)
        Me.Label13.TabIndex = 36
        Me.Label13.Text = "*"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(8, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(55, 16)
        Me.Label1.TabIndex = 51
        Me.Label1.Text = "Label1"
        '
        'Tel_beruflichTextBox
        '
        Me.Tel_beruflichTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.GeburtstagBindingSource, "Tel/beruflich", True))
        Me.Tel_beruflichTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tel_beruflichTextBox.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Tel_beruflichTextBox.Location = New System.Drawing.Point(534, 213)
        Me.Tel_beruflichTextBox.Name = "Tel_beruflichTextBox"
        Me.Tel_beruflichTextBox.Size = New System.Drawing.Size(218, 26)
        Me.Tel_beruflichTextBox.TabIndex = 12
        '
        'Mobiles_TelTextBox
        '
        Me.Mobiles_TelTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.GeburtstagBindingSource, "Mobiles Tel", True))
        Me.Mobiles_TelTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Mobiles_TelTextBox.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Mobiles_TelTextBox.Location = New System.Drawing.Point(534, 176)
        Me.Mobiles_TelTextBox.Name = "Mobiles_TelTextBox"
        Me.Mobiles_TelTextBox.Size = New System.Drawing.Size(218, 26)
        Me.Mobiles_TelTextBox.TabIndex = 11
        '
        'Tel_privatTextBox
        '
        Me.Tel_privatTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.GeburtstagBindingSource, "Tel/privat", True))
        Me.Tel_privatTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tel_privatTextBox.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Tel_privatTextBox.Location = New System.Drawing.Point(534, 139)
        Me.Tel_privatTextBox.Name = "Tel_privatTextBox"
        Me.Tel_privatTextBox.Size = New System.Drawing.Size(218, 26)
        Me.Tel_privatTextBox.TabIndex = 10
        '
        'PLZTextBox
        '
        Me.PLZTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.GeburtstagBindingSource, "PLZ", True))
        Me.PLZTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PLZTextBox.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PLZTextBox.Location = New System.Drawing.Point(534, 28)
        Me.PLZTextBox.Name = "PLZTextBox"
        Me.PLZTextBox.Size = New System.Drawing.Size(218, 26)
        Me.PLZTextBox.TabIndex = 6
        '
        'OrtTextBox
        '
        Me.OrtTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.GeburtstagBindingSource, "Ort", True))
        Me.OrtTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OrtTextBox.ForeColor = System.Drawing.SystemColors.WindowText
        Me.OrtTextBox.Location = New System.Drawing.Point(534, 65)
        Me.OrtTextBox.Name = "OrtTextBox"
        Me.OrtTextBox.Size = New System.Drawing.Size(218, 26)
        Me.OrtTextBox.TabIndex = 7
        '
        'StraßeTextBox
        '
        Me.StraßeTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.GeburtstagBindingSource, "Straße", True))
        Me.StraßeTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StraßeTextBox.ForeColor = System.Drawing.SystemColors.WindowText
        Me.StraßeTextBox.Location = New System.Drawing.Point(534, 102)
        Me.StraßeTextBox.Name = "StraßeTextBox"
        Me.StraßeTextBox.Size = New System.Drawing.Size(218, 26)
        Me.StraßeTextBox.TabIndex = 8
        '
        'HNrTextBox
        '
        Me.HNrTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.GeburtstagBindingSource, "HNr", True))
        Me.HNrTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HNrTextBox.ForeColor = System.Drawing.SystemColors.WindowText
        Me.HNrTextBox.Location = New System.Drawing.Point(804, 102)
        Me.HNrTextBox.Name = "HNrTextBox"
        Me.HNrTextBox.Size = New System.Drawing.Size(33, 26)
        Me.HNrTextBox.TabIndex = 9
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Red
        Me.Label12.Location = New System.Drawing.Point(13, 182)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(13, 11)
        Me.Label12.TabIndex = 35
        Me.Label12.Text = "*"
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Red
        Me.Label9.Location = New System.Drawing.Point(13, 110)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(13, 11)
        Me.Label9.TabIndex = 32
        Me.Label9.Text = "*"
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Red
        Me.Label8.Location = New System.Drawing.Point(13, 74)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(13, 11)
        Me.Label8.TabIndex = 31
        Me.Label8.Text = "*"
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Red
        Me.Label11.Location = New System.Drawing.Point(13, 146)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(13, 11)
        Me.Label11.TabIndex = 34
        Me.Label11.Text = "*"
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Red
        Me.Label7.Location = New System.Drawing.Point(13, 38)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(13, 11)
        Me.Label7.TabIndex = 30
        Me.Label7.Text = "*"
        '
        'GeburtsdatumDateTimePicker
        '
        Me.GeburtsdatumDateTimePicker.CalendarFont = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GeburtsdatumDateTimePicker.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.GeburtstagBindingSource, "Geburtsdatum", True))
        Me.GeburtsdatumDateTimePicker.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GeburtsdatumDateTimePicker.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.GeburtsdatumDateTimePicker.Location = New System.Drawing.Point(164, 104)
        Me.GeburtsdatumDateTimePicker.MaxDate = New Date(9998, 12, 31, 0, 0, 0, 0)
        Me.GeburtsdatumDateTimePicker.MinDate = New Date(1900, 1, 1, 0, 0, 0, 0)
        Me.GeburtsdatumDateTimePicker.Name = "GeburtsdatumDateTimePicker"
        Me.GeburtsdatumDateTimePicker.Size = New System.Drawing.Size(218, 26)
        Me.GeburtsdatumDateTimePicker.TabIndex = 2
        Me.GeburtsdatumDateTimePicker.Value = New Date(1980, 1, 1, 0, 0, 0, 0)
        '
        'NachnameTextBox
        '
        Me.NachnameTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.GeburtstagBindingSource, "Nachname", True))
        Me.NachnameTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NachnameTextBox.ForeColor = System.Drawing.SystemColors.WindowText
        Me.NachnameTextBox.Location = New System.Drawing.Point(164, 67)
        Me.NachnameTextBox.Name = "NachnameTextBox"
        Me.NachnameTextBox.Size = New System.Drawing.Size(218, 26)
        Me.NachnameTextBox.TabIndex = 1
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Red
        Me.Label10.Location = New System.Drawing.Point(13, 218)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(13, 11)
        Me.Label10.TabIndex = 33
        Me.Label10.Text = "*"
        Me.Label10.Visible = False
        '
        'VornameTextBox
        '
        Me.VornameTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.GeburtstagBindingSource, "Vorname", True))
        Me.VornameTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VornameTextBox.ForeColor = System.Drawing.SystemColors.WindowText
        Me.VornameTextBox.Location = New System.Drawing.Point(164, 30)
        Me.VornameTextBox.Name = "VornameTextBox"
        Me.VornameTextBox.Size = New System.Drawing.Size(218, 26)
        Me.VornameTextBox.TabIndex = 0
        '
        'PrivatComboBox
        '
        Me.PrivatComboBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.GeburtstagBindingSource, "Privat", True))
        Me.PrivatComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PrivatComboBox.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PrivatComboBox.FormattingEnabled = True
        Me.PrivatComboBox.Items.AddRange(New Object() {"Nein", "Ja"})
        Me.PrivatComboBox.Location = New System.Drawing.Point(164, 140)
        Me.PrivatComboBox.Name = "PrivatComboBox"
        Me.PrivatComboBox.Size = New System.Drawing.Size(218, 28)
        Me.PrivatComboBox.TabIndex = 3
        '
        'E_Mail_AdresseTextBox
        '
        Me.E_Mail_AdresseTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.GeburtstagBindingSource, "E_Mail_Adresse", True))
        Me.E_Mail_AdresseTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.E_Mail_AdresseTextBox.ForeColor = System.Drawing.SystemColors.WindowText
        Me.E_Mail_AdresseTextBox.Location = New System.Drawing.Point(164, 215)
        Me.E_Mail_AdresseTextBox.Name = "E_Mail_AdresseTextBox"
        Me.E_Mail_AdresseTextBox.Size = New System.Drawing.Size(218, 26)
        Me.E_Mail_AdresseTextBox.TabIndex = 5
        '
        'E_Mail_sendenComboBox
        '
        Me.E_Mail_sendenComboBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.GeburtstagBindingSource, "E_Mail_senden", True))
        Me.E_Mail_sendenComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.E_Mail_sendenComboBox.ForeColor = System.Drawing.SystemColors.WindowText
        Me.E_Mail_sendenComboBox.FormattingEnabled = True
        Me.E_Mail_sendenComboBox.Items.AddRange(New Object() {"Nein", "Ja"})
        Me.E_Mail_sendenComboBox.Location = New System.Drawing.Point(164, 177)
        Me.E_Mail_sendenComboBox.Name = "E_Mail_sendenComboBox"
        Me.E_Mail_sendenComboBox.Size = New System.Drawing.Size(218, 28)
        Me.E_Mail_sendenComboBox.TabIndex = 4
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1000
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        Me.ErrorProvider1.DataSource = Me.GeburtstagBindingSource
        '
        'btn_Neuer_Datensatz
        '
        Me.btn_Neuer_Datensatz.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Neuer_Datensatz.Image = CType(resources.GetObject("btn_Neuer_Datensatz.Image"), System.Drawing.Image)
        Me.btn_Neuer_Datensatz.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_Neuer_Datensatz.Location = New System.Drawing.Point(865, 674)
        Me.btn_Neuer_Datensatz.Name = "btn_Neuer_Datensatz"
        Me.btn_Neuer_Datensatz.Size = New System.Drawing.Size(289, 47)
        Me.btn_Neuer_Datensatz.TabIndex = 40
        Me.btn_Neuer_Datensatz.Text = "Neuer Datensatz"
        Me.btn_Neuer_Datensatz.UseVisualStyleBackColor = True
        '
        'GeburtstagTableAdapter
        '
        Me.GeburtstagTableAdapter.ClearBeforeFill = True
        '
        'TableAdapterManager
        '
        Me.TableAdapterManager.BackupDataSetBeforeUpdate = False
        Me.TableAdapterManager.GeburtstagTableAdapter = Me.GeburtstagTableAdapter
        Me.TableAdapterManager.PasswortTableAdapter = Nothing
        Me.TableAdapterManager.UpdateOrder = Geb_Check.GebDataSetTableAdapters.TableAdapterManager.UpdateOrderOption.InsertUpdateDelete
        '
        'btn_Datensatz_löschen
        '
        Me.btn_Datensatz_löschen.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Datensatz_löschen.Image = CType(resources.GetObject("btn_Datensatz_löschen.Image"), System.Drawing.Image)
        Me.btn_Datensatz_löschen.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_Datensatz_löschen.Location = New System.Drawing.Point(865, 730)
        Me.btn_Datensatz_löschen.Name = "btn_Datensatz_löschen"
        Me.btn_Datensatz_löschen.Size = New System.Drawing.Size(289, 47)
        Me.btn_Datensatz_löschen.TabIndex = 41
        Me.btn_Datensatz_löschen.Text = "Datensatz löschen"
        Me.btn_Datensatz_löschen.UseVisualStyleBackColor = True
        '
        'Datenbearbeitung
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.BurlyWood
        Me.ClientSize = New System.Drawing.Size(1160, 906)
        Me.Controls.Add(Me.btn_Datensatz_löschen)
        Me.Controls.Add(Me.btn_Neuer_Datensatz)
        Me.Controls.Add(Me.btn_Datensatz_speichern)
        Me.Controls.Add(Me.btn_Suchen)
        Me.Controls.Add(Me.btn_Zurück)
        Me.Controls.Add(Me.GeburtstagDataGridView)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.GeburtstagBindingNavigator)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.CheckBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Name = "Datenbearbeitung"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Datenbearbeitung"
        Me.TopMost = True
        CType(Me.GeburtstagDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GeburtstagBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GebDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GeburtstagBindingNavigator, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GeburtstagBindingNavigator.ResumeLayout(False)
        Me.GeburtstagBindingNavigator.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GebDataSet As Geb_Check.GebDataSet
    Friend WithEvents GeburtstagBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents GeburtstagTableAdapter As Geb_Check.GebDataSetTableAdapters.GeburtstagTableAdapter
    Friend WithEvents TableAdapterManager As Geb_Check.GebDataSetTableAdapters.TableAdapterManager
    Friend WithEvents btn_Datensatz_speichern As System.Windows.Forms.Button
    Friend WithEvents btn_Suchen As System.Windows.Forms.Button
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents btn_Zurück As System.Windows.Forms.Button
    Friend WithEvents GeburtstagDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents GeburtstagBindingNavigator As System.Windows.Forms.BindingNavigator
    Friend WithEvents BindingNavigatorAddNewItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorCountItem As System.Windows.Forms.ToolStripLabel
    Friend WithEvents BindingNavigatorDeleteItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMoveFirstItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMovePreviousItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BindingNavigatorPositionItem As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents BindingNavigatorSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BindingNavigatorMoveNextItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMoveLastItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents GeburtstagBindingNavigatorSaveItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents PrivatComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents E_Mail_sendenComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents E_Mail_AdresseTextBox As System.Windows.Forms.TextBox
    Friend WithEvents GeburtsdatumDateTimePicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents NachnameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents VornameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Tel_beruflichTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Mobiles_TelTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Tel_privatTextBox As System.Windows.Forms.TextBox
    Friend WithEvents PLZTextBox As System.Windows.Forms.TextBox
    Friend WithEvents OrtTextBox As System.Windows.Forms.TextBox
    Friend WithEvents StraßeTextBox As System.Windows.Forms.TextBox
    Friend WithEvents HNrTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents E_Mail_Adresse As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents E_Mail_senden As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btn_Neuer_Datensatz As System.Windows.Forms.Button
    Friend WithEvents btn_Datensatz_löschen As System.Windows.Forms.Button
End Class
