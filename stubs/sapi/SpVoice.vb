' Stand-in for SAPI's voice, the COM class "SAPI.SpVoice" that this machine lacks: CreateObject finds it
' by its ProgId in this dll beside SelsaFen.exe, and Speak hands the text to Debian's espeak-ng.
<System.Runtime.InteropServices.ProgId("SAPI.SpVoice")> _
Public Class SpVoice

    Public Sub Speak(ByVal text As String)
        If String.IsNullOrEmpty(text) Then Return
        Dim info As New ProcessStartInfo("espeak-ng", """" & text.Replace("""", "\""") & """")
        info.UseShellExecute = False
        Using voice As Process = Process.Start(info)
            voice.WaitForExit()
        End Using
    End Sub
End Class
