' Stand-in for Windows' COM object WScript.Shell. CreateObject("WScript.Shell") finds it by its
' ProgId. Run hands the command to the desktop's opener, xdg-open, which opens an address in the
' default browser.
Imports System.Diagnostics
Imports System.Runtime.InteropServices

<ProgId("WScript.Shell")> _
Public Class Shell

    Public Sub Run(ByVal command As String)
        Process.Start("xdg-open", command)
    End Sub

End Class
