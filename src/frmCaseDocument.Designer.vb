<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCaseDocument
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.butSaveToDB = New DevExpress.XtraBars.BarButtonItem()
        Me.butSaveAndClose = New DevExpress.XtraBars.BarButtonItem()
        Me.rpDocument = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.rpgDocument = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.recCaseDocument = New DevExpress.XtraRichEdit.RichEditControl()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl1
        '
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.butSaveToDB, Me.butSaveAndClose})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.rpDocument})
        Me.RibbonControl1.Size = New System.Drawing.Size(900, 119)
        '
        'butSaveToDB
        '
        Me.butSaveToDB.Caption = "Save to DB"
        Me.butSaveToDB.Id = 1
        Me.butSaveToDB.ImageOptions.SvgImage = My.Resources.SaveToDB
        Me.butSaveToDB.Name = "butSaveToDB"
        '
        'butSaveAndClose
        '
        Me.butSaveAndClose.Caption = "Save and Close"
        Me.butSaveAndClose.Id = 2
        Me.butSaveAndClose.ImageOptions.SvgImage = My.Resources.SaveAndClose
        Me.butSaveAndClose.Name = "butSaveAndClose"
        '
        'rpDocument
        '
        Me.rpDocument.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.rpgDocument})
        Me.rpDocument.Name = "rpDocument"
        Me.rpDocument.Text = "Document"
        '
        'rpgDocument
        '
        Me.rpgDocument.ItemLinks.Add(Me.butSaveToDB)
        Me.rpgDocument.ItemLinks.Add(Me.butSaveAndClose)
        Me.rpgDocument.Name = "rpgDocument"
        Me.rpgDocument.Text = "Save"
        '
        'recCaseDocument
        '
        Me.recCaseDocument.Dock = System.Windows.Forms.DockStyle.Fill
        Me.recCaseDocument.Location = New System.Drawing.Point(0, 119)
        Me.recCaseDocument.Name = "recCaseDocument"
        Me.recCaseDocument.Size = New System.Drawing.Size(900, 531)
        Me.recCaseDocument.TabIndex = 1
        '
        'frmCaseDocument
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(900, 650)
        Me.Controls.Add(Me.recCaseDocument)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Name = "frmCaseDocument"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Case Document"
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents butSaveToDB As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents butSaveAndClose As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rpDocument As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents rpgDocument As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents recCaseDocument As DevExpress.XtraRichEdit.RichEditControl
End Class
