' Runs as a registration form: it gets a hardware ID from a helper program, checks the user's
' contact and membership entries, and mails them as a plain-text message over SMTP. Get Hardware
' ID has to run first, because the send handler rejects any txtHardwareID text that is not five
' dash-separated groups of four hex digits. The membership group shows only when the combo reads
' YES. Its radio buttons then choose between the individual ID boxes (one letter, two digits, two
' digits) and the collective ID boxes (three letters, two digits). KeyPress, TextChanged and
' LostFocus handlers on each box filter keys, cap the length, upper-case letters and move focus
' on. Printing captures the form's pixels into formImage, which the PrintPage handler then draws.
Imports System.Drawing.Printing
Imports System.IO
Imports System.Net.Mail

Public Class frmCPTEXReg

    ''' <summary>
    ''' Deletes any old output file, runs HID.exe from the application folder, then reads the first
    ''' line of HardwareID.txt in My Documents into txtHardwareID. The read is in Finally, so it
    ''' still runs when Delete or Shell throws. If the file is missing, the box is set to an empty
    ''' string.
    ''' </summary>
    Private Sub cmdGetHardwareID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGetHardwareID.Click
        Dim retValue As Integer
        Dim sOutputFile As String
        Dim HardwareID As String = ""
        Dim txtFileHID As StreamReader
        Dim sFullPath As String

        ' The trailing backslash lets the file name be appended directly.
        sOutputFile = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\"
        sFullPath = AppDomain.CurrentDomain.BaseDirectory
        'run HID program , it will make outputfile HardwareID.txt in sOutputFile
        Try
            ' An older HardwareID.txt must not be shown as the ID of this run.
            File.Delete(sOutputFile & "HardwareID.txt")
            ' With Wait set to True, Shell blocks the UI thread until HID.exe exits or 10000 ms
            ' pass, running it hidden. Chr(34) quotes keep an output path with spaces as a single
            ' argument.
            retValue = Shell(sFullPath & "HID.exe" & " " & Chr(34) _
                               & sOutputFile & "HardwareID.txt" & Chr(34), vbHide, True, 10000)
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            'read textfile HardwareID.txt in sOutputFile to textvariable HardwareID
            If File.Exists(sOutputFile & "HardwareID.txt") Then
                txtFileHID = File.OpenText(sOutputFile & "HardwareID.txt")
                ' Only the first line is used; an empty file yields Nothing, which shows as an
                ' empty box.
                HardwareID = txtFileHID.ReadLine
                txtFileHID.Close()
            Else
                MsgBox("Can't find HardwareID.txt file!")
            End If
        End Try

        ' Place textvariable HardwareID into textbox txtHardwareID
        txtHardwareID.Text = HardwareID

    End Sub

    ''' <summary>
    ''' Runs the checks in a fixed order and shows only the first failure's message: email format,
    ''' hardware ID pattern, full name, company, address and city, then the member ID when the combo
    ''' is YES. Nothing is built or sent unless every check passes.
    ''' </summary>
    Private Sub cmdSendEmail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSendEmail.Click
        'Controle before sending email
        'Control 1 if E-mailaddress is filled in and has valid emailaddress format
        Dim xRegMailAdr As System.Text.RegularExpressions.Regex
        Dim xRegExHardwareID As System.Text.RegularExpressions.Regex
        Dim xMailAddress As String
        Dim xMailBerichtCPTEX As String
        Dim xSmtpClient As SmtpClient
        Dim xSendToAddress As String
        Dim xMCPTEX As MailMessage

        xMCPTEX = New MailMessage()
        xRegMailAdr = New System.Text.RegularExpressions.Regex("^[a-zA-Z0-9._%+-]+@[a-zA-Z0-9.-]+\.[a-zA-Z]{2,6}$")
        ' Requires exactly five groups of four hex digits joined by dashes, in either case. For
        ' example, "1A2B-3C4D-5E6F-7a8b-9C0D" (24 characters) passes, but one missing digit fails.
        xRegExHardwareID = New System.Text.RegularExpressions.Regex("^[A-Fa-f0-9][A-Fa-f0-9][A-Fa-f0-9][A-Fa-f0-9]\-[A-Fa-f0-9][A-Fa-f0-9][A-Fa-f0-9][A-Fa-f0-9]\-[A-Fa-f0-9][A-Fa-f0-9][A-Fa-f0-9][A-Fa-f0-9]\-[A-Fa-f0-9][A-Fa-f0-9][A-Fa-f0-9][A-Fa-f0-9]\-[A-Fa-f0-9][A-Fa-f0-9][A-Fa-f0-9][A-Fa-f0-9]$")

        If Not (xRegMailAdr.IsMatch(txtEmailAddress.Text)) Then

            ' The regex has already failed here; Trim tells an empty or blank entry ("  ") apart
            ' from a malformed one.
            If txtEmailAddress.Text.Trim = "" Then
                MessageBox.Show("Please fill in emailaddress!!")
            Else
                MessageBox.Show("Please fill in a valid emailaddress!!")
            End If
            'Control 2 if HardwareID is filled in with valid format
        ElseIf Not (xRegExHardwareID.IsMatch(txtHardwareID.Text)) Then
            MessageBox.Show("Please get HardwareID with GetHardwareID-button!!")
        ElseIf txtFullName.Text.Trim() = "" Then
            MessageBox.Show("Please fill in Fullname!!")
        ElseIf txtCompany.Text.Trim() = "" Then
            MessageBox.Show("Please fill in Company!!")
        ElseIf txtAddress.Text.Trim = "" Or txtCity.Text.Trim = "" Then
            MessageBox.Show("Please fill in Address, City!!")
        Else
            If cboBGGGMember.Text = "YES" Then
                'Controle BGGGMEMBERID
                If rdbIndividual.Checked = True _
                Then
                    ' Only emptiness is checked here; the lengths are held by the LostFocus
                    ' handlers below. For example, letter "B", number "12" and an empty year fail
                    ' this check.
                    If txtZoneILetter.Text = "" Or txtZoneIGetal.Text = "" Or txtZoneIJaar.Text = "" Then
                        MessageBox.Show("Please fill in correct Individual BGGGMember ID!!")
                        Exit Sub
                    End If
                ElseIf rdbCollectif.Checked = True Then
                    If txtZoneC3Letters.Text = "" Or txtZoneCJaar.Text = "" Then
                        MessageBox.Show("Please fill correct Collectif BGGGMember ID!!")
                        Exit Sub
                    End If
                Else
                    ' Reached when the combo is YES but neither radio button is checked.
                    MessageBox.Show("Please set BGGG Member to 'NO' when no Member ID is filled in")
                    Exit Sub
                End If

            End If

            xMailAddress = txtEmailAddress.Text
            xSendToAddress = "support@vendor.example"
            ' The user's typed address becomes the sender, and the fixed support address is the
            ' only recipient. The Try below catches only SmtpException, so errors raised while
            ' building the message are outside it.
            xMCPTEX.From = New MailAddress(xMailAddress)
            xMCPTEX.To.Add(New MailAddress(xSendToAddress))
            xMCPTEX.Subject = "CPTEX Registration from " & txtFullName.Text

            xMailBerichtCPTEX = "Sending mail Registration CPTEX8 1.38" & vbCrLf
            xMailBerichtCPTEX = xMailBerichtCPTEX & "BGGGMember: " & cboBGGGMember.Text & vbCrLf

            If cboBGGGMember.Text = "YES" Then
                If rdbIndividual.Checked = True Then
                    ' Individual ID format: letter "B", number "12" and year "09" give
                    ' "B.12-I.09".
                    xMailBerichtCPTEX = xMailBerichtCPTEX & "BGGGMemberID: " & txtZoneILetter.Text & "." & txtZoneIGetal.Text & "-I." & txtZoneIJaar.Text & vbCrLf
                ElseIf rdbCollectif.Checked = True Then
                    ' Collective ID format: letters "ABC" and year "09" give "ABC-C.09".
                    xMailBerichtCPTEX = xMailBerichtCPTEX & "BGGGMemberID: " & txtZoneC3Letters.Text & "-C." & txtZoneCJaar.Text & vbCrLf
                End If
            End If
            xMailBerichtCPTEX = xMailBerichtCPTEX & "FullName: " & txtFullName.Text & vbCrLf
            xMailBerichtCPTEX = xMailBerichtCPTEX & "Company: " & txtCompany.Text & vbCrLf
            xMailBerichtCPTEX = xMailBerichtCPTEX & "Address: " & txtAddress.Text & vbCrLf
            ' Postal code and city share one line, joined by a space.
            xMailBerichtCPTEX = xMailBerichtCPTEX & "PostalCode & City: " & txtPostalCode.Text & " " & txtCity.Text & vbCrLf
            xMailBerichtCPTEX = xMailBerichtCPTEX & "Country: " & txtCountry.Text & vbCrLf
            xMailBerichtCPTEX = xMailBerichtCPTEX & "Emailaddress: " & txtEmailAddress.Text & vbCrLf
            xMailBerichtCPTEX = xMailBerichtCPTEX & "ComputerName: " & txtComputerName.Text & vbCrLf
            xMailBerichtCPTEX = xMailBerichtCPTEX & "OS: " & txtOS.Text & vbCrLf
            xMailBerichtCPTEX = xMailBerichtCPTEX & "HardwareID: " & txtHardwareID.Text & vbCrLf

            xMCPTEX.Body = xMailBerichtCPTEX

            ' No credentials or SSL are set; Send blocks until the server accepts the message or
            ' fails.
            xSmtpClient = New SmtpClient()
            xSmtpClient.Host = "smtp.vendor.example"
            xSmtpClient.Port = 25

            Try
                xSmtpClient.Send(xMCPTEX)
                MessageBox.Show("Registration is sent by e-mail!!")
            Catch ex As SmtpException
                MsgBox(ex.Message)
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Setting SelectedIndex raises cboBGGGMember_SelectedIndexChanged, which shows or hides the
    ''' member group according to the chosen item's text.
    ''' </summary>
    Private Sub frmCPTEXReg_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtComputerName.Text = My.Computer.Name
        txtOS.Text = My.Computer.Info.OSFullName & " " & My.Computer.Info.OSPlatform & " " & My.Computer.Info.OSVersion
        cboBGGGMember.SelectedIndex = 1
    End Sub

    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        PrintForm()
    End Sub

    ''' <summary>
    ''' Written by PrintForm and read by PrintDocument1_PrintPage, so a page can only be drawn after
    ''' PrintForm has captured an image.
    ''' </summary>
    Private formImage As Bitmap

    Private Const SRCCOPY As Int32 = &HCC0020    ' source image is direct copied

    ' screen image is bitblt to printer
    Private Declare Function BitBlt Lib "gdi32.dll" (ByVal hdcDest As IntPtr, _
                                   ByVal x As Int32, _
                                   ByVal y As Int32, _
                                   ByVal Width As Int32, _
                                   ByVal Height As Int32, _
                                   ByVal hdcSrc As IntPtr, _
                                   ByVal xSrc As Int32, _
                                   ByVal ySrc As Int32, _
                                   ByVal dwRop As Int32) As Boolean

    ''' <summary>
    ''' Copies the form's on-screen pixels with BitBlt from the window's device context into
    ''' formImage, then prints it. By default only the client area is copied; with fullWindow the
    ''' borders and title bar are included.
    ''' </summary>
    Public Sub PrintForm(Optional ByVal fullWindow As Boolean = False)
        With Me
            Dim g As Graphics = .CreateGraphics()
            If fullWindow Then
                ' Passing g makes the bitmap take the screen Graphics' resolution.
                formImage = New Bitmap(.Width, .Height, g)
            Else
                formImage = New Bitmap(.ClientRectangle.Width, .ClientRectangle.Height, g)
            End If
            Dim mg As Graphics = Graphics.FromImage(formImage)
            ' GetHdc locks each Graphics for GDI use, so both handles are released before Dispose.
            Dim dc1 As IntPtr = g.GetHdc()
            Dim dc2 As IntPtr = mg.GetHdc()
            If fullWindow Then
                ' Example: Width 400 with client width 384 gives borderX 16; Height 300 with
                ' client height 262 gives borderY 38. The source origin is then (-8, -30): half
                ' the side border to the left, and the rest of the height difference taken as the
                ' top edge and title bar.
                Dim borderX As Integer = .Width - .ClientRectangle.Width
                Dim borderY As Integer = .Height - .ClientRectangle.Height
                BitBlt(dc2, 0, 0, .ClientRectangle.Width + borderX, _
                       .ClientRectangle.Height + borderY, dc1, -borderX \ 2, -(borderY - borderX \ 2), SRCCOPY)
            Else
                BitBlt(dc2, 0, 0, .ClientRectangle.Width, .ClientRectangle.Height, dc1, _
                    .ClientRectangle.X, .ClientRectangle.Y, SRCCOPY)
            End If
            g.ReleaseHdc(dc1)
            g.Dispose()
            mg.ReleaseHdc(dc2)
            mg.Dispose()
            ' Print raises PrintPage, which draws the formImage captured above.
            PrintDocument1.Print()
            g.Dispose()
        End With
    End Sub

    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' Draws the captured image at offset (100, 200) in the page's Graphics units.
        e.Graphics.DrawImage(formImage, 100, 200)
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Dim VisitWebpage As Object
        ' Late-bound WScript.Shell COM object; Run opens the quoted web address with the system's
        ' default handler.
        VisitWebpage = CreateObject("WScript.Shell", "")
        VisitWebpage.Run("""http://www.vendor.example/cptex.htm""")
        VisitWebpage = Nothing
    End Sub

    Private Sub cboBGGGMember_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboBGGGMember.SelectedIndexChanged
        ' Any text other than NO or YES leaves the group's visibility unchanged.
        If cboBGGGMember.Text = "NO" Then
            grpBGGGMember.Visible = False
        ElseIf cboBGGGMember.Text = "YES" Then
            grpBGGGMember.Visible = True
            ' If this changes the radio state, it raises the CheckedChanged handler, which enables
            ' the individual boxes and focuses the letter box.
            rdbIndividual.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Shared by both radio buttons, it runs for the one being unchecked and the one being checked.
    ''' It therefore reads both Checked states instead of using sender.
    ''' </summary>
    Private Sub rdbIndividualCollectief_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
        rdbIndividual.CheckedChanged, rdbCollectif.CheckedChanged
        txtZoneC3Letters.Enabled = rdbCollectif.Checked
        txtZoneCJaar.Enabled = rdbCollectif.Checked
        lblC1.Enabled = rdbCollectif.Checked
        txtZoneILetter.Enabled = rdbIndividual.Checked
        txtZoneIGetal.Enabled = rdbIndividual.Checked
        txtZoneIJaar.Enabled = rdbIndividual.Checked
        lblI1.Enabled = rdbIndividual.Checked
        lblI2.Enabled = rdbIndividual.Checked
        If rdbIndividual.Checked = True Then
            txtZoneILetter.Focus()
        End If
        If rdbCollectif.Checked = True Then
            txtZoneC3Letters.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Lets through letters of either case and Backspace; TextChanged upper-cases the letters.
    ''' </summary>
    Private Sub txtZoneILetter_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtZoneILetter.KeyPress
        Dim ab As TextBox = CType(sender, TextBox)

        If e.KeyChar >= "A"c And e.KeyChar <= "Z"c Then
            Exit Sub
        ElseIf e.KeyChar >= "a"c And e.KeyChar <= "z"c Then
            Exit Sub
        ElseIf Asc(e.KeyChar) = Keys.Back Then
            Exit Sub
        End If

        ' Unlike the other KeyPress handlers, a rejected key here also empties the box before the
        ' key is dropped.
        ab.Text = ""
        e.Handled = True
    End Sub

    Private Sub txtZoneILetter_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtZoneILetter.LostFocus
        Dim t As TextBox = CType(sender, TextBox)
        ' Once any individual box holds text, focus is pulled back until the letter box has
        ' exactly one character. When all three are empty, the user may leave.
        If txtZoneILetter.Text <> "" Or txtZoneIGetal.Text <> "" Or txtZoneIJaar.Text <> "" Then
            If t.Text.Length <> 1 Then
                t.Focus()
            End If
        End If
    End Sub

    Private Sub txtZoneILetter_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtZoneILetter.TextChanged
        Dim t As TextBox = CType(sender, TextBox)
        ' Assigning Text can raise TextChanged again, so this handler runs nested on the
        ' upper-cased value.
        t.Text = UCase(t.Text)
        ' A pasted "ab" becomes "AB" and is cut to "A"; a single letter moves focus to the number
        ' box.
        If t.Text.Length > 1 Then
            t.Text = t.Text.Substring(0, 1)
        ElseIf t.Text.Length = 1 Then
            txtZoneIGetal.Focus()
        End If
        ' Assigning Text moves the caret to the start; this puts it back at the end so typing
        ' continues.
        t.Select(t.Text.Length, t.Text.Length)
    End Sub

    Private Sub txtZoneIGetal_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtZoneIGetal.KeyPress
        'Numeric only
        Dim ab As TextBox = CType(sender, TextBox)
        ' Keeps the current text so a rejected key can be dropped without changing the box.
        Dim strTestAlpha As String = ab.Text
        If e.KeyChar >= "0"c And e.KeyChar <= "9"c Then
            Exit Sub
        ElseIf Asc(e.KeyChar) = Keys.Back Then
            Exit Sub
        End If

        ab.Text = strTestAlpha
        ' Handled = True stops the TextBox from inserting the rejected character.
        e.Handled = True
    End Sub
    'Numeric only field
    Private Sub txtZoneIGetal_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtZoneIGetal.LostFocus
        Dim t As TextBox = CType(sender, TextBox)
        If txtZoneILetter.Text <> "" Or txtZoneIGetal.Text <> "" Or txtZoneIJaar.Text <> "" Then
            ' Once any individual box holds text, focus returns here until the number has exactly
            ' two digits.
            If t.Text.Length <> 2 Then
                t.Focus()
            End If
        End If
    End Sub

    Private Sub txtZoneIGetal_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtZoneIGetal.TextChanged
        Dim t As TextBox = CType(sender, TextBox)
        ' A pasted "123" is cut to "12"; two digits move focus to the year box.
        If t.Text.Length > 2 Then
            t.Text = t.Text.Substring(0, 2)
        ElseIf t.Text.Length = 2 Then
            txtZoneIJaar.Focus()
        End If
        t.Select(t.Text.Length, t.Text.Length)
    End Sub

    Private Sub txtZoneIJaar_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtZoneIJaar.KeyPress
        'Numeric only
        Dim ab As TextBox = CType(sender, TextBox)
        ' Same digits-and-Backspace filter as the number box.
        Dim strTestAlpha As String = ab.Text
        If e.KeyChar >= "0"c And e.KeyChar <= "9"c Then
            Exit Sub
        ElseIf Asc(e.KeyChar) = Keys.Back Then
            Exit Sub
        End If

        ab.Text = strTestAlpha
        e.Handled = True
    End Sub

    Private Sub txtZoneIJaar_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtZoneIJaar.LostFocus
        Dim t As TextBox = CType(sender, TextBox)
        If txtZoneILetter.Text <> "" Or txtZoneIGetal.Text <> "" Or txtZoneIJaar.Text <> "" Then
            ' Once any individual box holds text, the year must be two digits before focus can
            ' leave.
            If t.Text.Length <> 2 Then
                t.Focus()
            End If
        End If
    End Sub

    Private Sub txtZoneIJaar_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtZoneIJaar.TextChanged
        Dim t As TextBox = CType(sender, TextBox)
        ' Two digits finish the individual ID, so focus moves to the full name box.
        If t.Text.Length > 2 Then
            t.Text = t.Text.Substring(0, 2)
        ElseIf t.Text.Length = 2 Then
            txtFullName.Focus()
        End If
        t.Select(t.Text.Length, t.Text.Length)
    End Sub

    ''' <summary>
    ''' Lets through letters and Backspace; unlike the individual letter box, a rejected key leaves
    ''' the text as it is.
    ''' </summary>
    Private Sub txtZoneC3Letters_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtZoneC3Letters.KeyPress
        Dim ab As TextBox = CType(sender, TextBox)
        Dim strTestAlpha As String = ab.Text
        If e.KeyChar >= "A"c And e.KeyChar <= "Z"c Then
            Exit Sub
        ElseIf e.KeyChar >= "a"c And e.KeyChar <= "z"c Then
            Exit Sub
        ElseIf Asc(e.KeyChar) = Keys.Back Then
            Exit Sub
        End If

        ab.Text = strTestAlpha
        e.Handled = True
    End Sub

    Private Sub txtZoneC3Letters_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtZoneC3Letters.LostFocus
        Dim t As TextBox = CType(sender, TextBox)
        ' Only the two collective boxes count here; once either holds text, exactly three letters
        ' are required.
        If txtZoneC3Letters.Text <> "" Or txtZoneCJaar.Text <> "" Then
            If t.Text.Length <> 3 Then
                t.Focus()
            End If
        End If
    End Sub

    Private Sub txtZoneC3Letters_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtZoneC3Letters.TextChanged
        Dim t As TextBox = CType(sender, TextBox)
        ' Letters are upper-cased, and input past three is cut off; for example, "abcd" becomes
        ' "ABC", and focus moves to the year box.
        t.Text = UCase(t.Text)
        If t.Text.Length > 3 Then
            t.Text = t.Text.Substring(0, 3)
        ElseIf t.Text.Length = 3 Then
            txtZoneCJaar.Focus()
        End If
        t.Select(t.Text.Length, t.Text.Length)
    End Sub

    Private Sub txtZoneCJaar_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtZoneCJaar.KeyPress
        'Numeric only
        Dim ab As TextBox = CType(sender, TextBox)
        ' Same digits-and-Backspace filter as the individual year box.
        Dim strTestAlpha As String = ab.Text
        If e.KeyChar >= "0"c And e.KeyChar <= "9"c Then
            Exit Sub
        ElseIf Asc(e.KeyChar) = Keys.Back Then
            Exit Sub
        End If

        ab.Text = strTestAlpha
        e.Handled = True
    End Sub

    Private Sub txtZoneCJaar_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtZoneCJaar.LostFocus
        Dim t As TextBox = CType(sender, TextBox)
        ' Once either collective box holds text, the year must be exactly two digits.
        If txtZoneC3Letters.Text <> "" Or txtZoneCJaar.Text <> "" Then
            If t.Text.Length <> 2 Then
                t.Focus()
            End If
        End If
    End Sub

    Private Sub txtZoneCJaar_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtZoneCJaar.TextChanged
        Dim t As TextBox = CType(sender, TextBox)
        ' Two digits finish the collective ID, so focus moves to the full name box, as it does
        ' after the individual year.
        If t.Text.Length > 2 Then
            t.Text = t.Text.Substring(0, 2)
        ElseIf t.Text.Length = 2 Then
            txtFullName.Focus()
        End If
        t.Select(t.Text.Length, t.Text.Length)
    End Sub
End Class
