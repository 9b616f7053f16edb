' Stand-in for DevExpress.XtraEditors (forms, editors, buttons, labels, message box): thin wrappers over WinForms controls.
' Test hook: XtraMessageBox.AutoAnswer (Func(Of String, DialogResult)) - when set, Show returns its answer for the
' message text instead of showing a box; XtraMessageBox.LastText holds the last message text.
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.Controls

Namespace DevExpress.XtraEditors
    ''' <summary>
    ''' Only two members are defined here, while DevExpress has many more image placements.
    ''' </summary>
    Public Enum ImageAlignToText
        [Default]
        TopCenter
    End Enum

    ''' <summary>
    ''' Only two members are defined here, while DevExpress has many more locations.
    ''' </summary>
    Public Enum ImageLocation
        [Default]
        MiddleCenter
    End Enum

    Public Class FormIconOptions
        Public Property Icon As Icon
        Public Property ShowIcon As Boolean = True
    End Class

    Public Class XtraForm
        Inherits Form
        ''' <summary>
        ''' IconOptions is only stored and never sets the form's Icon, unlike DevExpress, where it
        ''' decides the icon shown.
        ''' </summary>
        Public ReadOnly Property IconOptions As New FormIconOptions
    End Class

    Public Class XtraUserControl
        Inherits UserControl
    End Class

    Public Class XtraMessageBox
        Public Shared Property AutoAnswer As Func(Of String, DialogResult)
        Public Shared Property LastText As String

        Public Shared Function Show(text As String, caption As String, buttons As MessageBoxButtons) As DialogResult
            LastText = text
            If AutoAnswer IsNot Nothing Then Return AutoAnswer(text)
            Return MessageBox.Show(text, caption, buttons)
        End Function
    End Class

    ''' <summary>
    ''' Only None is defined here, while DevExpress's FilterDateType has flags for ranges such as
    ''' Today, ThisWeek and Beyond.
    ''' </summary>
    <Flags>
    Public Enum FilterDateType
        None = 0
    End Enum

    ' Conditional formatting rules (stored; the grid decides what they do).
    Public MustInherit Class FormatConditionRuleBase
        Public Property PredefinedName As String
    End Class

    Public Class FormatConditionRuleDateOccuring
        Inherits FormatConditionRuleBase
        Public Property DateType As FilterDateType
    End Class

    Public Class SimpleButtonImageOptions
        Inherits ImageCollectionOptions
        Public Property Location As ImageLocation
        Public Property ImageToTextAlignment As ImageAlignToText
    End Class

    Public Class SimpleButton
        Inherits Button
        ''' <summary>
        ''' ImageOptions is only stored, so no image appears on the button, unlike DevExpress's
        ''' SimpleButton.
        ''' </summary>
        Public ReadOnly Property ImageOptions As New SimpleButtonImageOptions
        Public Property SuperTip As SuperToolTip
        Public Property StyleController As Object
    End Class

    Public Class LabelControl
        Inherits Label
        Public Sub New()
            AutoSize = True
        End Sub
        ''' <summary>
        ''' Appearance is only stored, so the label's font and colours don't follow it as a
        ''' DevExpress LabelControl's do.
        ''' </summary>
        Public ReadOnly Property Appearance As New AppearanceObject
    End Class

    Public Class GroupControl
        Inherits GroupBox
        Implements ISupportInitialize
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ' Base of the editors: holds the value, raises EditValueChanged; the inner WinForms control shows it.
    Public Class BaseEdit
        Inherits UserControl
        Implements ISupportInitialize
        Private _props As RepositoryItem
        Protected Updating As Boolean
        Public Event EditValueChanged As EventHandler

        Public Sub New()
            Size = New Size(100, 20)
        End Sub

        Protected Overridable Function CreateProperties() As RepositoryItem
            Return New RepositoryItem
        End Function

        <Browsable(False)>
        Public ReadOnly Property Properties As RepositoryItem
            Get
                If _props Is Nothing Then
                    _props = CreateProperties()
                    _props.OwnerEdit = Me
                End If
                Return _props
            End Get
        End Property

        Public Overridable Property EditValue As Object

        Public Property [ReadOnly] As Boolean
            Get
                Return Properties.ReadOnly
            End Get
            Set(value As Boolean)
                Properties.ReadOnly = value
            End Set
        End Property

        Protected Friend Overridable Sub OnPropertiesChanged()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        ' No events while the designer initialises the editor's properties (BeginInit .. EndInit).
        Protected ReadOnly Property Quiet As Boolean
            Get
                Return Updating OrElse Properties.Initializing
            End Get
        End Property

        Protected Sub RaiseEditValueChanged()
            If Not Quiet Then RaiseEvent EditValueChanged(Me, EventArgs.Empty)
        End Sub
    End Class

    Public Class TextEdit
        Inherits BaseEdit
        Protected ReadOnly Box As TextBox

        Public Sub New()
            Box = New TextBox With {.Dock = DockStyle.Fill}
            Controls.Add(Box)
            AddHandler Box.TextChanged, Sub(s, e)
                                            OnTextChanged(EventArgs.Empty)
                                            RaiseEditValueChanged()
                                        End Sub
        End Sub

        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemTextEdit
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemTextEdit
            Get
                Return CType(MyBase.Properties, RepositoryItemTextEdit)
            End Get
        End Property

        <Browsable(True), EditorBrowsable(EditorBrowsableState.Always)>
        Public Overrides Property Text As String
            Get
                Return Box.Text
            End Get
            Set(value As String)
                Box.Text = value
            End Set
        End Property

        ''' <summary>
        ''' Reading EditValue always gives the box text, so Nothing or DBNull set here reads back as
        ''' an empty string; DevExpress's TextEdit keeps the null value as it was set.
        ''' </summary>
        Public Overrides Property EditValue As Object
            Get
                Return Box.Text
            End Get
            Set(value As Object)
                Box.Text = If(value Is Nothing OrElse value Is DBNull.Value, "", value.ToString)
            End Set
        End Property

        Protected Friend Overrides Sub OnPropertiesChanged()
            Box.ReadOnly = Properties.ReadOnly
            If Properties.MaxLength > 0 Then Box.MaxLength = Properties.MaxLength
        End Sub

        Protected Overrides Sub OnGotFocus(e As EventArgs)
            MyBase.OnGotFocus(e)
            Box.Focus()
        End Sub
    End Class

    Public Class MemoEdit
        Inherits TextEdit
        Public Sub New()
            Box.Multiline = True
            Box.ScrollBars = ScrollBars.Vertical
            Box.AcceptsReturn = True
            Size = New Size(100, 96)
        End Sub

        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemMemoEdit
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemMemoEdit
            Get
                Return CType(MyBase.Properties, RepositoryItemMemoEdit)
            End Get
        End Property
    End Class

    ' EditValue is the value; SelectedIndex is its position in Properties.Items (-1 when not there).
    Public Class ComboBoxEdit
        Inherits BaseEdit
        Protected ReadOnly Combo As ComboBox
        Private _value As Object
        Public Event SelectedIndexChanged As EventHandler

        Public Sub New()
            Combo = New ComboBox With {.Dock = DockStyle.Fill, .DropDownStyle = ComboBoxStyle.DropDown}
            Controls.Add(Combo)
            AddHandler Combo.SelectedIndexChanged, Sub(s, e)
                                                       If Not Updating AndAlso Combo.SelectedIndex >= 0 Then SetValue(Combo.SelectedItem)
                                                   End Sub
            AddHandler Combo.TextChanged, Sub(s, e)
                                              If Not Updating AndAlso Combo.Text <> Text Then SetValue(Combo.Text)
                                          End Sub
            AddHandler Combo.KeyPress, Sub(s, e)
                                           If Properties.ReadOnly OrElse Properties.TextEditStyle <> TextEditStyles.Standard Then e.Handled = True
                                       End Sub
        End Sub

        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemComboBox
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemComboBox
            Get
                Return CType(MyBase.Properties, RepositoryItemComboBox)
            End Get
        End Property

        ' Stores the value, shows it and raises the events for what changed.
        Private Sub SetValue(value As Object)
            Dim oldIndex = SelectedIndex
            Dim changed = Not Object.Equals(value, _value)
            _value = value
            ShowValue()
            If SelectedIndex <> oldIndex Then
                RaiseEvent SelectedIndexChanged(Me, EventArgs.Empty)
            End If
            If changed Then
                OnTextChanged(EventArgs.Empty)
                RaiseEditValueChanged()
            End If
        End Sub

        Private Sub ShowValue()
            Updating = True
            Dim i = SelectedIndex
            If Combo.SelectedIndex <> i Then Combo.SelectedIndex = i
            If Combo.Text <> Text Then Combo.Text = Text
            Updating = False
        End Sub

        ' Refills the inner combo after Properties.Items changed.
        Protected Friend Overrides Sub OnPropertiesChanged()
            Updating = True
            Combo.Items.Clear()
            For Each it In Properties.Items
                Combo.Items.Add(it)
            Next
            Updating = False
            ShowValue()
        End Sub

        Public Overrides Property EditValue As Object
            Get
                Return _value
            End Get
            Set(value As Object)
                SetValue(value)
            End Set
        End Property

        <Browsable(True), EditorBrowsable(EditorBrowsableState.Always)>
        Public Overrides Property Text As String
            Get
                Return If(_value Is Nothing OrElse _value Is DBNull.Value, "", _value.ToString)
            End Get
            Set(value As String)
                SetValue(value)
            End Set
        End Property

        Public Property SelectedItem As Object
            Get
                Return _value
            End Get
            Set(value As Object)
                SetValue(value)
            End Set
        End Property

        Public Property SelectedIndex As Integer
            Get
                If _value Is Nothing Then Return -1
                Dim i = Properties.Items.IndexOf(_value)
                If i < 0 Then i = Properties.Items.IndexOf(_value.ToString)
                Return i
            End Get
            Set(value As Integer)
                ' An index outside the items (below 0 or past the last one) empties the box.
                SetValue(If(value >= 0 AndAlso value < Properties.Items.Count, Properties.Items(value), Nothing))
            End Set
        End Property

        ' Replaces the selected part of the shown text.
        Public Property SelectedText As String
            Get
                Return Combo.SelectedText
            End Get
            Set(value As String)
                Dim t = Text
                Dim st = Math.Min(Combo.SelectionStart, t.Length)
                Dim ln = Math.Min(Combo.SelectionLength, t.Length - st)
                SetValue(t.Remove(st, ln).Insert(st, value))
            End Set
        End Property
    End Class

    Public Class CheckEdit
        Inherits BaseEdit
        Protected ReadOnly Box As CheckBox
        Public Event CheckedChanged As EventHandler

        Public Sub New()
            Box = New CheckBox With {.Dock = DockStyle.Fill}
            Controls.Add(Box)
            AddHandler Box.CheckedChanged, Sub(s, e)
                                               If Not Quiet Then RaiseEvent CheckedChanged(Me, EventArgs.Empty)
                                               RaiseEditValueChanged()
                                           End Sub
        End Sub

        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemCheckEdit
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemCheckEdit
            Get
                Return CType(MyBase.Properties, RepositoryItemCheckEdit)
            End Get
        End Property

        Protected Friend Overrides Sub OnPropertiesChanged()
            Box.Text = Properties.Caption
            Box.AutoCheck = Not Properties.ReadOnly
        End Sub

        Public Property Checked As Boolean
            Get
                Return Box.Checked
            End Get
            Set(value As Boolean)
                Box.Checked = value
            End Set
        End Property

        ''' <summary>
        ''' EditValue is always a Boolean here, and Nothing or DBNull reads back as False;
        ''' DevExpress's CheckEdit can hold a null, grayed value.
        ''' </summary>
        Public Overrides Property EditValue As Object
            Get
                Return Box.Checked
            End Get
            Set(value As Object)
                Box.Checked = value IsNot Nothing AndAlso value IsNot DBNull.Value AndAlso CBool(value)
            End Set
        End Property

        <Browsable(True), EditorBrowsable(EditorBrowsableState.Always)>
        Public Overrides Property Text As String
            Get
                Return Properties.Caption
            End Get
            Set(value As String)
                Properties.Caption = value
            End Set
        End Property
    End Class

    ' EditValue is a Date, or Nothing when the box is unchecked (empty); a date then picked starts from today.
    Public Class DateEdit
        Inherits BaseEdit
        Protected ReadOnly Picker As DateTimePicker

        Public Sub New()
            Picker = New DateTimePicker With {.Dock = DockStyle.Fill, .Format = DateTimePickerFormat.Short, .ShowCheckBox = True, .Checked = False}
            Controls.Add(Picker)
            AddHandler Picker.ValueChanged, Sub(s, e)
                                                OnTextChanged(EventArgs.Empty)
                                                RaiseEditValueChanged()
                                            End Sub
        End Sub

        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemDateEdit
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemDateEdit
            Get
                Return CType(MyBase.Properties, RepositoryItemDateEdit)
            End Get
        End Property

        Protected Friend Overrides Sub OnPropertiesChanged()
            Picker.Enabled = Not Properties.ReadOnly
        End Sub

        Public Overrides Property EditValue As Object
            Get
                If Not Picker.Checked Then Return Nothing
                Return Picker.Value
            End Get
            Set(value As Object)
                ' This setter raises TextChanged and EditValueChanged even when the same date is
                ' set again, whereas DevExpress raises EditValueChanged only when the value
                ' changes.
                Updating = True
                If value Is Nothing OrElse value Is DBNull.Value OrElse (TypeOf value Is String AndAlso value = "") Then
                    Picker.Value = Date.Today
                    Picker.Checked = False
                Else
                    Picker.Value = CDate(value)
                    Picker.Checked = True
                End If
                Updating = False
                OnTextChanged(EventArgs.Empty)
                RaiseEditValueChanged()
            End Set
        End Property

        Public Property DateTime As Date
            Get
                Return If(Picker.Checked, Picker.Value, Date.MinValue)
            End Get
            Set(value As Date)
                EditValue = value
            End Set
        End Property

        <Browsable(True), EditorBrowsable(EditorBrowsableState.Always)>
        Public Overrides Property Text As String
            Get
                Return If(Picker.Checked, Picker.Value.ToShortDateString, "")
            End Get
            Set(value As String)
                EditValue = If(value = "", Nothing, CObj(CDate(value)))
            End Set
        End Property
    End Class
