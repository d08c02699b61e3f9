' Stand-in for SAPI.SpVoice (Windows speech through COM, not available here): made by
' CreateObject("SAPI.SpVoice") through its ProgId; Speak hands the text to espeak-ng when it is on
' the PATH and waits until it has been spoken, and does nothing when it is not.
Imports System.IO
Imports System.Runtime.InteropServices

Namespace SAPI

    <ProgId("SAPI.SpVoice")>
    Public Class SpVoice
        Public Sub Speak(text As String)
            Dim exe As String = Environment.GetEnvironmentVariable("PATH").Split(Path.PathSeparator).Select(Function(d) Path.Combine(d, "espeak-ng")).FirstOrDefault(AddressOf File.Exists)
            If exe Is Nothing Then Return
            Dim info As New Diagnostics.ProcessStartInfo(exe, "--stdin") With {.UseShellExecute = False, .RedirectStandardInput = True}
            Using speaker As Diagnostics.Process = Diagnostics.Process.Start(info)
                speaker.StandardInput.Write(text)
                speaker.StandardInput.Close()
                speaker.WaitForExit()
            End Using
        End Sub
    End Class

End Namespace
