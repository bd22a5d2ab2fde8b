Namespace My

    Partial Friend Class MyApplication

        ''' <summary>
        ''' Form1, the main window, opens at the start; closing it ends the program.
        ''' </summary>
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.JednorownaniowyModelLiniowy.Form1
        End Sub
    End Class
End Namespace
