Imports DevExpress.XtraScheduler

''' <summary>
''' The appointment editor ucScheduler opens from EditAppointmentFormShowing. OK adds a new
''' appointment to the storage or saves the changed one, Delete removes an existing one, Cancel
''' changes nothing. Labels, statuses and resources are listed in storage order.
''' </summary>
Public Class OutlookAppointmentForm
    Private ReadOnly apt As Appointment
    Private ReadOnly storage As SchedulerDataStorage
    Private ReadOnly isNew As Boolean
    Private ReadOnly labelIds As New List(Of Object)
    Private ReadOnly statusIds As New List(Of Object)
    Private ReadOnly resourceIds As New List(Of Object)

    Public Sub New(scheduler As SchedulerControl, apt As Appointment, openRecurrenceForm As Boolean)
        InitializeComponent()
        Me.apt = apt
        storage = scheduler.DataStorage
        isNew = storage.Appointments.IsNewAppointment(apt)
        butDelete.Visible = Not isNew

        For Each l As IAppointmentLabel In storage.Appointments.Labels
            cbeLabel.Properties.Items.Add(l.DisplayName)
            labelIds.Add(l.Id)
        Next
        For Each s As IAppointmentStatus In storage.Appointments.Statuses
            cbeStatus.Properties.Items.Add(s.DisplayName)
            statusIds.Add(s.Id)
        Next
        For Each r As Resource In storage.Resources.Items
            cbeResource.Properties.Items.Add(r.Caption)
            resourceIds.Add(r.Id)
        Next

        txtSubject.Text = apt.Subject
        txtLocation.Text = apt.Location
        txtCaseNumber.Text = Convert.ToString(apt.CustomFields("CaseNumber"))
        chkAllDay.Checked = apt.AllDay
        dtpStart.Value = apt.Start
        ' An all-day appointment ends at midnight after its last day; the last day is shown.
        dtpEnd.Value = If(apt.AllDay, apt.End.AddDays(-1), apt.End)
        cbeLabel.SelectedIndex = IndexOfKey(labelIds, apt.LabelKey)
        cbeStatus.SelectedIndex = IndexOfKey(statusIds, apt.StatusKey)
        cbeResource.SelectedIndex = IndexOfKey(resourceIds, apt.ResourceId)
        mmoDescription.Text = apt.Description

        ' Scheduling a case or a task: the caller has set the globals and the flag just before
        ' CreateAppointment. The flag and the priority are cleared, so the next new
        ' appointment starts blank, and a task's (whose callers set no priority) keeps the new label.
        If isNew AndAlso glbAppointmentFromTask Then
            glbAppointmentFromTask = False
            txtSubject.Text = glbCaseText
            txtLocation.Text = glbClientFromTask
            txtCaseNumber.Text = glbCaseNumber
            Dim priority As Integer = storage.Appointments.Labels.ToList().FindIndex(Function(l) l.DisplayName = glbTaskPriority)
            If priority >= 0 Then cbeLabel.SelectedIndex = priority
            glbTaskPriority = ""
        End If

        Text = If(isNew, "New Appointment", apt.Subject & " - Appointment")
    End Sub

    Private Shared Function IndexOfKey(keys As List(Of Object), key As Object) As Integer
        Return keys.FindIndex(Function(k) CStr(k) = CStr(key))
    End Function

    Private Sub butOK_Click(sender As Object, e As EventArgs) Handles butOK.Click
        apt.BeginUpdate()
        apt.Subject = txtSubject.Text
        apt.Location = txtLocation.Text
        apt.AllDay = chkAllDay.Checked
        apt.Start = If(chkAllDay.Checked, dtpStart.Value.Date, dtpStart.Value)
        apt.End = If(chkAllDay.Checked, dtpEnd.Value.Date.AddDays(1), dtpEnd.Value)
        If cbeLabel.SelectedIndex >= 0 Then apt.LabelKey = labelIds(cbeLabel.SelectedIndex)
        If cbeStatus.SelectedIndex >= 0 Then apt.StatusKey = statusIds(cbeStatus.SelectedIndex)
        If cbeResource.SelectedIndex >= 0 Then apt.ResourceId = resourceIds(cbeResource.SelectedIndex)
        apt.Description = mmoDescription.Text
        apt.CustomFields("CaseNumber") = If(txtCaseNumber.Text.Trim = "", Nothing, txtCaseNumber.Text.Trim)
        ' A stored appointment writes its row and raises AppointmentsChanged here; a new one is
        ' written when it is added.
        apt.EndUpdate()
        If isNew Then storage.Appointments.Add(apt)
        DialogResult = DialogResult.OK
    End Sub

    Private Sub butDelete_Click(sender As Object, e As EventArgs) Handles butDelete.Click
        apt.Delete()
        DialogResult = DialogResult.OK
    End Sub
End Class
