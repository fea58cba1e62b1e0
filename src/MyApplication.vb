Namespace My
    Partial Friend Class MyApplication
        ''' <summary>
        ''' Makes the default instance of main_page the form that the application framework opens at
        ''' startup.
        ''' </summary>
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.AutorunShortcutUSB_Virus_Remover.main_page
        End Sub
    End Class
End Namespace
