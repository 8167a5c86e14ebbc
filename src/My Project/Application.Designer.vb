Namespace My

    Partial Friend Class MyApplication

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.TestAccesDBSQLExpress.FTestDB
        End Sub

    End Class

End Namespace
