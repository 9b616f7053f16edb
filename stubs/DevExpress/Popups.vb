' Stand-in for DevExpress.XtraBars.Alerter (AlertControl) and DevExpress.XtraSplashScreen (SplashScreenManager):
' small plain windows. Test hooks: AlertControl.LastCaption / LastText / ShownCount (Shared) record what the alerts
' showed; SplashScreenManager.ShownCount (Shared) counts wait windows shown, SplashScreenManager.WaitForm (Shared)
' is the wait window now up (Nothing when none).
Imports System.ComponentModel

Namespace DevExpress.XtraBars.Alerter
    Public Class AlertControl
        Inherits Component

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public Property AutoFormDelay As Integer = 7000
        Public Property AllowHotTrack As Boolean = True
        Public Shared Property LastCaption As String
        Public Shared Property LastText As String
        Public Shared Property ShownCount As Integer

        Public Sub Show(owner As Form, caption As String, text As String)
            Show(owner, caption, text, "", Nothing, Nothing)
        End Sub

        Public Sub Show(owner As Form, caption As String, text As String, image As Image)
            Show(owner, caption, text, "", image, Nothing)
        End Sub

        ' Pops a small non-modal window at the bottom right of the screen that closes itself after AutoFormDelay.
        Public Sub Show(owner As Form, caption As String, text As String, hotTrackedText As String, image As Image, tag As Object)
            LastCaption = caption
            LastText = text
            ShownCount += 1
            Dim f As New Form With {.Text = caption, .FormBorderStyle = FormBorderStyle.FixedToolWindow, .ShowInTaskbar = False,
                                    .TopMost = True, .StartPosition = FormStartPosition.Manual, .ClientSize = New Size(300, 80)}
            If image IsNot Nothing Then f.Controls.Add(New PictureBox With {.Image = image, .Dock = DockStyle.Left, .Width = 48, .SizeMode = PictureBoxSizeMode.CenterImage})
            Dim l As New Label With {.Text = text, .Dock = DockStyle.Fill, .Padding = New Padding(6)}
            f.Controls.Add(l)
            l.BringToFront()
            Dim area = Screen.PrimaryScreen.WorkingArea
            f.Location = New Point(area.Right - f.Width - 8, area.Bottom - f.Height - 8)
            Dim t As New Timer With {.Interval = AutoFormDelay}
            ' Dispose rather than Close: under Mono, Close is ignored while a modal dialog is open.
            AddHandler t.Tick, Sub(s, e)
                                   t.Dispose()
                                   f.Dispose()
                               End Sub
            f.Show()
            t.Start()
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraSplashScreen
    Public Class SplashScreenManager
        Inherits Component
        Private Shared _lastFormType As Type
        Private ReadOnly _formType As Type
        Private _form As Form

        Public Sub New()
        End Sub

        Public Sub New(parentForm As Form, formType As Type, useFadeIn As Boolean, useFadeOut As Boolean)
            _formType = formType
            _lastFormType = formType
        End Sub

        Public Property ClosingDelay As Integer

        Public Shared Property ShownCount As Integer
        Public Shared Property WaitForm As Form

        ' Shows the wait form type given (or the last one a manager was made with), else a plain "Please wait" window.
        Public Sub ShowWaitForm()
            If _form IsNot Nothing Then Return
            Dim t = If(_formType, _lastFormType)
            If t IsNot Nothing Then
                _form = CType(Activator.CreateInstance(t), Form)
            Else
                _form = New Form With {.FormBorderStyle = FormBorderStyle.None, .StartPosition = FormStartPosition.CenterScreen, .ClientSize = New Size(260, 40)}
                _form.Controls.Add(New Label With {.Text = "Please wait...", .Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleCenter})
            End If
            _form.ShowInTaskbar = False
            _form.Show()
            Application.DoEvents() ' paints the text now: the start keeps the UI thread busy while it loads
            ShownCount += 1
            WaitForm = _form
        End Sub

        Public Sub CloseWaitForm()
            If _form Is Nothing Then Return
            _form.Close()
            _form.Dispose()
            _form = Nothing
            WaitForm = Nothing
        End Sub
    End Class
End Namespace
