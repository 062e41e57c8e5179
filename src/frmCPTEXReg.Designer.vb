<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCPTEXReg
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.cmdSendEmail = New System.Windows.Forms.Button()
        Me.txtFullName = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtCompany = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtAddress = New System.Windows.Forms.TextBox()
        Me.txtPostalCode = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtCity = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtCountry = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtEmailAddress = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtComputerName = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtHardwareID = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.cmdGetHardwareID = New System.Windows.Forms.Button()
        Me.txtOS = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.cmdPrint = New System.Windows.Forms.Button()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.cboBGGGMember = New System.Windows.Forms.ComboBox()
        Me.grpBGGGMember = New System.Windows.Forms.GroupBox()
        Me.lblC1 = New System.Windows.Forms.Label()
        Me.lblI2 = New System.Windows.Forms.Label()
        Me.lblI1 = New System.Windows.Forms.Label()
        Me.txtZoneCJaar = New System.Windows.Forms.TextBox()
        Me.txtZoneC3Letters = New System.Windows.Forms.TextBox()
        Me.txtZoneIJaar = New System.Windows.Forms.TextBox()
        Me.txtZoneIGetal = New System.Windows.Forms.TextBox()
        Me.txtZoneILetter = New System.Windows.Forms.TextBox()
        Me.rdbCollectif = New System.Windows.Forms.RadioButton()
        Me.rdbIndividual = New System.Windows.Forms.RadioButton()
        Me.grpBGGGMember.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdSendEmail
        '
        Me.cmdSendEmail.Location = New System.Drawing.Point(362, 389)
        Me.cmdSendEmail.Name = "cmdSendEmail"
        Me.cmdSendEmail.Size = New System.Drawing.Size(139, 23)
        Me.cmdSendEmail.TabIndex = 13
        Me.cmdSendEmail.Text = "Registration with E-mail"
        Me.cmdSendEmail.UseVisualStyleBackColor = True
        '
        'txtFullName
        '
        Me.txtFullName.Location = New System.Drawing.Point(97, 12)
        Me.txtFullName.Name = "txtFullName"
        Me.txtFullName.Size = New System.Drawing.Size(538, 20)
        Me.txtFullName.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(11, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(54, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Full Name"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(11, 41)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(51, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Company"
        '
        'txtCompany
        '
        Me.txtCompany.Location = New System.Drawing.Point(97, 38)
        Me.txtCompany.Name = "txtCompany"
        Me.txtCompany.Size = New System.Drawing.Size(538, 20)
        Me.txtCompany.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(11, 67)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(45, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Address"
        '
        'txtAddress
        '
        Me.txtAddress.Location = New System.Drawing.Point(97, 64)
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.Size = New System.Drawing.Size(538, 20)
        Me.txtAddress.TabIndex = 2
        '
        'txtPostalCode
        '
        Me.txtPostalCode.Location = New System.Drawing.Point(97, 90)
        Me.txtPostalCode.Name = "txtPostalCode"
        Me.txtPostalCode.Size = New System.Drawing.Size(107, 20)
        Me.txtPostalCode.TabIndex = 3
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(11, 93)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(60, 13)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "Postalcode"
        '
        'txtCity
        '
        Me.txtCity.Location = New System.Drawing.Point(254, 90)
        Me.txtCity.Name = "txtCity"
        Me.txtCity.Size = New System.Drawing.Size(381, 20)
        Me.txtCity.TabIndex = 4
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(224, 93)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(24, 13)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "City"
        '
        'txtCountry
        '
        Me.txtCountry.Location = New System.Drawing.Point(97, 116)
        Me.txtCountry.Name = "txtCountry"
        Me.txtCountry.Size = New System.Drawing.Size(538, 20)
        Me.txtCountry.TabIndex = 5
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(11, 119)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(43, 13)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "Country"
        '
        'txtEmailAddress
        '
        Me.txtEmailAddress.Location = New System.Drawing.Point(97, 142)
        Me.txtEmailAddress.Name = "txtEmailAddress"
        Me.txtEmailAddress.Size = New System.Drawing.Size(538, 20)
        Me.txtEmailAddress.TabIndex = 6
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(11, 145)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(72, 13)
        Me.Label7.TabIndex = 2
        Me.Label7.Text = "E-mailaddress"
        '
        'txtComputerName
        '
        Me.txtComputerName.Location = New System.Drawing.Point(97, 168)
        Me.txtComputerName.Name = "txtComputerName"
        Me.txtComputerName.Size = New System.Drawing.Size(538, 20)
        Me.txtComputerName.TabIndex = 7
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(11, 171)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(78, 13)
        Me.Label8.TabIndex = 2
        Me.Label8.Text = "Computername"
        '
        'txtHardwareID
        '
        Me.txtHardwareID.Location = New System.Drawing.Point(97, 305)
        Me.txtHardwareID.Name = "txtHardwareID"
        Me.txtHardwareID.Size = New System.Drawing.Size(359, 20)
        Me.txtHardwareID.TabIndex = 9
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(11, 308)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(64, 13)
        Me.Label9.TabIndex = 2
        Me.Label9.Text = "HardwareID"
        '
        'cmdGetHardwareID
        '
        Me.cmdGetHardwareID.Location = New System.Drawing.Point(462, 303)
        Me.cmdGetHardwareID.Name = "cmdGetHardwareID"
        Me.cmdGetHardwareID.Size = New System.Drawing.Size(99, 23)
        Me.cmdGetHardwareID.TabIndex = 10
        Me.cmdGetHardwareID.Text = "Get HardwareID"
        Me.cmdGetHardwareID.UseVisualStyleBackColor = True
        '
        'txtOS
        '
        Me.txtOS.Location = New System.Drawing.Point(97, 194)
        Me.txtOS.Name = "txtOS"
        Me.txtOS.Size = New System.Drawing.Size(538, 20)
        Me.txtOS.TabIndex = 8
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(11, 197)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(22, 13)
        Me.Label10.TabIndex = 2
        Me.Label10.Text = "OS"
        '
        'cmdPrint
        '
        Me.cmdPrint.Location = New System.Drawing.Point(97, 389)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(151, 23)
        Me.cmdPrint.TabIndex = 11
        Me.cmdPrint.Text = "Print Registration Form"
        Me.cmdPrint.UseVisualStyleBackColor = True
        '
        'PrintDocument1
        '
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(11, 346)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(348, 20)
        Me.Label12.TabIndex = 6
        Me.Label12.Text = "Two methods for registration of CPTEX Program"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(101, 418)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(147, 13)
        Me.Label13.TabIndex = 7
        Me.Label13.Text = "and FAX to +32 (000) 000000"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(370, 418)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(90, 13)
        Me.Label14.TabIndex = 8
        Me.Label14.Text = "(Simplest method)"
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Location = New System.Drawing.Point(543, 461)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(83, 13)
        Me.LinkLabel1.TabIndex = 12
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Visit our website"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(282, 379)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(55, 31)
        Me.Label15.TabIndex = 10
        Me.Label15.Text = "OR"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(18, 459)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(407, 16)
        Me.Label16.TabIndex = 14
        Me.Label16.Text = "Support needed? Telephone +32 (0)00/000000  or support@vendor.example"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(11, 223)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(85, 13)
        Me.Label17.TabIndex = 0
        Me.Label17.Text = "BGGG Member?"
        '
        'cboBGGGMember
        '
        Me.cboBGGGMember.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBGGGMember.FormattingEnabled = True
        Me.cboBGGGMember.Items.AddRange(New Object() {"YES", "NO"})
        Me.cboBGGGMember.Location = New System.Drawing.Point(97, 220)
        Me.cboBGGGMember.Name = "cboBGGGMember"
        Me.cboBGGGMember.Size = New System.Drawing.Size(75, 21)
        Me.cboBGGGMember.TabIndex = 1
        '
        'grpBGGGMember
        '
        Me.grpBGGGMember.Controls.Add(Me.lblC1)
        Me.grpBGGGMember.Controls.Add(Me.lblI2)
        Me.grpBGGGMember.Controls.Add(Me.lblI1)
        Me.grpBGGGMember.Controls.Add(Me.txtZoneCJaar)
        Me.grpBGGGMember.Controls.Add(Me.txtZoneC3Letters)
        Me.grpBGGGMember.Controls.Add(Me.txtZoneIJaar)
        Me.grpBGGGMember.Controls.Add(Me.txtZoneIGetal)
        Me.grpBGGGMember.Controls.Add(Me.txtZoneILetter)
        Me.grpBGGGMember.Controls.Add(Me.rdbCollectif)
        Me.grpBGGGMember.Controls.Add(Me.rdbIndividual)
        Me.grpBGGGMember.Location = New System.Drawing.Point(178, 220)
        Me.grpBGGGMember.Name = "grpBGGGMember"
        Me.grpBGGGMember.Size = New System.Drawing.Size(457, 69)
        Me.grpBGGGMember.TabIndex = 2
        Me.grpBGGGMember.TabStop = False
        Me.grpBGGGMember.Text = "Type of BGGG Member?"
        Me.grpBGGGMember.Visible = False
        '
        'lblC1
        '
        Me.lblC1.AutoSize = True
        Me.lblC1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblC1.Location = New System.Drawing.Point(189, 45)
        Me.lblC1.Name = "lblC1"
        Me.lblC1.Size = New System.Drawing.Size(26, 13)
        Me.lblC1.TabIndex = 7
        Me.lblC1.Text = "- C ."
        '
        'lblI2
        '
        Me.lblI2.AutoSize = True
        Me.lblI2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblI2.Location = New System.Drawing.Point(221, 23)
        Me.lblI2.Name = "lblI2"
        Me.lblI2.Size = New System.Drawing.Size(22, 13)
        Me.lblI2.TabIndex = 7
        Me.lblI2.Text = "- I ."
        '
        'lblI1
        '
        Me.lblI1.AutoSize = True
        Me.lblI1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblI1.Location = New System.Drawing.Point(173, 22)
        Me.lblI1.Name = "lblI1"
        Me.lblI1.Size = New System.Drawing.Size(10, 13)
        Me.lblI1.TabIndex = 7
        Me.lblI1.Text = "."
        '
        'txtZoneCJaar
        '
        Me.txtZoneCJaar.Location = New System.Drawing.Point(221, 42)
        Me.txtZoneCJaar.Name = "txtZoneCJaar"
        Me.txtZoneCJaar.Size = New System.Drawing.Size(31, 20)
        Me.txtZoneCJaar.TabIndex = 6
        '
        'txtZoneC3Letters
        '
        Me.txtZoneC3Letters.Location = New System.Drawing.Point(152, 42)
        Me.txtZoneC3Letters.Name = "txtZoneC3Letters"
        Me.txtZoneC3Letters.Size = New System.Drawing.Size(31, 20)
        Me.txtZoneC3Letters.TabIndex = 5
        '
        'txtZoneIJaar
        '
        Me.txtZoneIJaar.Location = New System.Drawing.Point(248, 19)
        Me.txtZoneIJaar.Name = "txtZoneIJaar"
        Me.txtZoneIJaar.Size = New System.Drawing.Size(31, 20)
        Me.txtZoneIJaar.TabIndex = 3
        '
        'txtZoneIGetal
        '
        Me.txtZoneIGetal.Location = New System.Drawing.Point(184, 20)
        Me.txtZoneIGetal.Name = "txtZoneIGetal"
        Me.txtZoneIGetal.Size = New System.Drawing.Size(31, 20)
        Me.txtZoneIGetal.TabIndex = 2
        '
        'txtZoneILetter
        '
        Me.txtZoneILetter.Location = New System.Drawing.Point(152, 20)
        Me.txtZoneILetter.Name = "txtZoneILetter"
        Me.txtZoneILetter.Size = New System.Drawing.Size(18, 20)
        Me.txtZoneILetter.TabIndex = 1
        '
        'rdbCollectif
        '
        Me.rdbCollectif.AutoSize = True
        Me.rdbCollectif.Location = New System.Drawing.Point(15, 43)
        Me.rdbCollectif.Name = "rdbCollectif"
        Me.rdbCollectif.Size = New System.Drawing.Size(131, 17)
        Me.rdbCollectif.TabIndex = 4
        Me.rdbCollectif.TabStop = True
        Me.rdbCollectif.Text = "Collective with number"
        Me.rdbCollectif.UseVisualStyleBackColor = True
        '
        'rdbIndividual
        '
        Me.rdbIndividual.AutoSize = True
        Me.rdbIndividual.Location = New System.Drawing.Point(15, 20)
        Me.rdbIndividual.Name = "rdbIndividual"
        Me.rdbIndividual.Size = New System.Drawing.Size(130, 17)
        Me.rdbIndividual.TabIndex = 0
        Me.rdbIndividual.TabStop = True
        Me.rdbIndividual.Text = "Individual with number"
        Me.rdbIndividual.UseVisualStyleBackColor = True
        '
        'frmCPTEXReg
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(651, 484)
        Me.Controls.Add(Me.grpBGGGMember)
        Me.Controls.Add(Me.cboBGGGMember)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.cmdPrint)
        Me.Controls.Add(Me.cmdGetHardwareID)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtCity)
        Me.Controls.Add(Me.txtPostalCode)
        Me.Controls.Add(Me.txtHardwareID)
        Me.Controls.Add(Me.txtOS)
        Me.Controls.Add(Me.txtComputerName)
        Me.Controls.Add(Me.txtEmailAddress)
        Me.Controls.Add(Me.txtCountry)
        Me.Controls.Add(Me.txtAddress)
        Me.Controls.Add(Me.txtCompany)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtFullName)
        Me.Controls.Add(Me.cmdSendEmail)
        Me.Name = "frmCPTEXReg"
        Me.Text = "CPTEX Registration"
        Me.grpBGGGMember.ResumeLayout(False)
        Me.grpBGGGMember.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmdSendEmail As System.Windows.Forms.Button
    Friend WithEvents txtFullName As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtCompany As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtAddress As System.Windows.Forms.TextBox
    Friend WithEvents txtPostalCode As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtCity As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtCountry As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtEmailAddress As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtComputerName As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtHardwareID As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents cmdGetHardwareID As System.Windows.Forms.Button
    Friend WithEvents txtOS As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents cmdPrint As System.Windows.Forms.Button
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents cboBGGGMember As System.Windows.Forms.ComboBox
    Friend WithEvents grpBGGGMember As System.Windows.Forms.GroupBox
    Friend WithEvents rdbCollectif As System.Windows.Forms.RadioButton
    Friend WithEvents rdbIndividual As System.Windows.Forms.RadioButton
    Friend WithEvents txtZoneCJaar As System.Windows.Forms.TextBox
    Friend WithEvents txtZoneC3Letters As System.Windows.Forms.TextBox
    Friend WithEvents txtZoneIJaar As System.Windows.Forms.TextBox
    Friend WithEvents txtZoneIGetal As System.Windows.Forms.TextBox
    Friend WithEvents txtZoneILetter As System.Windows.Forms.TextBox
    Friend WithEvents lblI2 As System.Windows.Forms.Label
    Friend WithEvents lblI1 As System.Windows.Forms.Label
    Friend WithEvents lblC1 As System.Windows.Forms.Label

End Class
