' Stand-in for the Windows Script Host's WScript.Shell object, which this machine lacks.
' Keystrokes into the operating system are a device's work and are not rebuilt here:
' SendKeys only writes to standard output the keys it was asked to send.
<Runtime.InteropServices.ProgId("WScript.Shell")>
Public Class WScriptShell
    Public Sub SendKeys(keys As String)
        Console.WriteLine("SendKeys " & keys)
    End Sub
End Class
