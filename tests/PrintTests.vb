Imports System.IO
Imports Xunit

''' <summary>
''' Through the printer's stand-in that stubs/services.sh sets up: CUPS-PDF as the default printer,
''' which writes each printed page as a PDF into ~/PDF.
''' </summary>
Public Class PrintTests

    Private ReadOnly pdfDir As String = Path.Combine(Environment.GetEnvironmentVariable("HOME"), "PDF")

    ''' <summary>Runs the print and returns the one PDF that it gives, read as text.</summary>
    Private Function PrintedPdf(ByVal print As Action) As String
        ' CUPS-PDF names a page after its job's title, so a new print may take an old file's name.
        Dim started As DateTime = DateTime.Now
        Assert.Empty(MessagesOf(print))
        For wait As Integer = 1 To 600
            For Each printed As String In If(Directory.Exists(pdfDir), Directory.GetFiles(pdfDir, "*.pdf"), {})
                Dim pdf As String = ""
                Try
                    pdf = File.ReadAllText(printed, Text.Encoding.GetEncoding("ISO-8859-1"))
                Catch ex As IOException ' CUPS-PDF removes an old file of the same name before it writes the new one.
                End Try
                If File.GetLastWriteTime(printed) > started AndAlso pdf.Contains("%%EOF") Then Return pdf
            Next
            Threading.Thread.Sleep(100)
        Next
        Throw New TimeoutException("No PDF came out of the printer.")
    End Function

    <Fact>
    Sub PrintGivesAPageWithTheFormsImage()
        Using form As frmCPTEXReg = OpenForm()
            Dim pdf As String = PrintedPdf(AddressOf form.cmdPrint.PerformClick)
            Assert.Matches("/Subtype\s*/Image", pdf)
            Assert.Matches("/Width " & form.ClientRectangle.Width & "\b", pdf)
            Assert.Matches("/Height " & form.ClientRectangle.Height & "\b", pdf)

            pdf = PrintedPdf(Sub() form.PrintForm(True))
            Assert.Matches("/Width " & form.Width & "\b", pdf)
            Assert.Matches("/Height " & form.Height & "\b", pdf)
        End Using
    End Sub

End Class
