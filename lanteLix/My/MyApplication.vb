' Hooks the startup and unhandled-exception events: startup may first run a helper program, and
' later errors are shown without ending the process.
Namespace My
Partial Friend Class MyApplication


    Private Sub MyApplication_Startup(sender As Object, e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup
        If IO.File.Exists(CurDir() & "\convertA.exe") Then
            ' The third argument, True, makes startup wait until that program exits.
            Shell(CurDir() & "\convertA.exe", AppWinStyle.Hide, True)
        End If
    End Sub

    Private Sub MyApplication_UnhandledException(sender As Object, e As Microsoft.VisualBasic.ApplicationServices.UnhandledExceptionEventArgs) Handles Me.UnhandledException
        MessageBox.Show("程式啟動時發生錯誤，錯誤訊息：" & e.Exception.Message)
        e.ExitApplication = False
    End Sub

End Class


End Namespace
