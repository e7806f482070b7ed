Namespace My
    ''' <summary>
    ''' The start: the application framework opens Main as the main form and ends the program
    ''' when it closes.
    ''' </summary>
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.CrosshairSwitcher.Main
        End Sub
    End Class
End Namespace
