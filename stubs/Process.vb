' Stand-in for the Windows shell's Process.Start: Windows opens a document (help, log, database)
' or control.exe with the program that belongs to it; Mono's shell execute refuses them here.
' A program file that exists is started as it is; anything else goes to the desktop's opener
' xdg-open, found on PATH (stubs/xdg-open stands in for it where there is no desktop).
Namespace Global.System.Diagnostics

    Public Class Process
        Public Property StartInfo As New ProcessStartInfo

        Public Shared Function Start(ByVal fileName As String) As Process
            Dim p As New Process
            p.StartInfo.FileName = fileName
            p.Start()
            Return p
        End Function

        Public Function Start() As Boolean
            Dim Datei As String = StartInfo.FileName.Replace("\", "/")
            Dim psi As New ProcessStartInfo("xdg-open", """" & Datei & """ " & StartInfo.Arguments) With {.UseShellExecute = False}
            If Datei.EndsWith(".exe", StringComparison.OrdinalIgnoreCase) AndAlso IO.File.Exists(Datei) Then
                psi = New ProcessStartInfo(Datei, StartInfo.Arguments) With {.UseShellExecute = False}
            End If
            ' System's own Process, which this class hides
            GetType(ProcessStartInfo).Assembly.GetType("System.Diagnostics.Process").GetMethod("Start", {GetType(ProcessStartInfo)}).Invoke(Nothing, {psi})
            Return True
        End Function
    End Class

End Namespace
