Imports System.ComponentModel
Imports System.Data.OleDb

Namespace GebDataSetTableAdapters

    ''' <summary>
    ''' Liest und schreibt eine Tabelle der Datenbankdatei Start.DB. Einfügen, Ändern und Löschen
    ''' gehen über den Schlüssel; ein eingefügter Datensatz bekommt seinen Schlüssel aus der Datei.
    ''' </summary>
    Public MustInherit Class TabellenAdapter
        Inherits Component

        ''' <summary>
        ''' One data adapter per instance holds all four commands. The select command is replaced on
        ''' every Füllen call; insert, update and delete are built once in New.
        ''' </summary>
        Private ReadOnly Adapter As New OleDbDataAdapter
        Private _connection As OleDbConnection
        Private ReadOnly Auswahl As String
        ''' <summary>
        ''' When True, which is the default, Füllen empties the table before loading. When False,
        ''' the loaded rows are added to or merged with the rows already in the table.
        ''' </summary>
        Public Property ClearBeforeFill As Boolean = True

        ''' <summary>
        ''' Builds all SQL from the table name, the key column and the data columns. Data column
        ''' names are bracketed because some contain spaces or slashes ("Mobiles Tel",
        ''' "Tel/privat"); the key is not bracketed. For Passwort, Namen becomes
        ''' "[Administratorpasswort], [Benutzerpasswort]" and Platzhalter becomes "?, ?".
        ''' </summary>
        Protected Sub New(ByVal Tabelle As String, ByVal Schlüssel As String, ByVal Spalten() As String)
            Dim Namen As String = "[" & String.Join("], [", Spalten) & "]"
            Dim Platzhalter As String = String.Join(", ", Spalten.Select(Function(s) "?"))
            Auswahl = "SELECT " & Schlüssel & ", " & Namen & " FROM " & Tabelle

            ' OleDb binds each ? by position, not by name. Befehl therefore adds one
            ' Current-version parameter per column, in the same order as Namen.
            Adapter.InsertCommand = Befehl("INSERT INTO " & Tabelle & " (" & Namen & ") VALUES (" & Platzhalter & "); SELECT last_insert_rowid() AS " & Schlüssel, Spalten)
            ' With FirstReturnedRecord, the adapter copies the columns of the first record the
            ' insert command returns into the inserted DataRow.
            Adapter.InsertCommand.UpdatedRowSource = UpdateRowSource.FirstReturnedRecord
            ' The SET parameters come first and the key parameter is added on the next line,
            ' matching the order of the ?s. For Passwort this is "UPDATE Passwort SET
            ' [Administratorpasswort] = ?, [Benutzerpasswort] = ? WHERE ID = ?" with three
            ' parameters in that order.
            Adapter.UpdateCommand = Befehl("UPDATE " & Tabelle & " SET [" & String.Join("] = ?, [", Spalten) & "] = ? WHERE " & Schlüssel & " = ?", Spalten)
            ' The key uses the Original row version, so the WHERE clause finds the stored record
            ' even if the key was edited in the DataRow.
            Adapter.UpdateCommand.Parameters.Add(Parameter(Schlüssel, DataRowVersion.Original))
            ' The empty column list means the key added next is the only parameter. It uses the
            ' Original version because a deleted DataRow has no Current values.
            Adapter.DeleteCommand = Befehl("DELETE FROM " & Tabelle & " WHERE " & Schlüssel & " = ?", {})
            Adapter.DeleteCommand.Parameters.Add(Parameter(Schlüssel, DataRowVersion.Original))
        End Sub

        ''' <summary>
        ''' The connection is created on first access, and that happens inside New through Befehl.
        ''' The path in Start.DB at construction time is therefore used. All commands of one adapter
        ''' share this single connection object, so changing its ConnectionString later redirects
        ''' every command.
        ''' </summary>
        Public ReadOnly Property Connection As OleDbConnection
            Get
                If _connection Is Nothing Then
                    _connection = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Start.DB)
                End If
                Return _connection
            End Get
        End Property

        Private Function Befehl(ByVal Sql As String, ByVal Spalten() As String) As OleDbCommand
            Dim cmd As New OleDbCommand(Sql, Connection)
            For Each Spalte As String In Spalten
                cmd.Parameters.Add(Parameter(Spalte, DataRowVersion.Current))
            Next
            Return cmd
        End Function

        ''' <summary>
        ''' SourceColumn ties the parameter to the DataRow column of the same name. Version chooses
        ''' whether the row's current or original value is sent.
        ''' </summary>
        Private Shared Function Parameter(ByVal Spalte As String, ByVal Version As DataRowVersion) As OleDbParameter
            Return New OleDbParameter With {.ParameterName = Spalte, .SourceColumn = Spalte, .SourceVersion = Version}
        End Function

        ''' <summary>
        ''' Bedingung is appended directly after the FROM clause, so it must begin with a space, as
        ''' in the Fill variants. Adapter.Fill opens and closes a closed connection itself and
        ''' returns the number of rows loaded.
        ''' </summary>
        Protected Function Füllen(ByVal dataTable As DataTable, Optional ByVal Bedingung As String = "") As Integer
            Adapter.SelectCommand = New OleDbCommand(Auswahl & Bedingung, Connection)
            If ClearBeforeFill Then dataTable.Clear()
            Return Adapter.Fill(dataTable)
        End Function

        ''' <summary>
        ''' The adapter runs the insert, update or delete command for each row according to its
        ''' RowState. It returns the total number of rows affected and accepts the changes of rows
        ''' it wrote.
        ''' </summary>
        Public Function Update(ByVal dataRows() As DataRow) As Integer
            Return Adapter.Update(dataRows)
        End Function
    End Class

    Public Class GeburtstagTableAdapter
        Inherits TabellenAdapter

        Public Sub New()
            ' The key is Nr and there are thirteen data columns. Their order fixes the parameter
            ' order of the insert and update commands.
            MyBase.New("Geburtstag", "Nr", {"Nachname", "Vorname", "Geburtsdatum", "PLZ", "Ort", "Straße", "HNr", "Tel/privat", "Tel/beruflich", "Mobiles Tel", "Privat", "E_Mail_Adresse", "E_Mail_senden"})
        End Sub

        Public Function Fill(ByVal dataTable As GebDataSet.GeburtstagDataTable) As Integer
            Return Füllen(dataTable)
        End Function

        Public Function FillDienstlich(ByVal dataTable As GebDataSet.GeburtstagDataTable) As Integer
            ' Loads only rows whose Privat text is exactly 'Nein'; FillPrivat loads only 'Ja'.
            ' Rows with any other value or null appear only through Fill.
            Return Füllen(dataTable, " WHERE Privat = 'Nein'")
        End Function

        Public Function FillPrivat(ByVal dataTable As GebDataSet.GeburtstagDataTable) As Integer
            Return Füllen(dataTable, " WHERE Privat = 'Ja'")
        End Function
    End Class

    Public Class PasswortTableAdapter
        Inherits TabellenAdapter

        Public Sub New()
            ' The key is ID and there are two data columns.
            MyBase.New("Passwort", "ID", {"Administratorpasswort", "Benutzerpasswort"})
        End Sub

        Public Function Fill(ByVal dataTable As GebDataSet.PasswortDataTable) As Integer
            Return Füllen(dataTable)
        End Function
    End Class

    ''' <summary>
    ''' Schreibt alle Änderungen eines GebDataSet über die eingetragenen Adapter, in der Reihenfolge
    ''' von UpdateOrder.
    ''' </summary>
    Public Class TableAdapterManager
        Inherits Component

        ''' <summary>
        ''' Value 0 is the default, so a manager whose UpdateOrder is never set inserts first.
        ''' </summary>
        Public Enum UpdateOrderOption
            InsertUpdateDelete = 0
            UpdateInsertDelete = 1
        End Enum

        Public Property UpdateOrder As UpdateOrderOption
        Public Property BackupDataSetBeforeUpdate As Boolean
        Public Property GeburtstagTableAdapter As GeburtstagTableAdapter
        Public Property PasswortTableAdapter As PasswortTableAdapter

        ''' <summary>
        ''' Returns the Geburtstag adapter's connection if that adapter is set, otherwise the
        ''' Passwort adapter's, otherwise Nothing.
        ''' </summary>
        Public ReadOnly Property Connection As OleDbConnection
            Get
                If GeburtstagTableAdapter IsNot Nothing Then Return GeburtstagTableAdapter.Connection
                If PasswortTableAdapter IsNot Nothing Then Return PasswortTableAdapter.Connection
                Return Nothing
            End Get
        End Property

        ''' <summary>
        ''' Each pass picks one row state and sends only those rows, Geburtstag before Passwort.
        ''' Both orders end with Deleted, so deletions always run last. Adapter.Update accepts the
        ''' changes it writes, so rows inserted in an earlier pass are Unchanged when the
        ''' ModifiedCurrent pass runs and are not written twice. The result is the sum over all
        ''' passes.
        ''' </summary>
        Public Function UpdateAll(ByVal dataSet As GebDataSet) As Integer
            Dim Folge() As DataViewRowState = {DataViewRowState.Added, DataViewRowState.ModifiedCurrent, DataViewRowState.Deleted}
            If UpdateOrder = UpdateOrderOption.UpdateInsertDelete Then
                Folge = {DataViewRowState.ModifiedCurrent, DataViewRowState.Added, DataViewRowState.Deleted}
            End If
            Dim Anzahl As Integer = 0
            For Each Zustand As DataViewRowState In Folge
                ' Select with an empty filter and empty sort returns every row of the table in
                ' state Zustand. A table whose adapter is Nothing is skipped.
                If GeburtstagTableAdapter IsNot Nothing Then Anzahl += GeburtstagTableAdapter.Update(dataSet.Geburtstag.Select("", "", Zustand))
                If PasswortTableAdapter IsNot Nothing Then Anzahl += PasswortTableAdapter.Update(dataSet.Passwort.Select("", "", Zustand))
            Next
            Return Anzahl
        End Function
    End Class

End Namespace
