Imports System.IO
Imports Xunit

''' <summary>
''' Through the mail server's stand-in that stubs/services.sh starts: aiosmtpd on 127.0.0.1:25,
''' for smtp.vendor.example, keeping each message in the Maildir /var/mail/vendor.
''' </summary>
Public Class EmailTests

    ''' <summary>
    ''' Only the "new" subfolder of the Maildir is read, where each delivered message is its own
    ''' file, so Send can tell fresh mail from old by comparing file lists taken before and after a
    ''' click.
    ''' </summary>
    Private Const MailDir As String = "/var/mail/vendor/new"

    ''' <summary>The messages that the last Send showed.</summary>
    Private shown As List(Of String)

    ''' <summary>Fills in a registration that passes every check, the HardwareID through its button.</summary>
    Private Function OpenFilledForm() As frmCPTEXReg
        Dim form As frmCPTEXReg = OpenForm()
        form.txtFullName.Text = "Jan Peeters"
        form.txtCompany.Text = "Acme"
        form.txtAddress.Text = "Kerkstraat 1"
        form.txtPostalCode.Text = "1000"
        form.txtCity.Text = "Brussel"
        form.txtCountry.Text = "Belgium"
        form.txtEmailAddress.Text = "jan@acme.be"
        form.cmdGetHardwareID.PerformClick()
        Return form
    End Function

    ''' <summary>Clicks Registration with E-mail and returns the mails that arrived.</summary>
    Private Function Send(ByVal form As frmCPTEXReg) As String()
        ' The file names are taken before the click so that mail left by earlier tests is never
        ' counted; Send returns only the files that appeared during the click.
        Dim before As New HashSet(Of String)(Directory.GetFiles(MailDir))
        ' MessagesOf closes every message box the click opens, so the click returns instead of
        ' waiting on a user, and shown keeps their texts for the asserts that follow.
        shown = MessagesOf(AddressOf form.cmdSendEmail.PerformClick)
        Return Directory.GetFiles(MailDir).Where(Function(f) Not before.Contains(f)).Select(Function(f) File.ReadAllText(f)).ToArray()
    End Function

    ''' <summary>
    ''' A refusal needs both things: no new file in the Maildir and exactly one message box with
    ''' this text, since a second box would make the Equal fail.
    ''' </summary>
    Private Sub AssertRefused(ByVal form As frmCPTEXReg, ByVal message As String)
        Assert.Empty(Send(form))
        Assert.Equal({message}, shown)
    End Sub

    <Fact>
    Sub RegistrationArrivesAtTheVendor()
        Using form As frmCPTEXReg = OpenFilledForm()
            ' Single fails on zero or several new files, so one click must deliver exactly one
            ' message.
            Dim mail As String = Send(form).Single()
            Assert.Equal({"Registration is sent by e-mail!!"}, shown)
            Assert.Contains("From: jan@acme.be" & vbLf, mail)
            Assert.Contains("To: support@vendor.example" & vbLf, mail)
            Assert.Contains("Subject: CPTEX Registration from Jan Peeters" & vbLf, mail)
            ' The body begins after the first blank line, which separates headers from body; the
            ' +2 skips both LF characters.
            Dim body As String = mail.Substring(mail.IndexOf(vbLf & vbLf) + 2)
            ' With BGGGMember NO no BGGGMemberID line appears, and ComputerName, OS and HardwareID
            ' are compared with what the form itself shows, so the expected text holds on any
            ' machine.
            Assert.Equal("Sending mail Registration CPTEX8 1.38" & vbLf & _
                         "BGGGMember: NO" & vbLf & _
                         "FullName: Jan Peeters" & vbLf & _
                         "Company: Acme" & vbLf & _
                         "Address: Kerkstraat 1" & vbLf & _
                         "PostalCode & City: 1000 Brussel" & vbLf & _
                         "Country: Belgium" & vbLf & _
                         "Emailaddress: jan@acme.be" & vbLf & _
                         "ComputerName: " & My.Computer.Name & vbLf & _
                         "OS: " & form.txtOS.Text & vbLf & _
                         "HardwareID: " & form.txtHardwareID.Text & vbLf, body)
        End Using
    End Sub

    <Fact>
    Sub MemberIDsArriveAsTheGroupShowsThem()
        Using form As frmCPTEXReg = OpenFilledForm()
            ' Index 0 is YES, which shows the member group.
            form.cboBGGGMember.SelectedIndex = 0
            ' TypeInto goes through the key filter, which upper-cases "a"; the individual ID is
            ' joined as letter.number-I.year, so A, 12 and 05 give A.12-I.05.
            TypeInto(form.txtZoneILetter, "a")
            TypeInto(form.txtZoneIGetal, "12")
            TypeInto(form.txtZoneIJaar, "05")
            Assert.Contains("BGGGMember: YES" & vbLf & "BGGGMemberID: A.12-I.05" & vbLf & "FullName: ", Send(form).Single())

            ' With Collectif checked the mail carries letters-C.year, here ABC and 05 giving
            ' ABC-C.05, and the individual boxes, though still filled, are left out.
            form.rdbCollectif.Checked = True
            TypeInto(form.txtZoneC3Letters, "abc")
            TypeInto(form.txtZoneCJaar, "05")
            Assert.Contains("BGGGMember: YES" & vbLf & "BGGGMemberID: ABC-C.05" & vbLf & "FullName: ", Send(form).Single())
        End Using
    End Sub

    <Fact>
    Sub EachCheckInTurnStopsTheMailWithItsOwnMessage()
        Using form As frmCPTEXReg = OpenFilledForm()
            ' Every check fails at first. Each step mends the one that failed, so the next one fails.
            Dim hardwareID As String = form.txtHardwareID.Text
            ' YES with a one-letter individual ID and a three-letter collective ID but no number
            ' or year, so both member checks fail along with all the rest.
            form.cboBGGGMember.SelectedIndex = 0
            form.txtZoneILetter.Text = "A"
            form.txtZoneC3Letters.Text = "ABC"
            ' A city of one space counts as unfilled, as does the one-space e-mail below; the
            ' refusal names Address and City together although only the city is blank.
            form.txtCity.Text = " "
            form.txtCompany.Text = ""
            form.txtFullName.Text = ""
            ' Appending "-0" makes the ID differ from what the button produced, which the
            ' HardwareID check refuses.
            form.txtHardwareID.Text = hardwareID & "-0"
            form.txtEmailAddress.Text = " "
            AssertRefused(form, "Please fill in emailaddress!!")
            form.txtEmailAddress.Text = "jan@acme"
            ' An address with no dot after the @ passes the empty check but fails the format
            ' check, which has its own message.
            AssertRefused(form, "Please fill in a valid emailaddress!!")
            form.txtEmailAddress.Text = "jan@acme.be"
            AssertRefused(form, "Please get HardwareID with GetHardwareID-button!!")
            form.txtHardwareID.Text = hardwareID
            AssertRefused(form, "Please fill in Fullname!!")
            form.txtFullName.Text = "Jan"
            AssertRefused(form, "Please fill in Company!!")
            form.txtCompany.Text = "Acme"
            AssertRefused(form, "Please fill in Address, City!!")
            form.txtCity.Text = "Brussel"
            AssertRefused(form, "Please fill in correct Individual BGGGMember ID!!")
            ' Switching to Collectif moves the failure to the collective ID, whose year box is
            ' still empty.
            form.rdbCollectif.Checked = True
            AssertRefused(form, "Please fill correct Collectif BGGGMember ID!!")
        End Using
    End Sub

    <Fact>
    Sub WithNoMailServerTheSmtpErrorShowsAndTheFormGoesOn()
        Using form As frmCPTEXReg = OpenFilledForm()
            ' pkill -f matches the server's whole command line, and the final True waits for pkill
            ' to finish.
            Shell("pkill -f ""aiosmtpd -n -l 127.0.0.1:25""", AppWinStyle.Hide, True)
            Try
                ' Half a second lets the server process go before the send is tried.
                Threading.Thread.Sleep(500)
                AssertRefused(form, "Message could not be sent.")
                ' The SMTP failure only shows a message box; the form stays open and usable.
                Assert.True(form.Visible)
            Finally
                ' Finally runs the services script again, found four folders above the test
                ' output, so later tests have a mail server even when an assert here fails.
                Shell("bash " & Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../stubs/services.sh"), AppWinStyle.Hide, True)
            End Try
        End Using
    End Sub

End Class
