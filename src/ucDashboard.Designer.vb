<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucDashboard
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.lcDashboard = New DevExpress.XtraLayout.LayoutControl()
        Me.but4Expand = New DevExpress.XtraEditors.SimpleButton()
        Me.but3expand = New DevExpress.XtraEditors.SimpleButton()
        Me.but2Expand = New DevExpress.XtraEditors.SimpleButton()
        Me.but1Expand = New DevExpress.XtraEditors.SimpleButton()
        Me.lcBrowser4 = New System.Windows.Forms.WebBrowser()
        Me.lcBrowser3 = New System.Windows.Forms.WebBrowser()
        Me.lcBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.lcBrowser2 = New System.Windows.Forms.WebBrowser()
        Me.Root = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lcItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.lcDashboard, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcDashboard.SuspendLayout()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lcDashboard
        '
        Me.lcDashboard.Controls.Add(Me.but4Expand)
        Me.lcDashboard.Controls.Add(Me.but3expand)
        Me.lcDashboard.Controls.Add(Me.but2Expand)
        Me.lcDashboard.Controls.Add(Me.but1Expand)
        Me.lcDashboard.Controls.Add(Me.lcBrowser4)
        Me.lcDashboard.Controls.Add(Me.lcBrowser3)
        Me.lcDashboard.Controls.Add(Me.lcBrowser1)
        Me.lcDashboard.Controls.Add(Me.lcBrowser2)
        Me.lcDashboard.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcDashboard.Location = New System.Drawing.Point(0, 0)
        Me.lcDashboard.Name = "lcDashboard"
        Me.lcDashboard.Root = Me.Root
        Me.lcDashboard.Size = New System.Drawing.Size(1127, 768)
        Me.lcDashboard.TabIndex = 0
        Me.lcDashboard.Text = "LayoutControl1"
        '
        'but4Expand
        '
        Me.but4Expand.Location = New System.Drawing.Point(565, 714)
        Me.but4Expand.Name = "but4Expand"
        Me.but4Expand.Size = New System.Drawing.Size(550, 42)
        Me.but4Expand.StyleController = Me.lcDashboard
        Me.but4Expand.TabIndex = 11
        Me.but4Expand.Text = "Open in browser"
        '
        'but3expand
        '
        Me.but3expand.Location = New System.Drawing.Point(12, 714)
        Me.but3expand.Name = "but3expand"
        Me.but3expand.Size = New System.Drawing.Size(549, 42)
        Me.but3expand.StyleController = Me.lcDashboard
        Me.but3expand.TabIndex = 10
        Me.but3expand.Text = "Open in browser"
        '
        'but2Expand
        '
        Me.but2Expand.Location = New System.Drawing.Point(565, 346)
        Me.but2Expand.Name = "but2Expand"
        Me.but2Expand.Size = New System.Drawing.Size(550, 42)
        Me.but2Expand.StyleController = Me.lcDashboard
        Me.but2Expand.TabIndex = 9
        Me.but2Expand.Text = "Open in browser"
        '
        'but1Expand
        '
        Me.but1Expand.Location = New System.Drawing.Point(12, 346)
        Me.but1Expand.Name = "but1Expand"
        Me.but1Expand.Size = New System.Drawing.Size(549, 42)
        Me.but1Expand.StyleController = Me.lcDashboard
        Me.but1Expand.TabIndex = 8
        Me.but1Expand.Text = "Open in browser"
        '
        'lcBrowser4
        '
        Me.lcBrowser4.Location = New System.Drawing.Point(565, 392)
        Me.lcBrowser4.MinimumSize = New System.Drawing.Size(20, 20)
        Me.lcBrowser4.Name = "lcBrowser4"
        Me.lcBrowser4.ScriptErrorsSuppressed = True
        Me.lcBrowser4.Size = New System.Drawing.Size(550, 318)
        Me.lcBrowser4.TabIndex = 7
        Me.lcBrowser4.Url = New System.Uri("https://wiki.example", System.UriKind.Absolute)
        '
        'lcBrowser3
        '
        Me.lcBrowser3.Location = New System.Drawing.Point(12, 392)
        Me.lcBrowser3.MinimumSize = New System.Drawing.Size(20, 20)
        Me.lcBrowser3.Name = "lcBrowser3"
        Me.lcBrowser3.ScriptErrorsSuppressed = True
        Me.lcBrowser3.Size = New System.Drawing.Size(549, 318)
        Me.lcBrowser3.TabIndex = 6
        Me.lcBrowser3.Url = New System.Uri("https://timesheets.example", System.UriKind.Absolute)
        '
        'lcBrowser1
        '
        Me.lcBrowser1.Location = New System.Drawing.Point(12, 12)
        Me.lcBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.lcBrowser1.Name = "lcBrowser1"
        Me.lcBrowser1.ScriptErrorsSuppressed = True
        Me.lcBrowser1.Size = New System.Drawing.Size(549, 330)
        Me.lcBrowser1.TabIndex = 5
        Me.lcBrowser1.Url = New System.Uri("https://na11.salesforce.com/home/home.jsp", System.UriKind.Absolute)
        '
        'lcBrowser2
        '
        Me.lcBrowser2.Location = New System.Drawing.Point(565, 12)
        Me.lcBrowser2.MinimumSize = New System.Drawing.Size(20, 20)
        Me.lcBrowser2.Name = "lcBrowser2"
        Me.lcBrowser2.ScriptErrorsSuppressed = True
        Me.lcBrowser2.Size = New System.Drawing.Size(550, 330)
        Me.lcBrowser2.TabIndex = 4
        Me.lcBrowser2.Url = New System.Uri("https://ppm.example/niku/nu#action:security.logoutAction", System.UriKind.Absolute)
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[False]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lcItem2, Me.lcItem1, Me.lcItem3, Me.lcItem4, Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem4})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(1127, 768)
        Me.Root.TextVisible = False
        '
        'lcItem2
        '
        Me.lcItem2.Control = Me.lcBrowser2
        Me.lcItem2.Location = New System.Drawing.Point(553, 0)
        Me.lcItem2.Name = "lcItem2"
        Me.lcItem2.Size = New System.Drawing.Size(554, 334)
        Me.lcItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.lcItem2.TextVisible = False
        '
        'lcItem1
        '
        Me.lcItem1.Control = Me.lcBrowser1
        Me.lcItem1.Location = New System.Drawing.Point(0, 0)
        Me.lcItem1.Name = "lcItem1"
        Me.lcItem1.Size = New System.Drawing.Size(553, 334)
        Me.lcItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.lcItem1.TextVisible = False
        '
        'lcItem3
        '
        Me.lcItem3.Control = Me.lcBrowser3
        Me.lcItem3.Location = New System.Drawing.Point(0, 380)
        Me.lcItem3.Name = "lcItem3"
        Me.lcItem3.Size = New System.Drawing.Size(553, 322)
        Me.lcItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.lcItem3.TextVisible = False
        '
        'lcItem4
        '
        Me.lcItem4.Control = Me.lcBrowser4
        Me.lcItem4.Location = New System.Drawing.Point(553, 380)
        Me.lcItem4.Name = "lcItem4"
        Me.lcItem4.Size = New System.Drawing.Size(554, 322)
        Me.lcItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.lcItem4.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.but1Expand
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 334)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(553, 46)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.but2Expand
        Me.LayoutControlItem2.Location = New System.Drawing.Point(553, 334)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(554, 46)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.but3expand
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 702)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(553, 46)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.but4Expand
        Me.LayoutControlItem4.Location = New System.Drawing.Point(553, 702)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(554, 46)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'ucDashboard
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.lcDashboard)
        Me.Name = "ucDashboard"
        Me.Size = New System.Drawing.Size(1127, 768)
        CType(Me.lcDashboard, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcDashboard.ResumeLayout(False)
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lcDashboard As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents Root As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lcBrowser4 As WebBrowser
    Friend WithEvents lcBrowser3 As WebBrowser
    Friend WithEvents lcBrowser1 As WebBrowser
    Friend WithEvents lcBrowser2 As WebBrowser
    Friend WithEvents lcItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents but4Expand As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents but3expand As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents but2Expand As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents but1Expand As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
End Class
