Namespace My

    Partial Friend Class MyApplication

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.MibeNia._0.TemplateMassCalc1
        End Sub

    End Class

End Namespace
