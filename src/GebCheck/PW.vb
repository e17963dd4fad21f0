' Password prompt: the caller sets PWAbfragetext and the matching Adminpasswort or
' Benutzerpasswort, shows the form, then reads PWOK after it closes. Load puts the prompt into
' Label1, and btnOK_Click compares TextBox1 with the password chosen by that label text. Enter and
' Escape in the text box trigger the OK and cancel buttons.
Imports System.IO
Public Class PW
    Public PWAbfragetext As String = "Administratorpasswort"

    ''' <summary>
    ''' Declared without a type, so both are Object and are compared late-bound with the entered
    ''' text.
    ''' </summary>
    Public Adminpasswort, Benutzerpasswort
    Public PWOK As Boolean = False
    Private Sub btnAbbruch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbbruch.Click 'btnAbbruch
        PWOK = False
        Me.Close()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click 'btnOK
        ' Only these two exact prompt texts are checked, and any other Label1 text skips both
        ' branches and closes with PWOK still False. A wrong password shows a message, logs it,
        ' and then also falls through to clearing and closing.
        If Me.Label1.Text = "Administratorpasswort" Then
            If Adminpasswort = TextBox1.Text Then
                PWOK = True
                TextBox1.Text = ""
                Me.Close()
                Exit Sub
            Else
                MsgBox("Falsches Passwort !")
                LogMessage("Falsches Administratorpasswort eingegeben", Logdatei)
            End If

        ElseIf Me.Label1.Text = "Benutzerpasswort" Then
            If Benutzerpasswort = TextBox1.Text Then
                PWOK = True
                TextBox1.Text = ""
                Me.Close()
                Exit Sub
            Else
                MsgBox("Falsches Passwort !")
                LogMessage("Falsches Benutzerpasswort eingegeben", Logdatei)
            End If

        End If
        TextBox1.Text = ""
        Me.Close()
    End Sub


    Private Sub PW_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load 'PW_Load

        Label1.Text = PWAbfragetext
        ' Reset on every load so that a success from an earlier showing does not carry over.
        PWOK = False
        TextBox1.Focus()

    End Sub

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

    Private Sub TextBox1_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox1.KeyUp

        If e.KeyCode = Keys.Enter Then
            btnOK.PerformClick()
        End If
        If e.KeyCode = Keys.Escape Then
            btnAbbruch.PerformClick()
        End If
    End Sub

    Private Sub PW_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        TextBox1.Focus()
    End Sub
End Class
