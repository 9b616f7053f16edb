' Stand-in for DevExpress.XtraBars.Ribbon (ribbon, pages, groups, status bar, ribbon form): the ribbon is a panel
' docked at the top holding one ToolStrip that wraps into rows; each page's caption (when there are several), its
' groups (separated) and their item links are tool strip items. The status bar is a StatusStrip docked at the bottom.
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraBars.Ribbon
    Public Enum RibbonQuickAccessToolbarLocation
        [Default]
        Above
        Below
        Hidden
    End Enum

    Public Enum RibbonPageGroupAlignment
        [Default]
        Near
        Far
    End Enum

    Public Class RibbonForm
        Inherits XtraEditors.XtraForm
        Public Property Ribbon As RibbonControl
        Public Property StatusBar As RibbonStatusBar
    End Class

    Public Class RibbonPageGroup
        Inherits Component
        Private _text As String = ""
        Private _visible As Boolean = True
        Friend Changed As Action

        Public Sub New()
            ItemLinks.Changed = AddressOf OnChanged
        End Sub

        Public Sub New(text As String)
            Me.New()
            _text = text
        End Sub

        Public Property Name As String
        Public Property Alignment As RibbonPageGroupAlignment
        Public Property CaptionButtonVisible As DefaultBoolean
        Public Property AllowTextClipping As Boolean
        Public Property ShowCaptionButton As Boolean
        Public ReadOnly Property ImageOptions As New ImageCollectionOptions
        Public ReadOnly Property ItemLinks As New BarItemLinkCollection

        Public Property Text As String
            Get
                Return _text
            End Get
            Set(value As String)
                _text = value
                OnChanged()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                OnChanged()
            End Set
        End Property

        Protected Sub OnChanged()
            If Changed IsNot Nothing Then Changed()
        End Sub
    End Class

    Public Class RibbonPageGroupCollection
        Inherits System.Collections.ObjectModel.Collection(Of RibbonPageGroup)
        Friend Changed As Action

        Public Sub AddRange(groups As RibbonPageGroup())
            For Each g In groups
                Add(g)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As RibbonPageGroup)
            MyBase.InsertItem(index, item)
            item.Changed = Sub() If Changed IsNot Nothing Then Changed()
            If Changed IsNot Nothing Then Changed()
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            If Changed IsNot Nothing Then Changed()
        End Sub
    End Class

    Public Class RibbonPage
        Inherits Component
        Private _text As String = ""
        Private _visible As Boolean = True
        Friend Changed As Action

        Public Sub New()
            Groups.Changed = AddressOf OnChanged
        End Sub

        Public Sub New(text As String)
            Me.New()
            _text = text
        End Sub

        Public Property Name As String
        Public ReadOnly Property ImageOptions As New ImageCollectionOptions
        Public ReadOnly Property Groups As New RibbonPageGroupCollection

        Public Property Text As String
            Get
                Return _text
            End Get
            Set(value As String)
                _text = value
                OnChanged()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                OnChanged()
            End Set
        End Property

        Protected Sub OnChanged()
            If Changed IsNot Nothing Then Changed()
        End Sub
    End Class

    Public Class RibbonPageCollection
        Inherits System.Collections.ObjectModel.Collection(Of RibbonPage)
        Friend Changed As Action

        Public Sub AddRange(pages As RibbonPage())
            For Each p In pages
                Add(p)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As RibbonPage)
            MyBase.InsertItem(index, item)
            item.Changed = Sub() If Changed IsNot Nothing Then Changed()
            If Changed IsNot Nothing Then Changed()
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            If Changed IsNot Nothing Then Changed()
        End Sub
    End Class

    Public Class RibbonBarItems
        Inherits List(Of BarItem)
    End Class

    Public Class RibbonRepositoryItems
        Inherits List(Of RepositoryItem)
    End Class

    Public Class RibbonToolbar
        Public Property ShowCustomizeItem As Boolean
    End Class

    Public Class RibbonPageCategoriesOptions
        Public Property ShowCaptions As Boolean
    End Class

    ' Fills a ToolStrip from item links, dropping the strip items it made before.
    Friend Module StripBuilder
        Sub Clear(strip As ToolStrip)
            For Each t As ToolStripItem In strip.Items
                Dim l = TryCast(t.Tag, BarItemLink)
                If l IsNot Nothing Then l.Item.DropStripItem(t)
            Next
            strip.Items.Clear()
        End Sub

        Sub AddLinks(strip As ToolStrip, links As IEnumerable(Of BarItemLink))
            For Each l In links
                If l.BeginGroup Then strip.Items.Add(New ToolStripSeparator)
                strip.Items.Add(l.Item.MakeStripItem(l))
            Next
        End Sub
    End Module

    Public Class RibbonControl
        Inherits Control
        Implements ISupportInitialize
        Private ReadOnly _strip As New ToolStrip With {.Dock = DockStyle.None, .GripStyle = ToolStripGripStyle.Hidden, .LayoutStyle = ToolStripLayoutStyle.Flow, .AutoSize = False}
        Private _fitting As Boolean
        Private _init As Boolean

        Public Sub New()
            Dock = DockStyle.Top
            Controls.Add(_strip)
            Pages.Changed = AddressOf Rebuild
            Height = 50
        End Sub

        Public ReadOnly Property Pages As New RibbonPageCollection
        Public ReadOnly Property Items As New RibbonBarItems
        Public ReadOnly Property RepositoryItems As New RibbonRepositoryItems
        Public ReadOnly Property ExpandCollapseItem As New BarButtonItem
        Public ReadOnly Property SearchEditItem As New BarEditItem
        Public ReadOnly Property Toolbar As New RibbonToolbar
        Public ReadOnly Property OptionsPageCategories As New RibbonPageCategoriesOptions
        Public Property MaxItemId As Integer
        Public Property StatusBar As RibbonStatusBar
        Public Property ShowApplicationButton As DefaultBoolean
        Public Property ShowExpandCollapseButton As DefaultBoolean
        Public Property TransparentEditorsMode As DefaultBoolean
        Public Property ToolbarLocation As RibbonQuickAccessToolbarLocation
        Public Property AllowMinimizeRibbon As Boolean
        Public Property AutoHideEmptyItems As Boolean
        Public Property AutoSizeItems As Boolean
        Public Property ShowItemCaptionsInPageHeader As Boolean
        Public Property ShowQatLocationSelector As Boolean
        Public Property ShowToolbarCustomizeItem As Boolean
        Public Property SelectedPage As RibbonPage

        ' Rebuilds the strip from the pages (skipped while the designer initialises).
        Private Sub Rebuild()
            If _init Then Return
            _strip.SuspendLayout()
            StripBuilder.Clear(_strip)
            Dim visiblePages = Pages.Where(Function(p) p.Visible).ToList()
            For Each p In visiblePages
                If visiblePages.Count > 1 Then
                    If _strip.Items.Count > 0 Then _strip.Items.Add(New ToolStripSeparator)
                    _strip.Items.Add(New ToolStripLabel(p.Text) With {.Font = New Font(_strip.Font, FontStyle.Bold)})
                End If
                For Each g In p.Groups.Where(Function(x) x.Visible)
                    If _strip.Items.Count > 0 Then _strip.Items.Add(New ToolStripSeparator)
                    StripBuilder.AddLinks(_strip, g.ItemLinks)
                Next
            Next
            _strip.ResumeLayout()
            FitHeight()
        End Sub

        ' The strip wraps its items into rows; the ribbon is as tall as the rows.
        Private Sub FitHeight()
            If _fitting Then Return
            _fitting = True
            _strip.Width = ClientSize.Width
            _strip.PerformLayout()
            Dim h = 25
            For Each t As ToolStripItem In _strip.Items
                If t.Available Then h = Math.Max(h, t.Bounds.Bottom + 3)
            Next
            _strip.Height = h
            Height = h
            _fitting = False
        End Sub

        Protected Overrides Sub OnLayout(e As LayoutEventArgs)
            MyBase.OnLayout(e)
            If Not _init Then FitHeight()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _init = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            _init = False
            Rebuild()
        End Sub
    End Class

    Public Class RibbonStatusBar
        Inherits Control
        Private ReadOnly _strip As New StatusStrip With {.Dock = DockStyle.Fill, .SizingGrip = False}

        Public Sub New()
            Dock = DockStyle.Bottom
            Height = 24
            Controls.Add(_strip)
            ItemLinks.Changed = Sub()
                                    StripBuilder.Clear(_strip)
                                    StripBuilder.AddLinks(_strip, ItemLinks)
                                End Sub
        End Sub

        Public ReadOnly Property ItemLinks As New BarItemLinkCollection
        Public Property Ribbon As RibbonControl
    End Class
End Namespace
