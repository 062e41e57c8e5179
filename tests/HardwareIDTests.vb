Imports System.IO
Imports Xunit

Public Class HardwareIDTests

    ''' <summary>
    ''' HID.exe writes the ID as the first line of this file in the Documents folder, and the form
    ''' reads it back from there.
    ''' </summary>
    Private ReadOnly idFile As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), "HardwareID.txt")

    <Fact>
    Sub ClickShowsTheIDThatHIDWrote()
        ' Deleting the file first means the ID checked can only come from this click's run of
        ' HID.exe.
        File.Delete(idFile)
        Using form As frmCPTEXReg = OpenForm()
            Assert.Empty(MessagesOf(AddressOf form.cmdGetHardwareID.PerformClick))
            Assert.Matches("^([0-9A-F]{4}-){4}[0-9A-F]{4}$", form.txtHardwareID.Text)
            Assert.Equal(File.ReadAllLines(idFile)(0), form.txtHardwareID.Text)
        End Using
    End Sub

    <Fact>
    Sub WithoutHIDBothErrorsShowAndAnOlderIDIsNotShown()
        Dim hid As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "HID.exe")
        ' A well-formed old ID is planted, so an empty box afterwards shows the form did not fall
        ' back to it.
        File.WriteAllText(idFile, "AAAA-BBBB-CCCC-DDDD-EEEE")
        File.Move(hid, hid & ".away")
        Try
            Using form As frmCPTEXReg = OpenForm()
                Dim messages As List(Of String) = MessagesOf(AddressOf form.cmdGetHardwareID.PerformClick)
                ' The first box's text is not checked; the second reports the missing file
                ' although a file was planted.
                Assert.Equal(2, messages.Count)
                Assert.Equal("Can't find HardwareID.txt file!", messages(1))
                Assert.Equal("", form.txtHardwareID.Text)
            End Using
        Finally
            ' HID.exe is put back even on failure, since other tests click the button.
            File.Move(hid & ".away", hid)
        End Try
    End Sub

End Class
