Imports System.Security.Cryptography
Imports System.Media
Imports System.IO
Imports System.xml
Imports System.Security.Principal
Partial Public Class Optionen
    Inherits System.Windows.Forms.Form
    'https://msdn.microsoft.com/en-us/library/vstudio/h9faw8z4(v=vs.90)

    'Diese Struktur dient der besseren Übersicht und erleichtert damit 
    'die Aufgabe einen entsprechenden Panelnamen
    'zu suchen.
    Public Structure PanelNames
        Public Netzwerkverbindung As String
        Public Eingabehilfen As String
        Public Programme As String
        Public Display_Eigenschaften As String
        Public Hardware_Assistenten As String
        Public Eigenschaften_von_Internet As String
        Public Regions_und_Sprachoptionen As String
        Public GameControllers As String
        Public Eigenschaften_von_Maus As String
        Public SoundsAndAudio As String
        Public Benutzerkonten As String
        Public Energieoptionen As String
        Public Systemeigenschaften As String
        Public Telefon_und_Modemoptionen As String
        Public Datum_und_Uhrzeit As String
    End Structure
    Dim BenutzerName As String
    Dim RechnerName As String

    Private Sub btn_Systemf_starten_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Systemf_starten.Click

        ' SelectedItem is read without a null check, so an item must be selected. Split with no
        ' arguments breaks on whitespace, so an entry like "abc def" gives "abc" as w(0), which
        ' becomes both the window title and the applet name.
        Dim w As String() = ComboBox1.SelectedItem.ToString.Split

        Text = w(0)
        ControlPanelApplets(w(0).Trim, PictureBox1)

    End Sub

    Private Sub btn_Update_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Update.Click
        ' Updater.exe is looked up next to the running executable, and the log entry is written
        ' before Application.Exit while this process still runs.
        Process.Start(Application.StartupPath & "\Updater.exe")
        LogMessage("Manueller Update gestartet", Logdatei)
        Application.Exit()
    End Sub

    Private Sub btn_Hilfe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Hilfe.Click
        Process.Start(Application.StartupPath & "\GebCheck.chm")
        LogMessage("Hilfedatei gestartet", Logdatei)
    End Sub


    Private Sub btn_zurück_Info_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_zurück_Info.Click
        Me.Close()
    End Sub


    ''' <summary>
    ''' Appends a timestamp line, the message and a blank line (vbCrLf plus WriteLine's own break)
    ''' to the given file. With an empty name it writes to EventLog.log_ plus today's date as
    ''' yyyy-MM-dd plus .log in the user's application data folder. Any exception is swallowed, so a
    ''' failed write never reaches the caller.
    ''' </summary>
    Sub LogMessage(ByVal Message As String, Optional ByVal LogFileName As String = "")

        Dim sw As StreamWriter

        If LogFileName.Length = 0 Then
            LogFileName = My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "\EventLog.log_" & Format(Now, "yyyy-MM-dd") & ".log"
        End If

        Try
            sw = File.AppendText(LogFileName)
            sw.WriteLine(Now)
            sw.WriteLine(Message & vbCrLf)
            sw.Close()
        Catch ex As Exception

        End Try
    End Sub 'LogMessage

    Private Sub TabControl1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl1.Click
        Dim Info As System.IO.FileInfo
        If System.IO.File.Exists(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "\EventLog.log") Then
            Info = My.Computer.FileSystem.GetFileInfo(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "\EventLog.log")
            ' Shows the size in thousands of bytes; / yields a Double, so 2500 bytes shows as 2.5.
            Label7.Text = Info.Length / 1000

        Else
            Label7.Text = "0" ' Log-Datei nicht angelegt. KB-Anzeige bei 0

        End If

        Label12.Text = My.Application.Info.Copyright
        Label13.Text = My.Application.Info.AssemblyName & " Version: " & My.Application.Info.Version.ToString

        'Benutzer- und Rechner Namen getrennt dargestellt
        Dim pUser As String = User.Identity.Name
        ' Splits a name like PC01\anna at the first backslash: PC01 goes to RechnerName and anna
        ' goes to BenutzerName.
        Me.BenutzerName = pUser.Substring(pUser.IndexOf("\") + 1)
        Me.RechnerName = pUser.Substring(0, pUser.IndexOf("\"))
        pUser = Nothing

        Label14.Text = Me.RechnerName
        Label15.Text = Me.BenutzerName

    End Sub
End Class
