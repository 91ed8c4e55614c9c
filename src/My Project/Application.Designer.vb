Namespace My

    Partial Friend Class MyApplication

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.BMI_Calculator.BMI
        End Sub

    End Class

End Namespace
