Imports DevExpress.XtraEditors
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmScheduleSearchLookup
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmScheduleSearchLookup))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.butClose = New DevExpress.XtraEditors.SimpleButton()
        Me.lblLocation = New DevExpress.XtraEditors.LabelControl()
        Me.lblClient = New DevExpress.XtraEditors.LabelControl()
        Me.txtLocation = New DevExpress.XtraEditors.TextEdit()
        Me.txtClientName = New DevExpress.XtraEditors.TextEdit()
        Me.txtCaseDescription = New DevExpress.XtraEditors.TextEdit()
        Me.lblDescription = New DevExpress.XtraEditors.LabelControl()
        Me.gcSearchCases = New DevExpress.XtraGrid.GridControl()
        Me.gvSearchCases = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colStartDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTimeZoneId = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSubject = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDescription = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.txtCaseNumber = New DevExpress.XtraEditors.TextEdit()
        Me.lblCaseNumber = New DevExpress.XtraEditors.LabelControl()
        Me.butCaseLookup = New DevExpress.XtraEditors.SimpleButton()
        Me.butGoTo = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.txtLocation.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtClientName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCaseDescription.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcSearchCases, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvSearchCases, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCaseNumber.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'butClose
        '
        Me.butClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.butClose.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.butClose.ImageOptions.SvgImage = CType(resources.GetObject("butClose.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.butClose.Location = New System.Drawing.Point(855, 330)
        Me.butClose.Name = "butClose"
        Me.butClose.Size = New System.Drawing.Size(56, 56)
        ToolTipTitleItem1.Text = "Close"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        Me.butClose.SuperTip = SuperToolTip1
        Me.butClose.TabIndex = 10
        Me.butClose.Text = "Close"
        '
        'lblLocation
        '
        Me.lblLocation.Location = New System.Drawing.Point(435, 38)
        Me.lblLocation.Name = "lblLocation"
        Me.lblLocation.Size = New System.Drawing.Size(47, 13)
        Me.lblLocation.TabIndex = 19
        Me.lblLocation.Text = "Location: "
        '
        'lblClient
        '
        Me.lblClient.Location = New System.Drawing.Point(52, 38)
        Me.lblClient.Name = "lblClient"
        Me.lblClient.Size = New System.Drawing.Size(34, 13)
        Me.lblClient.TabIndex = 18
        Me.lblClient.Text = "Client: "
        '
        'txtLocation
        '
        Me.txtLocation.Location = New System.Drawing.Point(494, 35)
        Me.txtLocation.Name = "txtLocation"
        Me.txtLocation.Properties.ReadOnly = True
        Me.txtLocation.Size = New System.Drawing.Size(260, 20)
        Me.txtLocation.TabIndex = 17
        Me.txtLocation.TabStop = False
        '
        'txtClientName
        '
        Me.txtClientName.Location = New System.Drawing.Point(97, 35)
        Me.txtClientName.Name = "txtClientName"
        Me.txtClientName.Properties.ReadOnly = True
        Me.txtClientName.Size = New System.Drawing.Size(306, 20)
        Me.txtClientName.TabIndex = 16
        Me.txtClientName.TabStop = False
        '
        'txtCaseDescription
        '
        Me.txtCaseDescription.Location = New System.Drawing.Point(360, 8)
        Me.txtCaseDescription.Name = "txtCaseDescription"
        Me.txtCaseDescription.Properties.ReadOnly = True
        Me.txtCaseDescription.Size = New System.Drawing.Size(394, 20)
        Me.txtCaseDescription.TabIndex = 15
        Me.txtCaseDescription.TabStop = False
        '
        'lblDescription
        '
        Me.lblDescription.Location = New System.Drawing.Point(287, 11)
        Me.lblDescription.Name = "lblDescription"
        Me.lblDescription.Size = New System.Drawing.Size(60, 13)
        Me.lblDescription.TabIndex = 14
        Me.lblDescription.Text = "Description: "
        '
        'gcSearchCases
        '
        Me.gcSearchCases.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.gcSearchCases.Location = New System.Drawing.Point(15, 66)
        Me.gcSearchCases.MainView = Me.gvSearchCases
        Me.gcSearchCases.Name = "gcSearchCases"
        Me.gcSearchCases.Size = New System.Drawing.Size(896, 257)
        Me.gcSearchCases.TabIndex = 13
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
        'txtCaseNumber
        '
        Me.txtCaseNumber.Location = New System.Drawing.Point(97, 8)
        Me.txtCaseNumber.Name = "txtCaseNumber"
        Me.txtCaseNumber.Properties.ReadOnly = True
        Me.txtCaseNumber.Size = New System.Drawing.Size(122, 20)
        Me.txtCaseNumber.TabIndex = 12
        Me.txtCaseNumber.TabStop = False
        '
        'lblCaseNumber
        '
        Me.lblCaseNumber.Location = New System.Drawing.Point(15, 11)
        Me.lblCaseNumber.Name = "lblCaseNumber"
        Me.lblCaseNumber.Size = New System.Drawing.Size(71, 13)
        Me.lblCaseNumber.TabIndex = 11
        Me.lblCaseNumber.Text = "Case Number: "
        '
        'butCaseLookup
        '
        Me.butCaseLookup.ImageOptions.Image = CType(resources.GetObject("butCaseLookup.ImageOptions.Image"), System.Drawing.Image)
        Me.butCaseLookup.Location = New System.Drawing.Point(225, 6)
        Me.butCaseLookup.Name = "butCaseLookup"
        Me.butCaseLookup.Size = New System.Drawing.Size(24, 24)
        ToolTipTitleItem2.Text = "Case Number"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Look up the case number"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem1)
        Me.butCaseLookup.SuperTip = SuperToolTip2
        Me.butCaseLookup.TabIndex = 20
        Me.butCaseLookup.Text = "?"
        '
        'butGoTo
        '
        Me.butGoTo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butGoTo.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.butGoTo.ImageOptions.SvgImage = CType(resources.GetObject("butGoTo.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.butGoTo.Location = New System.Drawing.Point(793, 330)
        Me.butGoTo.Name = "butGoTo"
        Me.butGoTo.Size = New System.Drawing.Size(56, 56)
        ToolTipTitleItem3.Text = "Go To"
        ToolTipItem2.Text = "Navigate to selected date"
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem2)
        Me.butGoTo.SuperTip = SuperToolTip3
        Me.butGoTo.TabIndex = 21
        Me.butGoTo.Text = "Go To"
        '
        'frmScheduleSearchLookup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(921, 394)
        Me.ControlBox = False
        Me.Controls.Add(Me.butGoTo)
        Me.Controls.Add(Me.butCaseLookup)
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
        Me.Name = "frmScheduleSearchLookup"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Search Schedule by Case - Lookup"
        CType(Me.txtLocation.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtClientName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCaseDescription.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcSearchCases, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvSearchCases, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCaseNumber.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents butClose As SimpleButton
    Friend WithEvents lblLocation As LabelControl
    Friend WithEvents lblClient As LabelControl
    Friend WithEvents txtLocation As TextEdit
    Friend WithEvents txtClientName As TextEdit
    Friend WithEvents txtCaseDescription As TextEdit
    Friend WithEvents lblDescription As LabelControl
    Friend WithEvents gcSearchCases As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvSearchCases As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colStartDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTimeZoneId As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSubject As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDescription As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents txtCaseNumber As TextEdit
    Friend WithEvents lblCaseNumber As LabelControl
    Friend WithEvents butCaseLookup As SimpleButton
    Friend WithEvents butGoTo As SimpleButton
End Class
