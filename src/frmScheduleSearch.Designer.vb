<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmScheduleSearch
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmScheduleSearch))
        Dim SuperToolTip As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Me.lblCaseNumber = New DevExpress.XtraEditors.LabelControl()
        Me.txtCaseNumber = New DevExpress.XtraEditors.TextEdit()
        Me.gcSearchCases = New DevExpress.XtraGrid.GridControl()
        Me.gvSearchCases = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colStartDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTimeZoneId = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSubject = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDescription = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.lblDescription = New DevExpress.XtraEditors.LabelControl()
        Me.txtCaseDescription = New DevExpress.XtraEditors.TextEdit()
        Me.txtClientName = New DevExpress.XtraEditors.TextEdit()
        Me.txtLocation = New DevExpress.XtraEditors.TextEdit()
        Me.lblClient = New DevExpress.XtraEditors.LabelControl()
        Me.lblLocation = New DevExpress.XtraEditors.LabelControl()
        Me.butClose = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.txtCaseNumber.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcSearchCases, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvSearchCases, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCaseDescription.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtClientName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLocation.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblCaseNumber
        '
        Me.lblCaseNumber.Location = New System.Drawing.Point(15, 11)
        Me.lblCaseNumber.Name = "lblCaseNumber"
        Me.lblCaseNumber.Size = New System.Drawing.Size(71, 13)
        Me.lblCaseNumber.TabIndex = 0
        Me.lblCaseNumber.Text = "Case Number: "
        '
        'txtCaseNumber
        '
        Me.txtCaseNumber.Location = New System.Drawing.Point(97, 8)
        Me.txtCaseNumber.Name = "txtCaseNumber"
        Me.txtCaseNumber.Properties.ReadOnly = True
        Me.txtCaseNumber.Size = New System.Drawing.Size(122, 20)
        Me.txtCaseNumber.TabIndex = 1
        Me.txtCaseNumber.TabStop = False
        '
        'gcSearchCases
        '
        Me.gcSearchCases.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gcSearchCases.Location = New System.Drawing.Point(15, 66)
        Me.gcSearchCases.MainView = Me.gvSearchCases
        Me.gcSearchCases.Name = "gcSearchCases"
        Me.gcSearchCases.Size = New System.Drawing.Size(905, 279)
        Me.gcSearchCases.TabIndex = 3
        Me.gcSearchCases.TabStop = False
        Me.gcSearchCases.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvSearchCases})
        '
        'gvSearchCases
        '
        Me.gvSearchCases.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colStartDate, Me.colTimeZoneId, Me.colSubject, Me.colDescription})
        Me.gvSearchCases.GridControl = Me.gcSearchCases
        Me.gvSearchCases.Name = "gvSearchCases"
        Me.gvSearchCases.OptionsBehavior.Editable = False
        Me.gvSearchCases.OptionsCustomization.AllowFilter = False
        Me.gvSearchCases.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.gvSearchCases.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.gvSearchCases.OptionsView.ShowGroupPanel = False
        '
        'colStartDate
        '
        Me.colStartDate.Caption = "Date"
        Me.colStartDate.DisplayFormat.FormatString = "dd/MM/yyyy HH:mm"
        Me.colStartDate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colStartDate.FieldName = "StartDate"
        Me.colStartDate.MaxWidth = 100
        Me.colStartDate.MinWidth = 100
        Me.colStartDate.Name = "colStartDate"
        Me.colStartDate.Visible = True
        Me.colStartDate.VisibleIndex = 0
        Me.colStartDate.Width = 100
        '
        'colTimeZoneId
        '
        Me.colTimeZoneId.Caption = "TimeZone"
        Me.colTimeZoneId.FieldName = "TimeZoneId"
        Me.colTimeZoneId.MaxWidth = 200
        Me.colTimeZoneId.MinWidth = 200
        Me.colTimeZoneId.Name = "colTimeZoneId"
        Me.colTimeZoneId.Visible = True
        Me.colTimeZoneId.VisibleIndex = 1
        Me.colTimeZoneId.Width = 200
        '
        'colSubject
        '
        Me.colSubject.Caption = "Subject"
        Me.colSubject.FieldName = "Subject"
        Me.colSubject.MaxWidth = 250
        Me.colSubject.MinWidth = 250
        Me.colSubject.Name = "colSubject"
        Me.colSubject.Visible = True
        Me.colSubject.VisibleIndex = 2
        Me.colSubject.Width = 250
        '
        'colDescription
        '
        Me.colDescription.Caption = "Description"
        Me.colDescription.FieldName = "Description"
        Me.colDescription.Name = "colDescription"
        Me.colDescription.Visible = True
        Me.colDescription.VisibleIndex = 3
        Me.colDescription.Width = 235
        '
        'lblDescription
        '
        Me.lblDescription.Location = New System.Drawing.Point(287, 11)
        Me.lblDescription.Name = "lblDescription"
        Me.lblDescription.Size = New System.Drawing.Size(60, 13)
        Me.lblDescription.TabIndex = 4
        Me.lblDescription.Text = "Description: "
        '
        'txtCaseDescription
        '
        Me.txtCaseDescription.Location = New System.Drawing.Point(360, 8)
        Me.txtCaseDescription.Name = "txtCaseDescription"
        Me.txtCaseDescription.Properties.ReadOnly = True
        Me.txtCaseDescription.Size = New System.Drawing.Size(394, 20)
        Me.txtCaseDescription.TabIndex = 5
        Me.txtCaseDescription.TabStop = False
        '
        'txtClientName
        '
        Me.txtClientName.Location = New System.Drawing.Point(97, 35)
        Me.txtClientName.Name = "txtClientName"
        Me.txtClientName.Properties.ReadOnly = True
        Me.txtClientName.Size = New System.Drawing.Size(306, 20)
        Me.txtClientName.TabIndex = 6
        Me.txtClientName.TabStop = False
        '
        'txtLocation
        '
        Me.txtLocation.Location = New System.Drawing.Point(494, 35)
        Me.txtLocation.Name = "txtLocation"
        Me.txtLocation.Properties.ReadOnly = True
        Me.txtLocation.Size = New System.Drawing.Size(260, 20)
        Me.txtLocation.TabIndex = 7
        Me.txtLocation.TabStop = False
        '
        'lblClient
        '
        Me.lblClient.Location = New System.Drawing.Point(52, 38)
        Me.lblClient.Name = "lblClient"
        Me.lblClient.Size = New System.Drawing.Size(34, 13)
        Me.lblClient.TabIndex = 8
        Me.lblClient.Text = "Client: "
        '
        'lblLocation
        '
        Me.lblLocation.Location = New System.Drawing.Point(435, 38)
        Me.lblLocation.Name = "lblLocation"
        Me.lblLocation.Size = New System.Drawing.Size(47, 13)
        Me.lblLocation.TabIndex = 9
        Me.lblLocation.Text = "Location: "
        '
        'butClose
        '
        Me.butClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.butClose.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.butClose.ImageOptions.SvgImage = CType(resources.GetObject("butClose.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.butClose.Location = New System.Drawing.Point(864, 353)
        Me.butClose.Name = "butClose"
        Me.butClose.Size = New System.Drawing.Size(56, 56)
        ToolTipTitleItem.Text = "Close"
        SuperToolTip.Items.Add(ToolTipTitleItem)
        Me.butClose.SuperTip = SuperToolTip
        Me.butClose.TabIndex = 0
        Me.butClose.Text = "Close"
        '
        'frmScheduleSearch
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(936, 418)
        Me.ControlBox = False
        Me.Controls.Add(Me.butClose)
        Me.Controls.Add(Me.lblLocation)
        Me.Controls.Add(Me.lblClient)
        Me.Controls.Add(Me.txtLocation)
        Me.Controls.Add(Me.txtClientName)
        Me.Controls.Add(Me.txtCaseDescription)
        Me.Controls.Add(Me.lblDescription)
        Me.Controls.Add(Me.gcSearchCases)
        Me.Controls.Add(Me.txtCaseNumber)
        Me.Controls.Add(Me.lblCaseNumber)
        Me.IconOptions.ShowIcon = False
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmScheduleSearch"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Search Schedule by Case"
        CType(Me.txtCaseNumber.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcSearchCases, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvSearchCases, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCaseDescription.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtClientName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLocation.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lblCaseNumber As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCaseNumber As DevExpress.XtraEditors.TextEdit
    Friend WithEvents gcSearchCases As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvSearchCases As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents lblDescription As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCaseDescription As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtClientName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtLocation As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblClient As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblLocation As DevExpress.XtraEditors.LabelControl
    Friend WithEvents butClose As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents colStartDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTimeZoneId As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSubject As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDescription As DevExpress.XtraGrid.Columns.GridColumn
End Class
