Imports System.IO
Imports Xunit

Public Class WebsiteTests

    <Fact>
    Sub LinkOpensTheVendorPageInTheBrowser()
        ' With no desktop running, xdg-open hands the address to the command in $BROWSER.
        Dim browser As String = Path.GetTempFileName()
        ' The script writes the arguments it gets to a file beside it, so the test can read which
        ' address xdg-open passed on.
        File.WriteAllText(browser, "#!/bin/sh" & vbLf & "echo ""$@"" > """ & browser & ".url""" & vbLf)
        Shell("chmod +x " & browser, AppWinStyle.Hide, True)
        ' Set before the click so the process the form starts inherits it.
        Environment.SetEnvironmentVariable("BROWSER", browser)
        Using form As frmCPTEXReg = OpenForm()
            ' Invoking OnLinkClicked raises LinkClicked for the first link, as a mouse click
            ' would.
            Dim onLinkClicked = GetType(LinkLabel).GetMethod("OnLinkClicked", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            onLinkClicked.Invoke(form.LinkLabel1, New Object() {New LinkLabelLinkClickedEventArgs(form.LinkLabel1.Links(0))})
        End Using
        ' xdg-open runs apart from the test, so this waits up to 100 times 100 ms for the file to
        ' get text.
        For wait As Integer = 1 To 100
            If File.Exists(browser & ".url") AndAlso File.ReadAllText(browser & ".url") <> "" Then Exit For
            Threading.Thread.Sleep(100)
        Next
        ' Trim drops the newline that echo adds.
        Assert.Equal("http://www.vendor.example/cptex.htm", File.ReadAllText(browser & ".url").Trim())
    End Sub

End Class
