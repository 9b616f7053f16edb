Namespace My

    ''' <summary>
    ''' The start: the VB application framework opens frmMain and ends when it closes.
    ''' </summary>
    Partial Friend Class MyApplication

        Public Sub New()
            MyBase.New(Global.Microsoft.VisualBasic.ApplicationServices.AuthenticationMode.Windows)
            Me.IsSingleInstance = False
            Me.EnableVisualStyles = True
            Me.ShutdownStyle = Global.Microsoft.VisualBasic.ApplicationServices.ShutdownMode.AfterMainFormCloses
        End Sub

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.ManageMe.frmMain
        End Sub

        Protected Overrides Sub OnRun()
            Try
                MyBase.OnRun()
            Catch ex As ObjectDisposedException When dbNotFound
                ' frmMain closed itself in Load because the database could not be reached; Mono
                ' then fails to show the disposed form, and there is nothing left to run.
            End Try
        End Sub
    End Class
End Namespace
