' Stand-in for DevExpress XtraScheduler: the Appointment, read from and written to its DataRow
' through the storage's Mappings and CustomFieldMappings; a new one keeps its values until
' AppointmentDataStorage.Add gives it a row.
Namespace DevExpress.XtraScheduler

    ''' <summary>
    ''' Only Normal is defined here. DevExpress's AppointmentType also has Pattern, Occurrence,
    ''' ChangedOccurrence and DeletedOccurrence, so this stub cannot represent recurring
    ''' appointments.
    ''' </summary>
    Public Enum AppointmentType
        Normal = 0
    End Enum

    Public Class Appointment
        Friend Storage As AppointmentDataStorage
        Friend Row As DataRow
        Private ReadOnly values As New Dictionary(Of String, Object)
        Private updateLevel As Integer
        Private changedInUpdate As Boolean

        Friend Sub New(storage As AppointmentDataStorage, row As DataRow)
            Me.Storage = storage
            Me.Row = row
            CustomFields = New CustomFieldCollection(Me)
        End Sub

        Public ReadOnly Property CustomFields As CustomFieldCollection

        ' key: a mapping name ("Start", "Subject", ...) or "Custom:" & a custom field name.
        Friend Function GetValue(key As String) As Object
            Dim col As String = Storage.ColumnFor(key)
            If Row IsNot Nothing AndAlso col IsNot Nothing Then
                Dim v As Object = Row(col)
                Return If(IsDBNull(v), Nothing, v)
            End If
            Dim o As Object = Nothing
            values.TryGetValue(key, o)
            Return o
        End Function

        Friend Sub SetValue(key As String, value As Object)
            values(key) = value
            Dim col As String = Storage.ColumnFor(key)
            If Row Is Nothing OrElse col Is Nothing Then Return
            Row(col) = If(value, DBNull.Value)
            If updateLevel > 0 Then changedInUpdate = True Else Storage.OnChanged(Me)
        End Sub

        ' Copies the values set while the appointment had no row into its new row.
        Friend Sub WriteTo(r As DataRow)
            For Each kv In values
                Dim col As String = Storage.ColumnFor(kv.Key)
                If col IsNot Nothing Then r(col) = If(kv.Value, DBNull.Value)
            Next
        End Sub

        Public Sub BeginUpdate()
            updateLevel += 1
        End Sub

        Public Sub EndUpdate()
            updateLevel -= 1
            If updateLevel = 0 AndAlso changedInUpdate Then
                changedInUpdate = False
                Storage.OnChanged(Me)
            End If
        End Sub

        Public Sub Delete()
            Storage.Remove(Me)
        End Sub

        Public Property Subject As String
            Get
                Return Convert.ToString(GetValue("Subject"))
            End Get
            Set(value As String)
                SetValue("Subject", value)
            End Set
        End Property

        Public Property Location As String
            Get
                Return Convert.ToString(GetValue("Location"))
            End Get
            Set(value As String)
                SetValue("Location", value)
            End Set
        End Property

        Public Property Description As String
            Get
                Return Convert.ToString(GetValue("Description"))
            End Get
            Set(value As String)
                SetValue("Description", value)
            End Set
        End Property

        Public Property Start As Date
            Get
                Dim v As Object = GetValue("Start")
                Return If(v Is Nothing, Date.MinValue, CDate(v))
            End Get
            Set(value As Date)
                SetValue("Start", value)
            End Set
        End Property

        Public Property [End] As Date
            Get
                Dim v As Object = GetValue("End")
                Return If(v Is Nothing, Date.MinValue, CDate(v))
            End Get
            Set(value As Date)
                SetValue("End", value)
            End Set
        End Property

        Public Property AllDay As Boolean
            Get
                Dim v As Object = GetValue("AllDay")
                Return v IsNot Nothing AndAlso CBool(v)
            End Get
            Set(value As Boolean)
                SetValue("AllDay", value)
            End Set
        End Property

        Public Property LabelKey As Object
            Get
                Return GetValue("Label")
            End Get
            Set(value As Object)
                SetValue("Label", value)
            End Set
        End Property

        Public Property StatusKey As Object
            Get
                Return GetValue("Status")
            End Get
            Set(value As Object)
                SetValue("Status", value)
            End Set
        End Property

        Public Property ResourceId As Object
            Get
                Return GetValue("ResourceId")
            End Get
            Set(value As Object)
                SetValue("ResourceId", value)
            End Set
        End Property

        Public Property Type As AppointmentType
            Get
                Return CType(CInt(If(GetValue("Type"), 0)), AppointmentType)
            End Get
            Set(value As AppointmentType)
                SetValue("Type", CInt(value))
            End Set
        End Property
    End Class

    ' Appointment.CustomFields("CaseNumber"): the column named by the custom field mapping.
    Public Class CustomFieldCollection
        Private ReadOnly owner As Appointment

        Friend Sub New(owner As Appointment)
            Me.owner = owner
        End Sub

        Default Public Property Item(name As String) As Object
            Get
                Return owner.GetValue("Custom:" & name)
            End Get
            Set(value As Object)
                owner.SetValue("Custom:" & name, value)
            End Set
        End Property
    End Class

End Namespace
