' Stand-in for DevExpress XtraScheduler: SchedulerDataStorage. Appointments are the rows of the
' bound DataTable (through Mappings and CustomFieldMappings); Add, a change and Remove write the
' row and raise AppointmentsInserted / AppointmentsChanged / AppointmentsDeleted. Labels and
' statuses are the lists the program builds; resources are the rows of their table.
Imports System.ComponentModel

Namespace DevExpress.XtraScheduler

    Public Delegate Sub PersistentObjectsEventHandler(sender As Object, e As PersistentObjectsEventArgs)

    ''' <summary>
    ''' Empty in this stub, so handlers learn nothing about which appointments changed, unlike
    ''' DevExpress, whose PersistentObjectsEventArgs lists the inserted, changed or deleted
    ''' appointments in Objects.
    ''' </summary>
    Public Class PersistentObjectsEventArgs
        Inherits EventArgs
    End Class

    Public Class SchedulerDataStorage
        Inherits Component
        Implements ISupportInitialize

        Public Event AppointmentsInserted As PersistentObjectsEventHandler
        Public Event AppointmentsChanged As PersistentObjectsEventHandler
        Public Event AppointmentsDeleted As PersistentObjectsEventHandler
        ' Tells the bound SchedulerControls to redraw their list.
        Friend Event DataChanged As EventHandler

        Public Sub New()
            Appointments = New AppointmentDataStorage(Me)
        End Sub

        Public Sub New(container As IContainer)
            Me.New()
            container.Add(Me)
        End Sub

        Public ReadOnly Property Appointments As AppointmentDataStorage
        Public ReadOnly Property Resources As New ResourceDataStorage(Me)
        Public ReadOnly Property AppointmentDependencies As New SchedulerDataItemStorage
        Public ReadOnly Property Labels As New SchedulerDataItemStorage
        Public ReadOnly Property Statuses As New SchedulerDataItemStorage

        Public Function CreateAppointment(type As AppointmentType) As Appointment
            Dim apt As New Appointment(Appointments, Nothing)
            apt.Type = type
            Return apt
        End Function

        Friend Sub Raise(kind As String)
            Dim e As New PersistentObjectsEventArgs
            Select Case kind
                Case "Inserted" : RaiseEvent AppointmentsInserted(Me, e)
                Case "Changed" : RaiseEvent AppointmentsChanged(Me, e)
                Case "Deleted" : RaiseEvent AppointmentsDeleted(Me, e)
            End Select
            OnDataChanged()
        End Sub

        Friend Sub OnDataChanged()
            RaiseEvent DataChanged(Me, EventArgs.Empty)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ' Labels / Statuses / AppointmentDependencies of the storage: stored only.
    Public Class SchedulerDataItemStorage
        Public Property DataSource As Object
        Public Property AutoReload As Boolean
        Public ReadOnly Property Mappings As New SchedulerDataItemMappings
    End Class

    Public Class SchedulerDataItemMappings
        Public Id As String
        Public DisplayName As String
        Public MenuCaption As String
    End Class

    ' Column names by mapping; fields, so the mapping name can be looked up by name.
    Public Class AppointmentMappingInfo
        Public Start, [End], Subject, Location, Description, AllDay, Label, Status,
            ResourceId, Type, RecurrenceInfo, ReminderInfo, TimeZoneId As String
    End Class

    Public Class AppointmentCustomFieldMapping
        Public Property Name As String
        Public Property Member As String

        Public Sub New(name As String, member As String)
            Me.Name = name
            Me.Member = member
        End Sub
    End Class

    Public Class AppointmentDataStorage
        Private ReadOnly owner As SchedulerDataStorage
        Private _dataSource As Object
        Private ReadOnly known As New Dictionary(Of DataRow, Appointment)

        Friend Sub New(owner As SchedulerDataStorage)
            Me.owner = owner
        End Sub

        Public ReadOnly Property Mappings As New AppointmentMappingInfo
        Public ReadOnly Property CustomFieldMappings As New List(Of AppointmentCustomFieldMapping)
        ''' <summary>
        ''' These lists start empty here and hold only what the program adds, while DevExpress fills
        ''' a new storage with its default labels and statuses.
        ''' </summary>
        Public ReadOnly Property Labels As New AppointmentLabelStorage
        Public ReadOnly Property Statuses As New AppointmentStatusStorage
        Public Property ResourceSharing As Boolean
        Public Property AutoReload As Boolean = True

        Public Property DataSource As Object
            Get
                Return _dataSource
            End Get
            Set(value As Object)
                _dataSource = value
                known.Clear()
                owner.OnDataChanged()
            End Set
        End Property

        Friend ReadOnly Property Table As DataTable
            Get
                ' Any data source other than a DataTable, such as a DataSet or a BindingSource,
                ' reads as unbound in this stub, while DevExpress binds to those as well.
                Return TryCast(_dataSource, DataTable)
            End Get
        End Property

        ' The bound column for a mapping name or "Custom:" & custom field name; Nothing if unmapped.
        Friend Function ColumnFor(key As String) As String
            Dim member As String
            If key.StartsWith("Custom:") Then
                member = CustomFieldMappings.Where(Function(m) m.Name = key.Substring(7)).Select(Function(m) m.Member).FirstOrDefault()
            Else
                member = CStr(GetType(AppointmentMappingInfo).GetField(key).GetValue(Mappings))
            End If
            If Table Is Nothing OrElse String.IsNullOrEmpty(member) OrElse Not Table.Columns.Contains(member) Then Return Nothing
            Return member
        End Function

        ' One Appointment per live row of the bound table, the same object each time.
        Friend ReadOnly Property Items As List(Of Appointment)
            Get
                Dim list As New List(Of Appointment)
                If Table Is Nothing Then Return list
                For Each r As DataRow In Table.Rows
                    If r.RowState = DataRowState.Deleted Then Continue For
                    Dim apt As Appointment = Nothing
                    If Not known.TryGetValue(r, apt) Then
                        apt = New Appointment(Me, r)
                        known(r) = apt
                    End If
                    list.Add(apt)
                Next
                Return list
            End Get
        End Property

        Public Function IsNewAppointment(apt As Appointment) As Boolean
            Return apt.Row Is Nothing
        End Function

        ''' <summary>
        ''' With no DataTable bound, Add fails here and Items stays empty, while the DevExpress
        ''' storage also keeps appointments in unbound mode.
        ''' </summary>
        Public Function Add(apt As Appointment) As Integer
            apt.Storage = Me
            Dim r As DataRow = Table.NewRow()
            apt.WriteTo(r)
            Table.Rows.Add(r)
            apt.Row = r
            known(r) = apt
            owner.Raise("Inserted")
            ' Returns the row's index in the table, which still counts rows marked deleted, unlike
            ' DevExpress, which returns the appointment's position in its collection.
            Return Table.Rows.IndexOf(r)
        End Function

        Public Sub Remove(apt As Appointment)
            known.Remove(apt.Row)
            apt.Row.Delete()
            apt.Row = Nothing
            owner.Raise("Deleted")
        End Sub

        Friend Sub OnChanged(apt As Appointment)
            owner.Raise("Changed")
        End Sub
    End Class

    ' ---- Labels and statuses: position lists built by the program ----

    Public Interface IStorageCollection(Of T)
        Inherits IEnumerable(Of T)
        Sub Clear()
        Function Add(item As T) As Integer
    End Interface

    Public Class StorageCollection(Of T)
        Implements IStorageCollection(Of T)
        Protected ReadOnly list As New List(Of T)

        Public Sub Clear() Implements IStorageCollection(Of T).Clear
            list.Clear()
        End Sub

        Public Function Add(item As T) As Integer Implements IStorageCollection(Of T).Add
            list.Add(item)
            Return list.Count - 1
        End Function

        Public Function GetEnumerator() As IEnumerator(Of T) Implements IEnumerable(Of T).GetEnumerator
            Return list.GetEnumerator()
        End Function

        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return list.GetEnumerator()
        End Function
    End Class

    Public Interface IAppointmentLabel
        Property Id As Object
        Property DisplayName As String
        Property MenuCaption As String
        Property Color As Color
    End Interface

    Public Class AppointmentLabel
        Implements IAppointmentLabel
        Public Property Id As Object Implements IAppointmentLabel.Id
        Public Property DisplayName As String Implements IAppointmentLabel.DisplayName
        Public Property MenuCaption As String Implements IAppointmentLabel.MenuCaption
        Public Property Color As Color Implements IAppointmentLabel.Color
    End Class

    Public Module AppointmentLabelExtension
        <System.Runtime.CompilerServices.Extension>
        Public Sub SetColor(label As IAppointmentLabel, color As Color)
            label.Color = color
        End Sub
    End Module

    Public Interface IAppointmentLabelStorage
        Inherits IStorageCollection(Of IAppointmentLabel)
        Function CreateNewLabel(id As Object, displayName As String) As IAppointmentLabel
    End Interface

    Public Class AppointmentLabelStorage
        Inherits StorageCollection(Of IAppointmentLabel)
        Implements IAppointmentLabelStorage

        Public Function CreateNewLabel(id As Object, displayName As String) As IAppointmentLabel Implements IAppointmentLabelStorage.CreateNewLabel
            Return New AppointmentLabel With {.Id = id, .DisplayName = displayName, .MenuCaption = displayName}
        End Function

        ' The designer's form: creates the label and adds it.
        Public Function CreateNewLabel(id As Object, displayName As String, menuCaption As String, color As Color) As IAppointmentLabel
            Dim l As New AppointmentLabel With {.Id = id, .DisplayName = displayName, .MenuCaption = menuCaption, .Color = color}
            Add(l)
            Return l
        End Function

        Friend Function GetById(id As Object) As IAppointmentLabel
            Return list.FirstOrDefault(Function(l) CStr(l.Id) = CStr(id))
        End Function
    End Class

    Public Interface IAppointmentStatus
        Property Id As Object
        Property DisplayName As String
        Property MenuCaption As String
    End Interface

    Public Class AppointmentStatus
        Implements IAppointmentStatus
        Public Property Id As Object Implements IAppointmentStatus.Id
        Public Property DisplayName As String Implements IAppointmentStatus.DisplayName
        Public Property MenuCaption As String Implements IAppointmentStatus.MenuCaption
        Public Property Brush As Brush

        Public Sub SetBrush(brush As Brush)
            Me.Brush = brush
        End Sub
    End Class

    Public Interface IAppointmentStatusStorage
        Inherits IStorageCollection(Of IAppointmentStatus)
        Function CreateNewStatus(id As Object, displayName As String) As AppointmentStatus
    End Interface

    Public Class AppointmentStatusStorage
        Inherits StorageCollection(Of IAppointmentStatus)
        Implements IAppointmentStatusStorage

        Public Function CreateNewStatus(id As Object, displayName As String) As AppointmentStatus Implements IAppointmentStatusStorage.CreateNewStatus
            Return New AppointmentStatus With {.Id = id, .DisplayName = displayName, .MenuCaption = displayName}
        End Function

        Friend Function GetById(id As Object) As IAppointmentStatus
            Return list.FirstOrDefault(Function(s) CStr(s.Id) = CStr(id))
        End Function
    End Class

    ' ---- Resources: the rows of their table ----

    Public Class ResourceMappingInfo
        Public Id, Caption, Image As String
    End Class

    Public Class Resource
        Public Property Id As Object
        Public Property Caption As String
    End Class

    Public Class ResourceDataStorage
        Private ReadOnly owner As SchedulerDataStorage
        Private _dataSource As Object

        Friend Sub New(owner As SchedulerDataStorage)
            Me.owner = owner
        End Sub

        Public ReadOnly Property Mappings As New ResourceMappingInfo
        Public Property AutoReload As Boolean = True

        Public Property DataSource As Object
            Get
                Return _dataSource
            End Get
            Set(value As Object)
                _dataSource = value
                owner.OnDataChanged()
            End Set
        End Property

        Public ReadOnly Property Items As List(Of Resource)
            Get
                Dim list As New List(Of Resource)
                Dim t As DataTable = TryCast(_dataSource, DataTable)
                If t Is Nothing OrElse Not t.Columns.Contains(If(Mappings.Id, "")) Then Return list
                For Each r As DataRow In t.Rows
                    If r.RowState = DataRowState.Deleted Then Continue For
                    ' The Image mapping is never read, so every resource here has no image, unlike
                    ' DevExpress, which loads it from the mapped column.
                    list.Add(New Resource With {.Id = r(Mappings.Id), .Caption = If(t.Columns.Contains(If(Mappings.Caption, "")), r(Mappings.Caption).ToString, "")})
                Next
                Return list
            End Get
        End Property
    End Class

End Namespace
