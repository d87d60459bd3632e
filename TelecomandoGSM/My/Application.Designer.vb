Namespace My

    Partial Friend Class MyApplication

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.Telecomando_GSM.frmTelecomandoGSM
        End Sub
    End Class
End Namespace
