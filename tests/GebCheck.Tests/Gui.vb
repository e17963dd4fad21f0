Imports System.Reflection
Imports System.Threading
Imports Geb_Check
Imports Programm = Geb_Check.My.MyProject

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the program's forms on a thread of their own with a message loop, as the program does,
''' and answers its modal dialogs: message boxes with only OK are acknowledged and their texts kept
''' in Meldungen; every other dialog takes the next answer that the test queued with Antworte.
''' </summary>
Public Module Gui
    Public ReadOnly Meldungen As New List(Of String)
    Public ReadOnly Fehler As New List(Of Exception)
    Private ReadOnly Antworten As New List(Of Func(Of Form, Boolean))
    Private ReadOnly Gesehen As New HashSet(Of Form)
    Private Gesichtet As Form
    Private ReadOnly Bereit As New ManualResetEvent(False)
    Private Bote As Control

    Public ReadOnly Programmordner As String = AppDomain.CurrentDomain.BaseDirectory
    Public ReadOnly Datenordner As String = Application.UserAppDataPath
    Public ReadOnly Logdatei As String = Path.Combine(Datenordner, "EventLog.log")

    Private Sub Schleife()
        Application.SetUnhandledExceptionMode(UnhandledExceptionMode.CatchException)
        AddHandler Application.ThreadException, Sub(s, e) Fehler.Add(e.Exception)
        Bote = New Control
        Bote.CreateControl()
        Wachen()
        Bereit.Set()
        Do ' Application.Exit, as the program calls it, ends only this round
            Application.Run()
        Loop
    End Sub

    ''' <summary>Runs the work on the forms' thread and waits for it; its error comes back here.</summary>
    Public Sub Ausführen(ByVal Auftrag As Action)
        If Bote Is Nothing Then
            Dim Faden As New Thread(AddressOf Schleife) With {.IsBackground = True}
            Faden.SetApartmentState(ApartmentState.STA)
            Faden.Start()
            Bereit.WaitOne()
        End If
        Bote.Invoke(Auftrag)
    End Sub

    Public Function Lesen(Of T)(ByVal Auftrag As Func(Of T)) As T
        Dim Wert As T
        Ausführen(Sub() Wert = Auftrag())
        Return Wert
    End Function

    ''' <summary>Lets the forms' thread run until the condition holds (20 s at most).</summary>
    Public Sub Warten(ByVal Bedingung As Func(Of Boolean))
        Dim Ende As Date = Now.AddSeconds(20)
        Do Until Lesen(Bedingung)
            If Now > Ende Then Throw New TimeoutException("Bedingung nicht erreicht")
            Thread.Sleep(100)
        Loop
    End Sub

    Public Sub Antworte(ByVal ParamArray Folge() As Func(Of Form, Boolean))
        SyncLock Antworten
            For Each Antwort As Func(Of Form, Boolean) In Folge
                Antworten.Add(Antwort)
            Next
        End SyncLock
    End Sub

    ' A timer does not tick again while its Tick runs, and an answer may open the next dialog:
    ' so each tick hands over to a new timer first. Once the answer is given, the newest timer
    ' starts anew: else it may tick in the same round, before the answered dialog could close.
    Private Wächter As Windows.Forms.Timer

    Private Sub Wachen()
        Dim Dieser As New Windows.Forms.Timer With {.Interval = 100}
        Wächter = Dieser
        AddHandler Dieser.Tick, Sub()
                                    Dieser.Dispose()
                                    Wachen()
                                    Antworten_geben()
                                    Wächter.Stop()
                                    Wächter.Start()
                                End Sub
        Dieser.Start()
    End Sub

    Private Sub Antworten_geben()
        Dim Dialog As Form = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(f) f.Modal AndAlso f.Visible)
        ' Mono runs the timers while it maps a dialog's window, before the dialog takes input: so a
        ' dialog is answered from the tick after the one that first saw it.
        If Dialog Is Nothing OrElse Dialog IsNot Gesichtet Then
            Gesichtet = Dialog
            Exit Sub
        End If
        Dim Knöpfe() As Button = Feld(Of Button())(Dialog, "buttons")?.Where(Function(b) b IsNot Nothing).ToArray()
        If Knöpfe IsNot Nothing AndAlso Gesehen.Add(Dialog) Then Meldungen.Add(Feld(Of String)(Dialog, "msgbox_text"))
        If Knöpfe IsNot Nothing AndAlso Knöpfe.Length = 1 Then
            Knöpfe(0).PerformClick()
            Exit Sub
        End If
        Dim Antwort As Func(Of Form, Boolean)
        SyncLock Antworten
            If Antworten.Count = 0 Then Exit Sub
            Antwort = Antworten(0)
            Antworten.RemoveAt(0)
        End SyncLock
        Try
            If Antwort(Dialog) Then
                Gesichtet = Nothing
            Else
                SyncLock Antworten
                    Antworten.Insert(0, Antwort)
                End SyncLock
            End If
        Catch ex As Exception
            Fehler.Add(ex)
            Dialog.Close()
        End Try
    End Sub

    Private Function Feld(Of T)(ByVal Objekt As Object, ByVal Name As String) As T
        Dim Info As FieldInfo = Objekt.GetType().GetField(Name, BindingFlags.NonPublic Or BindingFlags.Instance)
        Return If(Info Is Nothing, Nothing, CType(Info.GetValue(Objekt), T))
    End Function

    ''' <summary>Clicks the control as the mouse does, also where its tab page is not in front.</summary>
    Public Sub Klicken(ByVal Ziel As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Ziel, {EventArgs.Empty})
    End Sub

    ''' <summary>Raises KeyUp on the control as a released key does.</summary>
    Public Sub Loslassen(ByVal Ziel As Control, ByVal Taste As Keys)
        GetType(Control).GetMethod("OnKeyUp", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Ziel, {New KeyEventArgs(Taste)})
    End Sub

    ''' <summary>Types into a field as a user does: focus there, type, then focus leaves it.</summary>
    Public Sub Tippen(ByVal Feld As Control, ByVal Text As String)
        Feld.Focus()
        Feld.Text = Text
        Feld.FindForm().SelectNextControl(Feld, True, True, True, True)
    End Sub

    ''' <summary>Answers a message box with the button of that result.</summary>
    Public Function Knopf(ByVal Ergebnis As DialogResult) As Func(Of Form, Boolean)
        Return Function(f)
                   Dim Treffer As Button = Feld(Of Button())(f, "buttons")?.FirstOrDefault(Function(b) b IsNot Nothing AndAlso b.Text = Ergebnis.ToString())
                   Treffer?.PerformClick()
                   Return Treffer IsNot Nothing
               End Function
    End Function

    ''' <summary>Types the password into the prompt PW and presses OK, or the key given.</summary>
    Public Function Passwort(ByVal Text As String, Optional ByVal Taste As Keys = Keys.None) As Func(Of Form, Boolean)
        Return Function(f)
                   Dim Abfrage As PW = TryCast(f, PW)
                   If Abfrage Is Nothing Then Return False
                   Abfrage.TextBox1.Text = Text
                   If Taste = Keys.None Then
                       Abfrage.btnOK.PerformClick()
                   Else
                       Loslassen(Abfrage.TextBox1, Taste)
                   End If
                   Return True
               End Function
    End Function

    ''' <summary>Enters the file name into an open or save dialog and confirms it.</summary>
    Public Function Datei(ByVal Pfad As String) As Func(Of Form, Boolean)
        Return Function(f)
                   Dim Name As ComboBox = Alle(f).OfType(Of ComboBox).FirstOrDefault(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown)
                   Dim Ok As Button = Alle(f).OfType(Of Button).FirstOrDefault(Function(b) b.Text.Replace("&", "") = "Open" OrElse b.Text.Replace("&", "") = "Save")
                   If Name Is Nothing OrElse Ok Is Nothing Then Return False
                   Name.Text = Pfad
                   Ok.PerformClick()
                   Return True
               End Function
    End Function

    ''' <summary>Closes the dialog once the condition holds.</summary>
    Public Function Schließen(Of T As Form)(Optional ByVal Bedingung As Func(Of T, Boolean) = Nothing) As Func(Of Form, Boolean)
        Return Function(f)
                   If Not TypeOf f Is T OrElse (Bedingung IsNot Nothing AndAlso Not Bedingung(CType(f, T))) Then Return False
                   f.Close()
                   Return True
               End Function
    End Function

    Private Function Alle(ByVal c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control).SelectMany(Function(k) {k}.Concat(Alle(k)))
    End Function

    ''' <summary>Ends the program: its forms and their default instances are gone.</summary>
    Public Sub Beenden()
        Ausführen(Sub()
                      For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                          f.Dispose()
                      Next
                      Programm.Forms.Optionen = Nothing
                      Programm.Forms.Datenbearbeitung = Nothing
                      Programm.Forms.PW = Nothing
                  End Sub)
        SyncLock Antworten
            Antworten.Clear()
        End SyncLock
        Meldungen.Clear()
        Fehler.Clear()
    End Sub

    ''' <summary>
    ''' Like a first start of the program: a fresh copy of Geb.mdb as Start.DB, no settings file,
    ''' no log. Returns the database file.
    ''' </summary>
    Public Function Neustart() As String
        Beenden()
        File.Delete(Path.Combine(Datenordner, "Einstellungen.xml"))
        File.Delete(Logdatei)
        Start.DB = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & ".mdb")
        File.Copy(Path.Combine(Programmordner, "Geb.mdb"), Start.DB)
        Return Start.DB
    End Function

    ''' <summary>Shows Optionen from the main window, does the work in it and closes it.</summary>
    Public Sub In_Optionen(ByVal Fenster As Start, ByVal Arbeit As Action(Of Optionen), ByVal ParamArray Dialoge() As Func(Of Form, Boolean))
        Antworte(Function(f)
                     If Not TypeOf f Is Optionen Then Return False
                     Arbeit(CType(f, Optionen))
                     f.Close()
                     Return True
                 End Function)
        Antworte(Dialoge)
        Ausführen(Sub() Fenster.btnOptionen.PerformClick())
    End Sub

    ''' <summary>Answers a dialog with its OK button.</summary>
    Public Function Ok() As Func(Of Form, Boolean)
        Return Function(f)
                   Dim Knopf As Button = Alle(f).OfType(Of Button).FirstOrDefault(Function(b) b.DialogResult = DialogResult.OK OrElse b.Text = "OK")
                   Knopf?.PerformClick()
                   Return Knopf IsNot Nothing
               End Function
    End Function

    ''' <summary>Starts a program with System's own Process: Geb-Check's stand-in in stubs/ hides the name.</summary>
    Public Function Prozess(ByVal Info As ProcessStartInfo) As Object
        Info.UseShellExecute = False
        Return GetType(ProcessStartInfo).Assembly.GetType("System.Diagnostics.Process").GetMethod("Start", {GetType(ProcessStartInfo)}).Invoke(Nothing, {Info})
    End Function

    Public Function Prozess(ByVal Datei As String, ByVal Argumente As String) As Object
        Return Prozess(New ProcessStartInfo(Datei, Argumente) With {.RedirectStandardOutput = True})
    End Function

    ''' <summary>
    ''' Puts a desktop opener first on PATH that notes what it is asked to open; returns the file
    ''' it writes to.
    ''' </summary>
    Public Function Öffner() As String
        Dim Ordner As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString())
        Directory.CreateDirectory(Ordner)
        File.WriteAllText(Path.Combine(Ordner, "xdg-open"), "#!/bin/sh" & vbLf & "echo ""$*"" >> " & Ordner & "/geöffnet" & vbLf)
        Prozess("chmod", "+x " & Ordner & "/xdg-open").WaitForExit()
        Environment.SetEnvironmentVariable("PATH", Ordner & ":" & Environment.GetEnvironmentVariable("PATH"))
        Return Path.Combine(Ordner, "geöffnet")
    End Function

    ''' <summary>What the opener was asked to open, once it has noted as many calls (20 s at most).</summary>
    Public Function Aufgerufen(ByVal Notiz As String, Optional ByVal Anzahl As Integer = 1) As String()
        Warten(Function() File.Exists(Notiz) AndAlso File.ReadAllLines(Notiz).Length >= Anzahl)
        Return File.ReadAllLines(Notiz)
    End Function

    ''' <summary>Opens the main window as Fehlerbehandlung.Main does.</summary>
    Public Function Hauptfenster() As Start
        Dim Geladen As Boolean = False
        Dim Fenster As Start = Lesen(Function()
                                         Dim Neu As New Start
                                         AddHandler Neu.Load, Sub() Geladen = True
                                         Neu.Show()
                                         Return Neu
                                     End Function)
        Warten(Function() Geladen)
        Return Fenster
    End Function

    ''' <summary>Writes a birthday record through the program's own adapter.</summary>
    Public Sub Eintragen(ByVal Nachname As String, ByVal Vorname As String, ByVal Geburtsdatum As Date, ByVal Privat As String, Optional ByVal Adresse As String = "")
        Dim Tabelle As New GebDataSet.GeburtstagDataTable
        Tabelle.AddGeburtstagRow(Nachname, Vorname, Geburtsdatum, "", "", "", "", "", "", "", Privat, Adresse, If(Adresse = "", "Nein", "Ja"))
        Call New GebDataSetTableAdapters.GeburtstagTableAdapter().Update(Tabelle.Select())
    End Sub

    ''' <summary>The birthday records as they stand in the database file.</summary>
    Public Function Datensätze() As GebDataSet.GeburtstagDataTable
        Dim Tabelle As New GebDataSet.GeburtstagDataTable
        Call New GebDataSetTableAdapters.GeburtstagTableAdapter().Fill(Tabelle)
        Return Tabelle
    End Function
End Module
