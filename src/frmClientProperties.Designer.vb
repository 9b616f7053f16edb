<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmClientProperties
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmClientProperties))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.lblAMS = New DevExpress.XtraEditors.LabelControl()
        Me.cbeOther = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lblState = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cbAMS = New System.Windows.Forms.CheckBox()
        Me.cbeState = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cbeLocation = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtClient = New DevExpress.XtraEditors.TextEdit()
        Me.butSave = New DevExpress.XtraEditors.SimpleButton()
        Me.butCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.gcNotes = New DevExpress.XtraGrid.GridControl()
        Me.gvNotes = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colClientNotesID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colClientDateTime = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colClientDescription = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colClientDocs = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.lblClientNotes = New DevExpress.XtraEditors.LabelControl()
        Me.butNoteAdd = New DevExpress.XtraEditors.SimpleButton()
        Me.butViewNote = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.cbeOther.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbeState.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbeLocation.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtClient.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcNotes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvNotes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblAMS
        '
        Me.lblAMS.Location = New System.Drawing.Point(50, 68)
        Me.lblAMS.Name = "lblAMS"
        Me.lblAMS.Size = New System.Drawing.Size(28, 13)
        Me.lblAMS.TabIndex = 27
        Me.lblAMS.Text = "AMS: "
        '
        'cbeOther
        '
        Me.cbeOther.Location = New System.Drawing.Point(370, 41)
        Me.cbeOther.Name = "cbeOther"
        Me.cbeOther.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeOther.Properties.Items.AddRange(New Object() {"Fiji", "Nauru", "Samoa", "Tonga", "Tuvalu", "United Kingdom"})
        Me.cbeOther.Size = New System.Drawing.Size(171, 20)
        Me.cbeOther.TabIndex = 16
        Me.cbeOther.Visible = False
        '
        'lblState
        '
        Me.lblState.AutoSize = True
        Me.lblState.Location = New System.Drawing.Point(318, 44)
        Me.lblState.Name = "lblState"
        Me.lblState.Size = New System.Drawing.Size(37, 13)
        Me.lblState.TabIndex = 24
        Me.lblState.Text = "State:"
        Me.lblState.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblState.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(26, 44)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(51, 13)
        Me.Label2.TabIndex = 22
        Me.Label2.Text = "Location:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(9, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(68, 13)
        Me.Label1.TabIndex = 20
        Me.Label1.Text = "Client Name:"
        '
        'cbAMS
        '
        Me.cbAMS.AutoSize = True
        Me.cbAMS.Location = New System.Drawing.Point(90, 69)
        Me.cbAMS.Name = "cbAMS"
        Me.cbAMS.Size = New System.Drawing.Size(15, 14)
        Me.cbAMS.TabIndex = 18
        Me.cbAMS.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cbAMS.UseVisualStyleBackColor = True
        '
        'cbeState
        '
        Me.cbeState.Location = New System.Drawing.Point(370, 41)
        Me.cbeState.Name = "cbeState"
        Me.cbeState.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeState.Properties.Items.AddRange(New Object() {"Queensland", "New South Wales", "ACT", "Victoria", "Tasmainia", "South Australia", "Western Australia", "Northern Territory"})
        Me.cbeState.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbeState.Size = New System.Drawing.Size(130, 20)
        Me.cbeState.TabIndex = 17
        Me.cbeState.Visible = False
        '
        'cbeLocation
        '
        Me.cbeLocation.Location = New System.Drawing.Point(89, 41)
        Me.cbeLocation.Name = "cbeLocation"
        Me.cbeLocation.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeLocation.Properties.Items.AddRange(New Object() {"New Zealand", "Australia", "Papua New Guinea", "Malaysia", "Other"})
        Me.cbeLocation.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbeLocation.Size = New System.Drawing.Size(185, 20)
        Me.cbeLocation.TabIndex = 15
        '
        'txtClient
        '
        Me.txtClient.Location = New System.Drawing.Point(89, 8)
        Me.txtClient.Name = "txtClient"
        Me.txtClient.Size = New System.Drawing.Size(452, 20)
        Me.txtClient.TabIndex = 14
        '
        'butSave
        '
        Me.butSave.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.butSave.ImageOptions.SvgImage = CType(resources.GetObject("butSave.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.butSave.Location = New System.Drawing.Point(423, 250)
        Me.butSave.Name = "butSave"
        Me.butSave.Size = New System.Drawing.Size(56, 56)
        ToolTipTitleItem1.Text = "Save"
        ToolTipItem1.Text = "Save and close"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.butSave.SuperTip = SuperToolTip1
        Me.butSave.TabIndex = 21
        Me.butSave.Text = "Save"
        '
        'butCancel
        '
        Me.butCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.butCancel.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.butCancel.ImageOptions.SvgImage = CType(resources.GetObject("butCancel.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.butCancel.Location = New System.Drawing.Point(485, 250)
        Me.butCancel.Name = "butCancel"
        Me.butCancel.Size = New System.Drawing.Size(56, 56)
        ToolTipTitleItem2.Text = "Cancel"
        ToolTipItem2.Text = "Close without saving"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.butCancel.SuperTip = SuperToolTip2
        Me.butCancel.TabIndex = 23
        Me.butCancel.Text = "Cancel"
        '
        'gcNotes
        '
        Me.gcNotes.Location = New System.Drawing.Point(13, 106)
        Me.gcNotes.MainView = Me.gvNotes
        Me.gcNotes.Name = "gcNotes"
        Me.gcNotes.Size = New System.Drawing.Size(528, 133)
        Me.gcNotes.TabIndex = 28
        Me.gcNotes.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvNotes})
        '
        'gvNotes
        '
        Me.gvNotes.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colClientNotesID, Me.colClientDateTime, Me.colClientDescription, Me.colClientDocs})
        Me.gvNotes.GridControl = Me.gcNotes
        Me.gvNotes.Name = "gvNotes"
        Me.gvNotes.OptionsBehavior.Editable = False
        Me.gvNotes.OptionsCustomization.AllowFilter = False
        Me.gvNotes.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.gvNotes.OptionsView.EnableAppearanceEvenRow = True
        Me.gvNotes.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.gvNotes.OptionsView.ShowGroupPanel = False
        '
        'colClientNotesID
        '
        Me.colClientNotesID.Caption = "ID"
        Me.colClientNotesID.FieldName = "clientNotesID"
        Me.colClientNotesID.Name = "colClientNotesID"
        '
        'colClientDateTime
        '
        Me.colClientDateTime.Caption = "Date"
        Me.colClientDateTime.DisplayFormat.FormatString = "dd/MM/yyyy HH:mm"
        Me.colClientDateTime.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colClientDateTime.FieldName = "clientDateTime"
        Me.colClientDateTime.MaxWidth = 120
        Me.colClientDateTime.MinWidth = 120
        Me.colClientDateTime.Name = "colClientDateTime"
        Me.colClientDateTime.Visible = True
        Me.colClientDateTime.VisibleIndex = 0
        Me.colClientDateTime.Width = 120
        '
        'colClientDescription
        '
        Me.colClientDescription.Caption = "Description"
        Me.colClientDescription.FieldName = "clientNoteDescription"
        Me.colClientDescription.MinWidth = 300
        Me.colClientDescription.Name = "colClientDescription"
        Me.colClientDescription.Visible = True
        Me.colClientDescription.VisibleIndex = 1
        Me.colClientDescription.Width = 300
        '
        'colClientDocs
        '
        Me.colClientDocs.Caption = "Docs"
        Me.colClientDocs.FieldName = "clientDocs"
        Me.colClientDocs.MaxWidth = 60
        Me.colClientDocs.MinWidth = 60
        Me.colClientDocs.Name = "colClientDocs"
        Me.colClientDocs.OptionsColumn.AllowEdit = False
        Me.colClientDocs.OptionsFilter.AllowFilter = False
        Me.colClientDocs.UnboundDataType = GetType(Boolean)
        Me.colClientDocs.Visible = True
        Me.colClientDocs.VisibleIndex = 2
        Me.colClientDocs.Width = 60
        '
        'lblClientNotes
        '
        Me.lblClientNotes.Location = New System.Drawing.Point(15, 86)
        Me.lblClientNotes.Name = "lblClientNotes"
        Me.lblClientNotes.Size = New System.Drawing.Size(62, 13)
        Me.lblClientNotes.TabIndex = 29
        Me.lblClientNotes.Text = "Client Notes:"
        '
        'butNoteAdd
        '
        Me.butNoteAdd.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.butNoteAdd.ImageOptions.SvgImage = CType(resources.GetObject("butNoteAdd.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.butNoteAdd.Location = New System.Drawing.Point(14, 250)
        Me.butNoteAdd.Name = "butNoteAdd"
        Me.butNoteAdd.Size = New System.Drawing.Size(56, 56)
        ToolTipTitleItem3.Text = "Add"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Add note to case"
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.butNoteAdd.SuperTip = SuperToolTip3
        Me.butNoteAdd.TabIndex = 41
        Me.butNoteAdd.Text = "Add"
        '
        'butViewNote
        '
        Me.butViewNote.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.butViewNote.ImageOptions.SvgImage = CType(resources.GetObject("butViewNote.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.butViewNote.Location = New System.Drawing.Point(76, 250)
        Me.butViewNote.Name = "butViewNote"
        Me.butViewNote.Size = New System.Drawing.Size(56, 56)
        ToolTipTitleItem4.Text = "View"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "View selected note"
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.butViewNote.SuperTip = SuperToolTip4
        Me.butViewNote.TabIndex = 40
        Me.butViewNote.Text = "View"
        Me.butViewNote.Visible = False
        '
        'frmClientProperties
        '
        Me.AcceptButton = Me.butSave
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.butCancel
        Me.ClientSize = New System.Drawing.Size(561, 319)
        Me.ControlBox = False
        Me.Controls.Add(Me.butNoteAdd)
        Me.Controls.Add(Me.butViewNote)
        Me.Controls.Add(Me.lblClientNotes)
        Me.Controls.Add(Me.gcNotes)
        Me.Controls.Add(Me.lblAMS)
        Me.Controls.Add(Me.cbeOther)
        Me.Controls.Add(Me.lblState)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cbAMS)
        Me.Controls.Add(Me.cbeState)
        Me.Controls.Add(Me.cbeLocation)
        Me.Controls.Add(Me.txtClient)
        Me.Controls.Add(Me.butSave)
        Me.Controls.Add(Me.butCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.IconOptions.ShowIcon = False
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmClientProperties"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Client Properties"
        CType(Me.cbeOther.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbeState.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbeLocation.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtClient.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcNotes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvNotes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblAMS As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cbeOther As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lblState As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents cbAMS As CheckBox
    Friend WithEvents cbeState As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cbeLocation As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents txtClient As DevExpress.XtraEditors.TextEdit
    Friend WithEvents butSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents butCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents gcNotes As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvNotes As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents lblClientNotes As DevExpress.XtraEditors.LabelControl
    Friend WithEvents butNoteAdd As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents butViewNote As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents colClientNotesID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colClientDateTime As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colClientDescription As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colClientDocs As DevExpress.XtraGrid.Columns.GridColumn
End Class
