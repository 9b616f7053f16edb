''' <summary>
''' The wait form frmMain's SplashScreenManager names: shown while the start loads the data.
''' </summary>
Public Class Splash1
    Inherits DevExpress.XtraEditors.XtraForm

    Public Sub New()
        Dim lblWait As New DevExpress.XtraEditors.LabelControl()
        lblWait.Text = "Please wait - loading Manage Me..."
        lblWait.Location = New System.Drawing.Point(13, 13)
        Me.Controls.Add(lblWait)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ClientSize = New System.Drawing.Size(260, 40)
    End Sub
End Class
