' Stand-in for DevExpress XtraScheduler.UI: the scheduler's ribbon pages, groups and bar items.
' They are the plain ribbon types; SchedulerBarController gives a caption to an item that has none
' and hands its SchedulerControl to the items: New, New Recurring, Backward, Forward and Go to Today act on it.
' RepositoryItemDuration is stored only.
Imports System.ComponentModel
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Ribbon

Namespace DevExpress.XtraScheduler.UI

    Public Class SchedulerBarController
        Inherits Component
        Implements ISupportInitialize
        Private _control As SchedulerControl

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public ReadOnly Property BarItems As New List(Of BarItem)

        Public Property Control As SchedulerControl
            Get
                Return _control
            End Get
            Set(value As SchedulerControl)
                _control = value
                For Each item In BarItems
                    ' An item without a caption of its own shows its name: SwitchToDayViewItem "Day View".
                    If item.Caption = "" Then item.Caption = Text.RegularExpressions.Regex.Replace(Text.RegularExpressions.Regex.Replace(item.GetType().Name, "^(SwitchTo|NavigateView|View)|Item$", ""), "\B([A-Z])", " $1")
                    If TypeOf item Is SchedulerCommandBarItem Then CType(item, SchedulerCommandBarItem).Control = value
                Next
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ' A button acting on the controller's SchedulerControl.
    Public MustInherit Class SchedulerCommandBarItem
        Inherits BarButtonItem
        Friend Control As SchedulerControl

        Protected Overrides Sub OnClick(link As BarItemLink)
            If Control IsNot Nothing Then Execute()
            MyBase.OnClick(link)
        End Sub

        Protected MustOverride Sub Execute()
    End Class

    Public Class RepositoryItemDuration
        Inherits DevExpress.XtraEditors.Repository.RepositoryItemComboBox
        Public Property AllowNullInput As DevExpress.Utils.DefaultBoolean
        Public Property DisabledStateText As String
        Public Property ShowEmptyItem As Boolean
        Public Property ValidateOnEnterKey As Boolean
    End Class

    Public Class NewAppointmentItem
        Inherits SchedulerCommandBarItem
        Protected Overrides Sub Execute()
            Control.CreateAppointment(False, False)
        End Sub
    End Class

    Public Class NewRecurringAppointmentItem
        Inherits SchedulerCommandBarItem
        Protected Overrides Sub Execute()
            Control.CreateAppointment(False, True)
        End Sub
    End Class

    Public Class NavigateViewBackwardItem
        Inherits SchedulerCommandBarItem
        Protected Overrides Sub Execute()
            ' Moves a fixed seven days whatever view is shown, while DevExpress steps by the span
            ' of the active view, such as one day in Day View.
            Control.Start = Control.Start.AddDays(-7)
        End Sub
    End Class

    Public Class NavigateViewForwardItem
        Inherits SchedulerCommandBarItem
        Protected Overrides Sub Execute()
            Control.Start = Control.Start.AddDays(7)
        End Sub
    End Class

    Public Class GotoTodayItem
        Inherits SchedulerCommandBarItem
        Protected Overrides Sub Execute()
            Control.Start = Today
        End Sub
    End Class

    ' Plain items.
    Public Class ViewZoomInItem : Inherits BarButtonItem : End Class
    ''' <summary>
    ''' These and the items below run no command when clicked or checked and are given no
    ''' SchedulerControl, whereas their DevExpress counterparts zoom, print, switch views or change
    ''' appointments.
    ''' </summary>
    Public Class ViewZoomOutItem : Inherits BarButtonItem : End Class
    Public Class OpenScheduleItem : Inherits BarButtonItem : End Class
    Public Class SaveScheduleItem : Inherits BarButtonItem : End Class
    Public Class PrintPreviewItem : Inherits BarButtonItem : End Class
    Public Class PrintItem : Inherits BarButtonItem : End Class
    Public Class PrintPageSetupItem : Inherits BarButtonItem : End Class
    Public Class EditOccurrenceUICommandItem : Inherits BarButtonItem : End Class
    Public Class EditSeriesUICommandItem : Inherits BarButtonItem : End Class
    Public Class DeleteOccurrenceItem : Inherits BarButtonItem : End Class
    Public Class DeleteSeriesItem : Inherits BarButtonItem : End Class
    Public Class SplitAppointmentItem : Inherits BarButtonItem : End Class
    Public Class SwitchToDayViewItem : Inherits BarCheckItem : End Class
    Public Class SwitchToWorkWeekViewItem : Inherits BarCheckItem : End Class
    Public Class SwitchToWeekViewItem : Inherits BarCheckItem : End Class
    Public Class SwitchToFullWeekViewItem : Inherits BarCheckItem : End Class
    Public Class SwitchToMonthViewItem : Inherits BarCheckItem : End Class
    Public Class SwitchToTimelineViewItem : Inherits BarCheckItem : End Class
    Public Class SwitchToGanttViewItem : Inherits BarCheckItem : End Class
    Public Class SwitchToAgendaViewItem : Inherits BarCheckItem : End Class
    Public Class GroupByNoneItem : Inherits BarCheckItem : End Class
    Public Class GroupByDateItem : Inherits BarCheckItem : End Class
    Public Class GroupByResourceItem : Inherits BarCheckItem : End Class
    Public Class SwitchTimeScalesCaptionItem : Inherits BarCheckItem : End Class
    Public Class SwitchCompressWeekendItem : Inherits BarCheckItem : End Class
    Public Class SwitchShowWorkTimeOnlyItem : Inherits BarCheckItem : End Class
    Public Class SwitchCellsAutoHeightItem : Inherits BarCheckItem : End Class
    Public Class ToggleRecurrenceItem : Inherits BarCheckItem : End Class
    Public Class SwitchTimeScalesItem : Inherits BarSubItem : End Class
    Public Class ChangeSnapToCellsUIItem : Inherits BarSubItem : End Class
    Public Class EditAppointmentQueryItem : Inherits BarSubItem : End Class
    Public Class DeleteAppointmentsItem : Inherits BarSubItem : End Class
    Public Class ChangeAppointmentStatusItem : Inherits BarSubItem : End Class
    Public Class ChangeAppointmentLabelItem : Inherits BarSubItem : End Class
    Public Class ChangeScaleWidthItem : Inherits BarEditItem : Public Property UseCommandCaption As Boolean : End Class
    Public Class ChangeAppointmentReminderItem : Inherits BarEditItem : Public Property UseCommandCaption As Boolean : End Class

    Public Class AppointmentRibbonPageGroup : Inherits RibbonPageGroup : End Class
    Public Class NavigatorRibbonPageGroup : Inherits RibbonPageGroup : End Class
    Public Class ArrangeRibbonPageGroup : Inherits RibbonPageGroup : End Class
    Public Class GroupByRibbonPageGroup : Inherits RibbonPageGroup : End Class
    Public Class PrintRibbonPageGroup : Inherits RibbonPageGroup : End Class
    Public Class TimeScaleRibbonPageGroup : Inherits RibbonPageGroup : End Class
    Public Class LayoutRibbonPageGroup : Inherits RibbonPageGroup : End Class
    Public Class HomeRibbonPage : Inherits RibbonPage : End Class

End Namespace
