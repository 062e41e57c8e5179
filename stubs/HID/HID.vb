' Stand-in for the vendor's HID.exe, the hardware-ID tool that CPTEXReg runs. It hashes facts of
' this machine into five groups of four hex digits, e.g. 1A2B-3C4D-5E6F-7A8B-9C0D, and writes that
' ID as the first line of the file named by its argument.
Imports System.IO
Imports System.Security.Cryptography
Imports System.Text

Module HID

    Sub Main(ByVal args As String())
        Dim facts As String = Environment.MachineName & "|" & Environment.ProcessorCount & "|" & _
            Environment.OSVersion.VersionString & "|" & Environment.Is64BitOperatingSystem
        Dim hash As Byte() = SHA256.Create().ComputeHash(Encoding.UTF8.GetBytes(facts))
        Dim groups(4) As String
        For i As Integer = 0 To 4
            groups(i) = hash(2 * i).ToString("X2") & hash(2 * i + 1).ToString("X2")
        Next
        File.WriteAllText(args(0), String.Join("-", groups) & Environment.NewLine)
    End Sub

End Module
