''' <summary>
''' Acts as the user on a dialog the program opens with ShowDialog: the action runs on the first
''' shown form of type T, and the form is closed afterwards if the action left it open.
''' </summary>
Public Module Ui

    Public Sub OnShown(Of T As Form)(action As Action(Of T))
        Dim tmr As New Timer With {.Interval = 50}
        AddHandler tmr.Tick,
            Sub()
                Dim frm As T = Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(f) f.Visible)
                If frm Is Nothing Then Return
                tmr.Stop()
                tmr.Dispose()
                action(frm)
                If Not frm.IsDisposed AndAlso frm.Visible Then frm.Close()
            End Sub
        tmr.Start()
    End Sub

    ''' <summary>Opens the main window as the start does, on a fresh database.</summary>
    Public Function StartMain() As frmMain
        Dim main As frmMain = ManageMe.My.MyProject.Forms.frmMain
        main.Show()
        Application.DoEvents()
        Return main
    End Function

    ''' <summary>Closes the main window but keeps the shared section controls for the next test.</summary>
    Public Sub CloseMain()
        Dim main As frmMain = ManageMe.My.MyProject.Forms.frmMain
        If main IsNot Nothing AndAlso Not main.IsDisposed Then
            main.fdfcMain.Controls.Clear()
            modMain.dsSettings.Clear()
            main.Close()
        End If
        ManageMe.My.MyProject.Forms.frmMain = Nothing
    End Sub

End Module
