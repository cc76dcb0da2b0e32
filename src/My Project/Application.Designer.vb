Namespace My

    Partial Friend Class MyApplication

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.Gorilla_tool.メニュー
        End Sub

    End Class

End Namespace
