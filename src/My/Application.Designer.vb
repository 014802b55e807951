Namespace My

    ''' <summary>
    ''' The Windows Forms application framework's start: Form2 shows as the splash screen while
    ''' parent1, the main window, is made.
    ''' </summary>
    Partial Friend Class MyApplication

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.LAB_work.parent1
        End Sub

        Protected Overrides Sub OnCreateSplashScreen()
            Me.SplashScreen = Global.LAB_work.Form2
        End Sub
    End Class
End Namespace