End Namespace

Namespace DevExpress.XtraEditors.Controls
    Public Enum TextEditStyles
        Standard
        DisableTextEditor
        HideTextEditor
    End Enum

    ''' <summary>
    ''' Only Combo is defined here, while DevExpress defines many more button kinds, such as
    ''' Ellipsis, Close and Search.
    ''' </summary>
    Public Enum ButtonPredefines
        Combo
    End Enum

    ''' <summary>
    ''' Only Default is defined here, while DevExpress also has Buffered, which raises
    ''' EditValueChanged after a delay.
    ''' </summary>
    Public Enum EditValueChangedFiringMode
        [Default]
    End Enum

    Public Class EditorButton
        Public Sub New(kind As ButtonPredefines)
            Me.Kind = kind
        End Sub
        Public Property Kind As ButtonPredefines
    End Class

    Public Class ComboBoxItemCollection
        Inherits System.Collections.ObjectModel.Collection(Of Object)
        Friend Changed As Action
        Private _sorted As Boolean

        Friend Property Sorted As Boolean
            Get
                Return _sorted
            End Get
            Set(value As Boolean)
                _sorted = value
                If value Then
                    Dim all = Items.OrderBy(Function(x) x.ToString, StringComparer.CurrentCulture).ToList()
                    Items.Clear()
                    all.ForEach(AddressOf Items.Add)
                End If
                If Changed IsNot Nothing Then Changed()
            End Set
        End Property

        Public Sub AddRange(values As IEnumerable)
            For Each it In values
                Items.Add(it)
            Next
            Sorted = _sorted
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As Object)
            If _sorted Then
                index = 0
                While index < Count AndAlso String.Compare(Items(index).ToString, item.ToString, StringComparison.CurrentCulture) <= 0
                    index += 1
                End While
            End If
            MyBase.InsertItem(index, item)
            If Changed IsNot Nothing Then Changed()
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            If Changed IsNot Nothing Then Changed()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            If Changed IsNot Nothing Then Changed()
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraEditors.Repository
    ' Editor settings; when owned by an editor, changes are passed on to it.
    Public Class RepositoryItem
        Inherits Component
        Implements ISupportInitialize
        Private _readOnly As Boolean
        Friend OwnerEdit As BaseEdit
        Friend Initializing As Boolean

        Public Property Name As String
        Public Property AutoHeight As Boolean = True
        Public Property EditValueChangedFiringMode As EditValueChangedFiringMode
        ''' <summary>
        ''' DisplayFormat is only stored and the editors here show their raw text, where a
        ''' DevExpress editor formats its display text with it.
        ''' </summary>
        Public ReadOnly Property DisplayFormat As New FormatInfo

        Public Property [ReadOnly] As Boolean
            Get
                Return _readOnly
            End Get
            Set(value As Boolean)
                _readOnly = value
                Changed()
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            Initializing = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Initializing = False
        End Sub

        Protected Sub Changed()
            If OwnerEdit IsNot Nothing Then OwnerEdit.OnPropertiesChanged()
        End Sub
    End Class

    Public Class RepositoryItemTextEdit
        Inherits RepositoryItem
        Private _maxLength As Integer
        Public Property MaxLength As Integer
            Get
                Return _maxLength
            End Get
            Set(value As Integer)
                _maxLength = value
                Changed()
            End Set
        End Property
    End Class

    Public Class RepositoryItemMemoEdit
        Inherits RepositoryItemTextEdit
    End Class

    Public Class RepositoryItemButtonEdit
        Inherits RepositoryItemTextEdit
        Private _style As TextEditStyles
        Public ReadOnly Property Buttons As New List(Of EditorButton)
        Public Property TextEditStyle As TextEditStyles
            Get
                Return _style
            End Get
            Set(value As TextEditStyles)
                _style = value
                Changed()
            End Set
        End Property
    End Class

    Public Class RepositoryItemComboBox
        Inherits RepositoryItemButtonEdit
        Public ReadOnly Property Items As New ComboBoxItemCollection With {.Changed = AddressOf Changed}

        ' When on, Items is kept in text order.
        Public Property Sorted As Boolean
            Get
                Return Items.Sorted
            End Get
            Set(value As Boolean)
                Items.Sorted = value
            End Set
        End Property
    End Class

    Public Class RepositoryItemDateEdit
        Inherits RepositoryItemButtonEdit
        Public ReadOnly Property CalendarTimeProperties As New RepositoryItemButtonEdit
    End Class

    Public Class RepositoryItemSpinEdit
        Inherits RepositoryItemButtonEdit
        Public Property MinValue As Decimal
        Public Property MaxValue As Decimal
    End Class

    Public Class RepositoryItemCheckEdit
        Inherits RepositoryItem
        Private _caption As String = ""
        Public Property ContentAlignment As HorzAlignment
        Public Property GlyphAlignment As HorzAlignment
        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(value As String)
                _caption = value
                Changed()
            End Set
        End Property
    End Class

    ''' <summary>
    ''' There is no Items collection here, while DevExpress's RepositoryItemRadioGroup holds its
    ''' choices in Items.
    ''' </summary>
    Public Class RepositoryItemRadioGroup
        Inherits RepositoryItem
    End Class
End Namespace
