' Stand-in for DevExpress.XtraBars (bar items): each link of an item in the ribbon or status bar is a WinForms tool
' strip item - a button (BarButtonItem, BarCheckItem), a check box or a "Caption value" label (BarEditItem).
' Test hook: BarItem.PerformClick() raises ItemClick as a click on the item's tool strip button does.
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraBars
    ''' <summary>
    ''' Only Default and Left are defined here, while the DevExpress enum also has Right.
    ''' </summary>
    Public Enum BarItemLinkAlignment
        [Default]
        Left
    End Enum

    ''' <summary>
    ''' Only two paint styles are defined here, while DevExpress also has Caption and CaptionInMenu.
    ''' </summary>
    Public Enum BarItemPaintStyle
        [Standard]
        CaptionGlyph
    End Enum

    ''' <summary>
    ''' Only two styles are defined here, while DevExpress also has DropDown and CheckDropDown.
    ''' </summary>
    Public Enum BarButtonStyle
        [Default]
        Check
    End Enum

    ''' <summary>
    ''' Only None and BeforeText are defined here, while DevExpress also has AfterText.
    ''' </summary>
    Public Enum CheckBoxVisibility
        None
        BeforeText
    End Enum

    Public Class ItemClickEventArgs
        Inherits EventArgs
        Public Sub New(item As BarItem)
            Me.Item = item
        End Sub
        Public ReadOnly Property Item As BarItem
    End Class

    Public Delegate Sub ItemClickEventHandler(sender As Object, e As ItemClickEventArgs)

    Public Class BarItemImageOptions
        Inherits ImageCollectionOptions
        Public Property ImageToTextAlignment As XtraEditors.ImageAlignToText
    End Class

    Public Class BarItemLink
        Public Sub New(item As BarItem)
            Me.Item = item
        End Sub
        Public ReadOnly Property Item As BarItem
    End Class

    Public Class LinkPersistInfo
        Public Sub New(item As BarItem)
            Me.Item = item
        End Sub
        Public ReadOnly Property Item As BarItem
    End Class

    ' Item links of a group or status bar; any change tells the owner to rebuild its strip.
    Public Class BarItemLinkCollection
        Inherits System.Collections.ObjectModel.Collection(Of BarItemLink)
        Friend Changed As Action

        Public Overloads Function Add(item As BarItem) As BarItemLink
            Dim l As New BarItemLink(item)
            Add(l)
            Return l
        End Function

        Protected Overrides Sub InsertItem(index As Integer, item As BarItemLink)
            MyBase.InsertItem(index, item)
            If Changed IsNot Nothing Then Changed()
        End Sub
    End Class

    ' An item; each place it is linked gets a ToolStripItem made by CreateStripItem and refreshed by UpdateStripItem.
    Public Class BarItem
        Inherits Component
        Private _caption As String = ""
        Private _enabled As Boolean = True
        Protected ReadOnly StripItems As New List(Of ToolStripItem)
        Public Event ItemClick As ItemClickEventHandler

        Public Sub New()
        End Sub

        ''' <summary>
        ''' SuperTip, Alignment, PaintStyle and CaptionAlignment are only stored and never reach the
        ''' strip item, whereas DevExpress shows the tip and lays out and paints the link by them.
        ''' </summary>
        Public Property Id As Integer
        Public Property Name As String
        Public Property SuperTip As SuperToolTip
        Public Property Alignment As BarItemLinkAlignment
        Public Property PaintStyle As BarItemPaintStyle
        Public Property CategoryGuid As Guid
        Public ReadOnly Property ImageOptions As New BarItemImageOptions
        Public Property CaptionAlignment As HorzAlignment

        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(value As String)
                _caption = value
                UpdateStripItems()
            End Set
        End Property

        Public Property Enabled As Boolean
            Get
                Return _enabled
            End Get
            Set(value As Boolean)
                _enabled = value
                UpdateStripItems()
            End Set
        End Property

        Public Sub PerformClick()
            OnClick(Nothing)
        End Sub

        Protected Overridable Sub OnClick(link As BarItemLink)
            RaiseEvent ItemClick(Me, New ItemClickEventArgs(Me))
        End Sub

        Protected Overridable Function CreateStripItem() As ToolStripItem
            Dim b As New ToolStripButton With {.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText, .TextImageRelation = TextImageRelation.ImageAboveText}
            AddHandler b.Click, Sub(s, e) OnClick(CType(b.Tag, BarItemLink))
            Return b
        End Function

        Protected Overridable Sub UpdateStripItem(t As ToolStripItem)
            t.Text = Caption.Replace("&", "")
            t.Enabled = Enabled
            t.Image = ImageOptions.Image
        End Sub

        Protected Sub UpdateStripItems()
            For Each t In StripItems
                UpdateStripItem(t)
            Next
        End Sub

        Friend Function MakeStripItem(link As BarItemLink) As ToolStripItem
            Dim t = CreateStripItem()
            t.Tag = link
            StripItems.Add(t)
            UpdateStripItem(t)
            Return t
        End Function

        Friend Sub DropStripItem(t As ToolStripItem)
            StripItems.Remove(t)
        End Sub
    End Class

    Public Class BarButtonItem
        Inherits BarItem
        Private _down As Boolean
        Public Sub New()
        End Sub

        Public Property ButtonStyle As BarButtonStyle

        Public Property Down As Boolean
            Get
                Return _down
            End Get
            Set(value As Boolean)
                If value = _down Then Return
                _down = value
                UpdateStripItems()
            End Set
        End Property

        Protected Overrides Sub OnClick(link As BarItemLink)
            If ButtonStyle = BarButtonStyle.Check Then Down = Not Down
            MyBase.OnClick(link)
        End Sub

        Protected Overrides Sub UpdateStripItem(t As ToolStripItem)
            MyBase.UpdateStripItem(t)
            If TypeOf t Is ToolStripButton Then CType(t, ToolStripButton).Checked = Down
        End Sub
    End Class

    Public Class BarCheckItem
        Inherits BarItem
        Private _checked As Boolean
        Public Event CheckedChanged As ItemClickEventHandler

        Public Sub New()
        End Sub

        Public Property CheckBoxVisibility As CheckBoxVisibility

        Public Property Checked As Boolean
            Get
                Return _checked
            End Get
            Set(value As Boolean)
                If value = _checked Then Return
                _checked = value
                UpdateStripItems()
                RaiseEvent CheckedChanged(Me, New ItemClickEventArgs(Me))
            End Set
        End Property

        Public Property BindableChecked As Boolean
            Get
                Return Checked
            End Get
            Set(value As Boolean)
                Checked = value
            End Set
        End Property

        Protected Overrides Sub OnClick(link As BarItemLink)
            Checked = Not Checked
            MyBase.OnClick(link)
        End Sub

        Protected Overrides Sub UpdateStripItem(t As ToolStripItem)
            MyBase.UpdateStripItem(t)
            CType(t, ToolStripButton).Checked = Checked
            If CheckBoxVisibility <> CheckBoxVisibility.None Then t.Text = If(Checked, "[x] ", "[ ] ") & t.Text
        End Sub
    End Class

    ' An item with an editor: a check box when Edit is a RepositoryItemCheckEdit, otherwise a label "Caption value".
    Public Class BarEditItem
        Inherits BarItem
        Private _value As Object
        Private _busy As Boolean
        Public Event EditValueChanged As EventHandler

        Public Sub New()
        End Sub

        Public Property Edit As RepositoryItem

        Public Property EditValue As Object
            Get
                Return _value
            End Get
            Set(value As Object)
                If Object.Equals(value, _value) Then Return
                _value = value
                UpdateStripItems()
                OnEditValueChanged()
            End Set
        End Property

        Protected Overridable Sub OnEditValueChanged()
            RaiseEvent EditValueChanged(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Function CreateStripItem() As ToolStripItem
            If TypeOf Edit Is RepositoryItemCheckEdit Then
                Dim c As New CheckBox
                AddHandler c.CheckedChanged, Sub(s, e)
                                                 If Not _busy Then EditValue = c.Checked
                                             End Sub
                Return New ToolStripControlHost(c)
            End If
            ' Any other editor becomes a read-only label of Caption and the value, where
            ' DevExpress puts the editor itself in the bar.
            Return New ToolStripLabel
        End Function

        Protected Overrides Sub UpdateStripItem(t As ToolStripItem)
            MyBase.UpdateStripItem(t)
            If TypeOf t Is ToolStripControlHost Then
                Dim c = CType(CType(t, ToolStripControlHost).Control, CheckBox)
                _busy = True
                c.Text = t.Text
                c.Size = New Size(TextRenderer.MeasureText(c.Text, c.Font).Width + 28, 22)
                c.Checked = _value IsNot Nothing AndAlso _value IsNot DBNull.Value AndAlso CBool(_value)
                _busy = False
            Else
                t.Text = Caption & If(_value Is Nothing, "", _value.ToString)
            End If
        End Sub
    End Class

    ''' <summary>
    ''' Its strip item is a plain button that raises ItemClick, and LinksPersistInfo is only stored;
    ''' a DevExpress BarSubItem opens a menu of its links.
    ''' </summary>
    Public Class BarSubItem
        Inherits BarItem
        Public Sub New()
        End Sub
        Public ReadOnly Property LinksPersistInfo As New List(Of LinkPersistInfo)
    End Class

    ''' <summary>
    ''' This item holds no buttons here, while DevExpress's BarButtonGroup shows its linked items as
    ''' one group.
    ''' </summary>
    Public Class BarButtonGroup
        Inherits BarItem
        Public Sub New()
        End Sub
    End Class
End Namespace
