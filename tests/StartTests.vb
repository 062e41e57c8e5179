Imports Xunit

Public Class StartTests

    <Fact>
    Sub LoadFillsComputerAndOSAndStartsAsNoMember()
        Using form As frmCPTEXReg = OpenForm()
            Assert.Equal(My.Computer.Name, form.txtComputerName.Text)
            ' StartsWith lets the OS box hold more text after the OS full name.
            Assert.StartsWith(My.Computer.Info.OSFullName, form.txtOS.Text)
            ' The combo starts on NO, so the member group starts hidden.
            Assert.Equal("NO", form.cboBGGGMember.Text)
            Assert.False(form.grpBGGGMember.Visible)
        End Using
    End Sub

End Class

Public Class MemberIDEntryTests

    <Fact>
    Sub YesShowsTheGroupOnIndividualAndCollectiveSwapsTheBoxes()
        Using form As frmCPTEXReg = OpenForm()
            ' Index 0 is YES and shows the group; index 1, used at the end, is NO and hides it
            ' again.
            form.cboBGGGMember.SelectedIndex = 0
            Assert.True(form.grpBGGGMember.Visible)
            ' Individual is the default kind, so only its three boxes are enabled.
            Assert.True(form.rdbIndividual.Checked)
            Assert.True(form.txtZoneILetter.Enabled And form.txtZoneIGetal.Enabled And form.txtZoneIJaar.Enabled)
            Assert.False(form.txtZoneC3Letters.Enabled Or form.txtZoneCJaar.Enabled)

            ' Checking Collectif swaps which set of boxes is enabled; only one kind of ID can be
            ' typed at a time.
            form.rdbCollectif.Checked = True
            Assert.False(form.txtZoneILetter.Enabled Or form.txtZoneIGetal.Enabled Or form.txtZoneIJaar.Enabled)
            Assert.True(form.txtZoneC3Letters.Enabled And form.txtZoneCJaar.Enabled)

            form.cboBGGGMember.SelectedIndex = 1
            Assert.False(form.grpBGGGMember.Visible)
        End Using
    End Sub

    <Fact>
    Sub KeysAreCheckedAndUpperCased()
        Using form As frmCPTEXReg = OpenForm()
            form.cboBGGGMember.SelectedIndex = 0
            ' TypeInto sends WM_CHAR so the form's key handling runs: a letter box upper-cases
            ' letters.
            TypeInto(form.txtZoneILetter, "b")
            Assert.Equal("B", form.txtZoneILetter.Text)
            ' After a digit in the letter box, the box holds nothing, not the earlier "B".
            TypeInto(form.txtZoneILetter, "7")
            Assert.Equal("", form.txtZoneILetter.Text)

            ' The number and year boxes keep digits only: "1x2" becomes "12" and "q0" becomes "0".
            TypeInto(form.txtZoneIGetal, "1x2")
            Assert.Equal("12", form.txtZoneIGetal.Text)
            TypeInto(form.txtZoneIJaar, "q0")
            Assert.Equal("0", form.txtZoneIJaar.Text)

            form.rdbCollectif.Checked = True
            ' The collective box drops digits and upper-cases letters, so "a1bc" becomes "ABC".
            TypeInto(form.txtZoneC3Letters, "a1bc")
            Assert.Equal("ABC", form.txtZoneC3Letters.Text)
            TypeInto(form.txtZoneCJaar, "z9")
            Assert.Equal("9", form.txtZoneCJaar.Text)
        End Using
    End Sub

    <Fact>
    Sub LongerTextIsCutToTheBoxLength()
        Using form As frmCPTEXReg = OpenForm()
            form.cboBGGGMember.SelectedIndex = 0
            ' Setting Text directly skips the key handling, yet each box still cuts to its length
            ' and upper-cases: lengths 1, 2, 2, 3 and 2 turn "abc" into "A", "0567" into "05",
            ' "wxyz" into "WXY" and "987" into "98".
            form.txtZoneILetter.Text = "abc"
            form.txtZoneIGetal.Text = "1234"
            form.txtZoneIJaar.Text = "0567"
            form.txtZoneC3Letters.Text = "wxyz"
            form.txtZoneCJaar.Text = "987"
            Assert.Equal("A", form.txtZoneILetter.Text)
            Assert.Equal("12", form.txtZoneIGetal.Text)
            Assert.Equal("05", form.txtZoneIJaar.Text)
            Assert.Equal("WXY", form.txtZoneC3Letters.Text)
            Assert.Equal("98", form.txtZoneCJaar.Text)
        End Using
    End Sub

End Class
