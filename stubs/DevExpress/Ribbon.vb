' Stand-in for DevExpress.XtraBars.Ribbon (ribbon, pages, groups, status bar, ribbon form): the ribbon is a panel
' docked at the top holding one ToolStrip that wraps into rows; each page's caption (when there are several), its
' groups (separated) and their item links are tool strip items. The status bar is a StatusStrip docked at the bottom.
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraBars.Ribbon
    Public Enum RibbonQuickAccessToolbarLocation
        [Default]
        Hidden
    End Enum

    Public Enum RibbonPageGroupAlignment
        [Default]
        Far
    End Enum

    Public Class RibbonForm
        Inherits XtraEditors.XtraForm
        Public Property Ribbon As RibbonControl
        Public Property StatusBar As RibbonStatusBar
    End Class

    Public Class RibbonPageGroup
        Inherits Component
        Public Property Name As String
        Public Property Text As String
        Public Property Alignment As RibbonPageGroupAlignment
        Public Property CaptionButtonVisible As DefaultBoolean
        Public ReadOnly Property ItemLinks As New BarItemLinkCollection
    End Class

    Public Class RibbonPage
        Inherits Component
        Public Property Name As String
        Public Property Text As String
        Public Property Visible As Boolean = True
        Public ReadOnly Property ImageOptions As New ImageCollectionOptions
        Public ReadOnly Property Groups As New List(Of RibbonPageGroup)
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
            Height = 50
        End Sub

        Public ReadOnly Property Pages As New List(Of RibbonPage)
        Public ReadOnly Property Items As New List(Of BarItem)
        Public ReadOnly Property RepositoryItems As New List(Of RepositoryItem)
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
        ''' <summary>
        ''' Only stored: this ribbon cannot be minimized, whereas DevExpress lets the user collapse
        ''' it when this is True.
        ''' </summary>
        Public Property AllowMinimizeRibbon As Boolean
        Public Property AutoHideEmptyItems As Boolean
        Public Property AutoSizeItems As Boolean
        Public Property ShowItemCaptionsInPageHeader As Boolean
        Public Property ShowQatLocationSelector As Boolean
        Public Property ShowToolbarCustomizeItem As Boolean

        ' Builds the strip from the pages once the designer has set them up.
        Private Sub Rebuild()
            _strip.SuspendLayout()
            StripBuilder.Clear(_strip)
            Dim visiblePages = Pages.Where(Function(p) p.Visible).ToList()
            ' The groups of all visible pages are shown together, one after another, whereas
            ' DevExpress shows only the selected page's groups, with the other pages as tabs.
            For Each p In visiblePages
                If visiblePages.Count > 1 Then
                    If _strip.Items.Count > 0 Then _strip.Items.Add(New ToolStripSeparator)
                    _strip.Items.Add(New ToolStripLabel(p.Text) With {.Font = New Font(_strip.Font, FontStyle.Bold)})
                End If
                For Each g In p.Groups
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
            ' The strip is built only here, so pages, groups, links or Visible changes made later
            ' do not show, while the DevExpress ribbon reflects such changes.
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
