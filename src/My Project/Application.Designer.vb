Namespace My

    Partial Friend Class MyApplication

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.CPTEXReg.frmCPTEXReg
        End Sub

    End Class

End Namespace
