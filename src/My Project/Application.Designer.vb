Namespace My
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.Pokémon_Attack_Power_2.Form1
        End Sub
    End Class
End Namespace
