Namespace My

    Partial Friend Class MyApplication

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = My.Forms.Mohrs_Circle
        End Sub

    End Class

End Namespace
