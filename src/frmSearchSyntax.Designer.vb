<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSearchSyntax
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
        Me.lblSyntax01 = New DevExpress.XtraEditors.LabelControl()
        Me.lblSyntax02 = New DevExpress.XtraEditors.LabelControl()
        Me.lblSyntax03 = New DevExpress.XtraEditors.LabelControl()
        Me.lblSyntax04 = New DevExpress.XtraEditors.LabelControl()
        Me.lblSyntax05 = New DevExpress.XtraEditors.LabelControl()
        Me.lblSyntax06 = New DevExpress.XtraEditors.LabelControl()
        Me.lblSyntax07 = New DevExpress.XtraEditors.LabelControl()
        Me.lblSyntax08 = New DevExpress.XtraEditors.LabelControl()
        Me.lblSyntax09 = New DevExpress.XtraEditors.LabelControl()
        Me.lblSyntax10 = New DevExpress.XtraEditors.LabelControl()
        Me.lblSyntax11 = New DevExpress.XtraEditors.LabelControl()
        Me.lblSyntax12 = New DevExpress.XtraEditors.LabelControl()
        Me.lblSyntax14 = New DevExpress.XtraEditors.LabelControl()
        Me.lblSyntax15 = New DevExpress.XtraEditors.LabelControl()
        Me.lblSyntax16 = New DevExpress.XtraEditors.LabelControl()
        Me.lblSyntax17 = New DevExpress.XtraEditors.LabelControl()
        Me.lblSyntax18 = New DevExpress.XtraEditors.LabelControl()
        Me.lblSyntax19 = New DevExpress.XtraEditors.LabelControl()
        Me.lblSyntax20 = New DevExpress.XtraEditors.LabelControl()
        Me.lblSyntax21 = New DevExpress.XtraEditors.LabelControl()
        Me.lblSyntax22 = New DevExpress.XtraEditors.LabelControl()
        Me.lblSyntax23 = New DevExpress.XtraEditors.LabelControl()
        Me.lblSyntax24 = New DevExpress.XtraEditors.LabelControl()
        Me.lblSyntax25 = New DevExpress.XtraEditors.LabelControl()
        Me.lblSyntax26 = New DevExpress.XtraEditors.LabelControl()
        Me.lblSyntax27 = New DevExpress.XtraEditors.LabelControl()
        Me.SuspendLayout()
        '
        'lblSyntax01
        '
        Me.lblSyntax01.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSyntax01.Appearance.Options.UseFont = True
        Me.lblSyntax01.Location = New System.Drawing.Point(27, 12)
        Me.lblSyntax01.Name = "lblSyntax01"
        Me.lblSyntax01.Size = New System.Drawing.Size(150, 13)
        Me.lblSyntax01.TabIndex = 0
        Me.lblSyntax01.Text = "Single/multiple keywords: "
        '
        'lblSyntax02
        '
        Me.lblSyntax02.Location = New System.Drawing.Point(183, 12)
        Me.lblSyntax02.Name = "lblSyntax02"
        Me.lblSyntax02.Size = New System.Drawing.Size(335, 13)
        Me.lblSyntax02.TabIndex = 1
        Me.lblSyntax02.Text = "type a single or multiple keywords separated by spaces. For example:"
        '
        'lblSyntax03
        '
        Me.lblSyntax03.Location = New System.Drawing.Point(60, 32)
        Me.lblSyntax03.Name = "lblSyntax03"
        Me.lblSyntax03.Size = New System.Drawing.Size(292, 13)
        Me.lblSyntax03.TabIndex = 2
        Me.lblSyntax03.Text = "•" + Global.Microsoft.VisualBasic.ChrW(9) + "USA — selects records that contain ""USA"" in any column; "
        '
        'lblSyntax04
        '
        Me.lblSyntax04.Location = New System.Drawing.Point(60, 52)
        Me.lblSyntax04.Name = "lblSyntax04"
        Me.lblSyntax04.Size = New System.Drawing.Size(309, 13)
        Me.lblSyntax04.TabIndex = 3
        Me.lblSyntax04.Text = "•" + Global.Microsoft.VisualBasic.ChrW(9) + "Germany Spain — either ""Germany"" or ""Spain"" in any column."
        '
        'lblSyntax05
        '
        Me.lblSyntax05.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSyntax05.Appearance.Options.UseFont = True
        Me.lblSyntax05.Location = New System.Drawing.Point(27, 79)
        Me.lblSyntax05.Name = "lblSyntax05"
        Me.lblSyntax05.Size = New System.Drawing.Size(139, 13)
        Me.lblSyntax05.TabIndex = 4
        Me.lblSyntax05.Text = "Exact match of a phrase:"
        '
        'lblSyntax06
        '
        Me.lblSyntax06.Location = New System.Drawing.Point(179, 79)
        Me.lblSyntax06.Name = "lblSyntax06"
        Me.lblSyntax06.Size = New System.Drawing.Size(188, 13)
        Me.lblSyntax06.TabIndex = 5
        Me.lblSyntax06.Text = "put the phrase in quotes. For example,"
        '
        'lblSyntax07
        '
        Me.lblSyntax07.Location = New System.Drawing.Point(60, 99)
        Me.lblSyntax07.Name = "lblSyntax07"
        Me.lblSyntax07.Size = New System.Drawing.Size(524, 13)
        Me.lblSyntax07.TabIndex = 6
        Me.lblSyntax07.Text = "•" + Global.Microsoft.VisualBasic.ChrW(9) + """Bottom-Dollar Markets"" — selects records that contain the phrase ""Bottom-Dollar Mark" & _
    "ets"" in any column."
        '
        'lblSyntax08
        '
        Me.lblSyntax08.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSyntax08.Appearance.Options.UseFont = True
        Me.lblSyntax08.Location = New System.Drawing.Point(27, 124)
        Me.lblSyntax08.Name = "lblSyntax08"
        Me.lblSyntax08.Size = New System.Drawing.Size(300, 13)
        Me.lblSyntax08.TabIndex = 7
        Me.lblSyntax08.Text = "A keyword is mandatory between multiple keywords:"
        '
        'lblSyntax09
        '
        Me.lblSyntax09.Location = New System.Drawing.Point(339, 124)
        Me.lblSyntax09.Name = "lblSyntax09"
        Me.lblSyntax09.Size = New System.Drawing.Size(330, 13)
        Me.lblSyntax09.TabIndex = 8
        Me.lblSyntax09.Text = "precede a keyword with ""+"" (no space between them). For example,"
        '
        'lblSyntax10
        '
        Me.lblSyntax10.Location = New System.Drawing.Point(60, 145)
        Me.lblSyntax10.Name = "lblSyntax10"
        Me.lblSyntax10.Size = New System.Drawing.Size(603, 13)
        Me.lblSyntax10.TabIndex = 9
        Me.lblSyntax10.Text = "•" + Global.Microsoft.VisualBasic.ChrW(9) + "Agent Manager +London — the selected records should contain ""London"", and either """ & _
    "Agent"" or ""Manager"" in any column;"
        '
        'lblSyntax11
        '
        Me.lblSyntax11.Location = New System.Drawing.Point(60, 167)
        Me.lblSyntax11.Name = "lblSyntax11"
        Me.lblSyntax11.Size = New System.Drawing.Size(595, 26)
        Me.lblSyntax11.TabIndex = 10
        Me.lblSyntax11.Text = "•" + Global.Microsoft.VisualBasic.ChrW(9) + """Marketing Manager"" +""Carine Schmitt"" — the selected records should contain ""Carine S" & _
    "chmitt"" and ""Marketing Manager""" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Space(7) & "in any column."
        '
        'lblSyntax12
        '
        Me.lblSyntax12.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSyntax12.Appearance.Options.UseFont = True
        Me.lblSyntax12.Location = New System.Drawing.Point(27, 204)
        Me.lblSyntax12.Name = "lblSyntax12"
        Me.lblSyntax12.Size = New System.Drawing.Size(104, 13)
        Me.lblSyntax12.TabIndex = 11
        Me.lblSyntax12.Text = "Exclude keywords:"
        '
        'lblSyntax14
        '
        Me.lblSyntax14.Location = New System.Drawing.Point(141, 204)
        Me.lblSyntax14.Name = "lblSyntax14"
        Me.lblSyntax14.Size = New System.Drawing.Size(289, 13)
        Me.lblSyntax14.TabIndex = 12
        Me.lblSyntax14.Text = "precede a condition with ""-"" (without a space). For example,"
        '
        'lblSyntax15
        '
        Me.lblSyntax15.Location = New System.Drawing.Point(60, 226)
        Me.lblSyntax15.Name = "lblSyntax15"
        Me.lblSyntax15.Size = New System.Drawing.Size(370, 13)
        Me.lblSyntax15.TabIndex = 13
        Me.lblSyntax15.Text = "•" + Global.Microsoft.VisualBasic.ChrW(9) + "Manager -Schmitt — records should contain ""Manager"", but not ""Schmitt""."
        '
        'lblSyntax16
        '
        Me.lblSyntax16.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSyntax16.Appearance.Options.UseFont = True
        Me.lblSyntax16.Location = New System.Drawing.Point(27, 252)
        Me.lblSyntax16.Name = "lblSyntax16"
        Me.lblSyntax16.Size = New System.Drawing.Size(137, 13)
        Me.lblSyntax16.TabIndex = 14
        Me.lblSyntax16.Text = "In specific columns only:"
        '
        'lblSyntax17
        '
        Me.lblSyntax17.Location = New System.Drawing.Point(179, 252)
        Me.lblSyntax17.Name = "lblSyntax17"
        Me.lblSyntax17.Size = New System.Drawing.Size(440, 13)
        Me.lblSyntax17.TabIndex = 15
        Me.lblSyntax17.Text = "enter a column name before a keyword followed by a colon (without a space). For ex" & _
    "ample,"
        '
        'lblSyntax18
        '
        Me.lblSyntax18.Location = New System.Drawing.Point(60, 279)
        Me.lblSyntax18.Name = "lblSyntax18"
        Me.lblSyntax18.Size = New System.Drawing.Size(390, 13)
        Me.lblSyntax18.TabIndex = 16
        Me.lblSyntax18.Text = "•" + Global.Microsoft.VisualBasic.ChrW(9) + "City:Madrid — selects records that contain ""Madrid"" in the ""City"" column only; "
        '
        'lblSyntax19
        '
        Me.lblSyntax19.Location = New System.Drawing.Point(60, 299)
        Me.lblSyntax19.Name = "lblSyntax19"
        Me.lblSyntax19.Size = New System.Drawing.Size(439, 13)
        Me.lblSyntax19.TabIndex = 17
        Me.lblSyntax19.Text = "•" + Global.Microsoft.VisualBasic.ChrW(9) + "Country:USA Manager — ""USA"" in the ""Country"" column and ""Manager"" anywhere else; " & _
    ""
        '
        'lblSyntax20
        '
        Me.lblSyntax20.Location = New System.Drawing.Point(60, 319)
        Me.lblSyntax20.Name = "lblSyntax20"
        Me.lblSyntax20.Size = New System.Drawing.Size(484, 13)
        Me.lblSyntax20.TabIndex = 18
        Me.lblSyntax20.Text = "•" + Global.Microsoft.VisualBasic.ChrW(9) + """Sales Representative"" -City:London — searches for ""Sales Representative"", but not in ""L" & _
    "ondon""."
        '
        'lblSyntax21
        '
        Me.lblSyntax21.Location = New System.Drawing.Point(27, 347)
        Me.lblSyntax21.Name = "lblSyntax21"
        Me.lblSyntax21.Size = New System.Drawing.Size(591, 26)
        Me.lblSyntax21.TabIndex = 19
        Me.lblSyntax21.Text = "Users can enter incomplete column names. In this case, a control shows records fr" & _
    "om the first column whose name matches " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "the entered string. For exampl" & _
    "e,"
        '
        'lblSyntax22
        '
        Me.lblSyntax22.Location = New System.Drawing.Point(60, 387)
        Me.lblSyntax22.Name = "lblSyntax22"
        Me.lblSyntax22.Size = New System.Drawing.Size(577, 13)
        Me.lblSyntax22.TabIndex = 20
        Me.lblSyntax22.Text = "•" + Global.Microsoft.VisualBasic.ChrW(9) + "Ci:Madrid — selects records that contain ""Madrid"" in the first column whose name star" & _
    "ts with ""Ci"" (""City"" in this case)."
        '
        'lblSyntax23
        '
        Me.lblSyntax23.Location = New System.Drawing.Point(27, 414)
        Me.lblSyntax23.Name = "lblSyntax23"
        Me.lblSyntax23.Size = New System.Drawing.Size(427, 13)
        Me.lblSyntax23.TabIndex = 21
        Me.lblSyntax23.Text = "To specify an exact name or if a name contains multiple words, use quotes. For ex" & _
    "ample,"
        '
        'lblSyntax24
        '
        Me.lblSyntax24.Location = New System.Drawing.Point(60, 439)
        Me.lblSyntax24.Name = "lblSyntax24"
        Me.lblSyntax24.Size = New System.Drawing.Size(378, 13)
        Me.lblSyntax24.TabIndex = 22
        Me.lblSyntax24.Text = "•" + Global.Microsoft.VisualBasic.ChrW(9) + """Contact Title"":Manager — ""Manager"" in the ""Contact Title"" column exactly;"
        '
        'lblSyntax25
        '
        Me.lblSyntax25.Location = New System.Drawing.Point(27, 465)
        Me.lblSyntax25.Name = "lblSyntax25"
        Me.lblSyntax25.Size = New System.Drawing.Size(391, 13)
        Me.lblSyntax25.TabIndex = 23
        Me.lblSyntax25.Text = "Keywords that have a column name as a prefix are also mandatory. For example,"
        '
        'lblSyntax26
        '
        Me.lblSyntax26.Location = New System.Drawing.Point(60, 492)
        Me.lblSyntax26.Name = "lblSyntax26"
        Me.lblSyntax26.Size = New System.Drawing.Size(594, 26)
        Me.lblSyntax26.TabIndex = 24
        Me.lblSyntax26.Text = "•" + Global.Microsoft.VisualBasic.ChrW(9) + "Country:USA Seattle Portland — the selected records should contain ""USA"" in the ""Cou" & _
    "ntry"" column, and either ""Seattle""" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Space(6) & "or ""Portland"" in any column;" & Global.Microsoft.VisualBasic.ChrW(32)
        '
        'lblSyntax27
        '
        Me.lblSyntax27.Location = New System.Drawing.Point(60, 525)
        Me.lblSyntax27.Name = "lblSyntax27"
        Me.lblSyntax27.Size = New System.Drawing.Size(494, 13)
        Me.lblSyntax27.TabIndex = 25
        Me.lblSyntax27.Text = "•" + Global.Microsoft.VisualBasic.ChrW(9) + "USA Seattle Portland — the selected records contain ""USA"" or ""Seattle"" or ""Portland"" " & _
    "in any column."
        '
        'frmSearchSyntax
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(699, 568)
        Me.Controls.Add(Me.lblSyntax27)
        Me.Controls.Add(Me.lblSyntax26)
        Me.Controls.Add(Me.lblSyntax25)
        Me.Controls.Add(Me.lblSyntax24)
        Me.Controls.Add(Me.lblSyntax23)
        Me.Controls.Add(Me.lblSyntax22)
        Me.Controls.Add(Me.lblSyntax21)
        Me.Controls.Add(Me.lblSyntax20)
        Me.Controls.Add(Me.lblSyntax19)
        Me.Controls.Add(Me.lblSyntax18)
        Me.Controls.Add(Me.lblSyntax17)
        Me.Controls.Add(Me.lblSyntax16)
        Me.Controls.Add(Me.lblSyntax15)
        Me.Controls.Add(Me.lblSyntax14)
        Me.Controls.Add(Me.lblSyntax12)
        Me.Controls.Add(Me.lblSyntax11)
        Me.Controls.Add(Me.lblSyntax10)
        Me.Controls.Add(Me.lblSyntax09)
        Me.Controls.Add(Me.lblSyntax08)
        Me.Controls.Add(Me.lblSyntax07)
        Me.Controls.Add(Me.lblSyntax06)
        Me.Controls.Add(Me.lblSyntax05)
        Me.Controls.Add(Me.lblSyntax04)
        Me.Controls.Add(Me.lblSyntax03)
        Me.Controls.Add(Me.lblSyntax02)
        Me.Controls.Add(Me.lblSyntax01)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.IconOptions.ShowIcon = False
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSearchSyntax"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Search Syntax"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lblSyntax01 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblSyntax02 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblSyntax03 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblSyntax04 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblSyntax05 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblSyntax06 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblSyntax07 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblSyntax08 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblSyntax09 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblSyntax10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblSyntax11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblSyntax12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblSyntax14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblSyntax15 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblSyntax16 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblSyntax17 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblSyntax18 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblSyntax19 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblSyntax20 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblSyntax21 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblSyntax22 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblSyntax23 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblSyntax24 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblSyntax25 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblSyntax26 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblSyntax27 As DevExpress.XtraEditors.LabelControl
End Class
