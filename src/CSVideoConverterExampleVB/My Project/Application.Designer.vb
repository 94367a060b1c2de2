Namespace My

    'frmMain is the startup form.
    Partial Friend Class MyApplication

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.CSVideoConverterExampleVB.frmMain
        End Sub

    End Class

End Namespace
