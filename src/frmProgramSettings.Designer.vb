<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmProgramSettings
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmProgramSettings))
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.cbSortSecondary = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.cbSortPrimary = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.cmdClearDefaultLibrary = New System.Windows.Forms.Button
        Me.cmdChangeDefaultLibrary = New System.Windows.Forms.Button
        Me.txtDefaultLibrary = New System.Windows.Forms.TextBox
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.txtPageSizeHeight = New System.Windows.Forms.TextBox
        Me.txtPageSizeWidth = New System.Windows.Forms.TextBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.txtPageMarginBottom = New System.Windows.Forms.TextBox
        Me.txtPageMarginRight = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.txtPageMarginLeft = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.txtPageMarginTop = New System.Windows.Forms.TextBox
        Me.cmdRestorePageDefaults = New System.Windows.Forms.Button
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.cmdOK = New System.Windows.Forms.Button
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(12, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(528, 352)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.Transparent
        Me.TabPage1.Controls.Add(Me.GroupBox3)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(520, 326)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "General"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.cbSortSecondary)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.cbSortPrimary)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Location = New System.Drawing.Point(16, 127)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(484, 58)
        Me.GroupBox3.TabIndex = 3
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Default Sorting"
        '
        'cbSortSecondary
        '
        Me.cbSortSecondary.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbSortSecondary.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cbSortSecondary.FormattingEnabled = True
        Me.cbSortSecondary.Items.AddRange(New Object() {"", "Title", "Artist", "Category", "Media Type", "Catalog Number", "Media Date", "Pieces", "Value", "Industry Rating", "Personal Rating", "Location", "On Loan To", "Loan Date", "Due Back Date", "Times Borrowed", "Insertion Date"})
        Me.cbSortSecondary.Location = New System.Drawing.Point(281, 23)
        Me.cbSortSecondary.Name = "cbSortSecondary"
        Me.cbSortSecondary.Size = New System.Drawing.Size(121, 21)
        Me.cbSortSecondary.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(217, 26)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(58, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Secondary"
        '
        'cbSortPrimary
        '
        Me.cbSortPrimary.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbSortPrimary.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cbSortPrimary.FormattingEnabled = True
        Me.cbSortPrimary.Items.AddRange(New Object() {"", "Title", "Artist", "Category", "Media Type", "Catalog Number", "Media Date", "Pieces", "Value", "Industry Rating", "Personal Rating", "Location", "On Loan To", "Loan Date", "Due Back Date", "Times Borrowed", "Insertion Date"})
        Me.cbSortPrimary.Location = New System.Drawing.Point(67, 23)
        Me.cbSortPrimary.Name = "cbSortPrimary"
        Me.cbSortPrimary.Size = New System.Drawing.Size(121, 21)
        Me.cbSortPrimary.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(20, 26)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Primary"
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.cmdClearDefaultLibrary)
        Me.GroupBox1.Controls.Add(Me.cmdChangeDefaultLibrary)
        Me.GroupBox1.Controls.Add(Me.txtDefaultLibrary)
        Me.GroupBox1.Location = New System.Drawing.Point(16, 17)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(484, 104)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Default Library ( to automatically open when program starts )"
        '
        'cmdClearDefaultLibrary
        '
        Me.cmdClearDefaultLibrary.Image = CType(resources.GetObject("cmdClearDefaultLibrary.Image"), System.Drawing.Image)
        Me.cmdClearDefaultLibrary.Location = New System.Drawing.Point(95, 69)
        Me.cmdClearDefaultLibrary.Name = "cmdClearDefaultLibrary"
        Me.cmdClearDefaultLibrary.Size = New System.Drawing.Size(93, 24)
        Me.cmdClearDefaultLibrary.TabIndex = 5
        Me.cmdClearDefaultLibrary.Text = "Set to None"
        Me.cmdClearDefaultLibrary.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdClearDefaultLibrary.UseVisualStyleBackColor = True
        '
        'cmdChangeDefaultLibrary
        '
        Me.cmdChangeDefaultLibrary.Image = CType(resources.GetObject("cmdChangeDefaultLibrary.Image"), System.Drawing.Image)
        Me.cmdChangeDefaultLibrary.Location = New System.Drawing.Point(23, 69)
        Me.cmdChangeDefaultLibrary.Name = "cmdChangeDefaultLibrary"
        Me.cmdChangeDefaultLibrary.Size = New System.Drawing.Size(66, 24)
        Me.cmdChangeDefaultLibrary.TabIndex = 4
        Me.cmdChangeDefaultLibrary.Text = "Select"
        Me.cmdChangeDefaultLibrary.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdChangeDefaultLibrary.UseVisualStyleBackColor = True
        '
        'txtDefaultLibrary
        '
        Me.txtDefaultLibrary.Location = New System.Drawing.Point(23, 19)
        Me.txtDefaultLibrary.Multiline = True
        Me.txtDefaultLibrary.Name = "txtDefaultLibrary"
        Me.txtDefaultLibrary.ReadOnly = True
        Me.txtDefaultLibrary.Size = New System.Drawing.Size(445, 44)
        Me.txtDefaultLibrary.TabIndex = 3
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.Transparent
        Me.TabPage2.Controls.Add(Me.GroupBox5)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(520, 326)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Printer Settings"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label23)
        Me.GroupBox5.Controls.Add(Me.GroupBox7)
        Me.GroupBox5.Controls.Add(Me.GroupBox6)
        Me.GroupBox5.Controls.Add(Me.cmdRestorePageDefaults)
        Me.GroupBox5.Location = New System.Drawing.Point(14, 14)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(392, 242)
        Me.GroupBox5.TabIndex = 13
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Page Setup (in inches)"
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.DimGray
        Me.Label23.ForeColor = System.Drawing.Color.White
        Me.Label23.Location = New System.Drawing.Point(6, 195)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(232, 32)
        Me.Label23.TabIndex = 15
        Me.Label23.Text = "Note: Some printers have margin minimums.  Remember to test print a single page f" & _
            "irst."
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.txtPageSizeHeight)
        Me.GroupBox7.Controls.Add(Me.txtPageSizeWidth)
        Me.GroupBox7.Controls.Add(Me.Label21)
        Me.GroupBox7.Controls.Add(Me.Label22)
        Me.GroupBox7.Location = New System.Drawing.Point(8, 24)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(376, 48)
        Me.GroupBox7.TabIndex = 14
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Paper Size"
        '
        'txtPageSizeHeight
        '
        Me.txtPageSizeHeight.Location = New System.Drawing.Point(224, 16)
        Me.txtPageSizeHeight.Name = "txtPageSizeHeight"
        Me.txtPageSizeHeight.Size = New System.Drawing.Size(40, 20)
        Me.txtPageSizeHeight.TabIndex = 2
        '
        'txtPageSizeWidth
        '
        Me.txtPageSizeWidth.Location = New System.Drawing.Point(112, 16)
        Me.txtPageSizeWidth.Name = "txtPageSizeWidth"
        Me.txtPageSizeWidth.Size = New System.Drawing.Size(40, 20)
        Me.txtPageSizeWidth.TabIndex = 1
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(184, 16)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(40, 16)
        Me.Label21.TabIndex = 10
        Me.Label21.Text = "Height"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(72, 16)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(40, 16)
        Me.Label22.TabIndex = 9
        Me.Label22.Text = "Width"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.txtPageMarginBottom)
        Me.GroupBox6.Controls.Add(Me.txtPageMarginRight)
        Me.GroupBox6.Controls.Add(Me.Label18)
        Me.GroupBox6.Controls.Add(Me.Label17)
        Me.GroupBox6.Controls.Add(Me.txtPageMarginLeft)
        Me.GroupBox6.Controls.Add(Me.Label20)
        Me.GroupBox6.Controls.Add(Me.Label19)
        Me.GroupBox6.Controls.Add(Me.txtPageMarginTop)
        Me.GroupBox6.Location = New System.Drawing.Point(8, 80)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(376, 105)
        Me.GroupBox6.TabIndex = 13
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Margins"
        '
        'txtPageMarginBottom
        '
        Me.txtPageMarginBottom.Location = New System.Drawing.Point(168, 64)
        Me.txtPageMarginBottom.Name = "txtPageMarginBottom"
        Me.txtPageMarginBottom.Size = New System.Drawing.Size(40, 20)
        Me.txtPageMarginBottom.TabIndex = 6
        '
        'txtPageMarginRight
        '
        Me.txtPageMarginRight.Location = New System.Drawing.Point(232, 40)
        Me.txtPageMarginRight.Name = "txtPageMarginRight"
        Me.txtPageMarginRight.Size = New System.Drawing.Size(40, 20)
        Me.txtPageMarginRight.TabIndex = 5
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(64, 40)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(40, 16)
        Me.Label18.TabIndex = 1
        Me.Label18.Text = "Left"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(272, 40)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(40, 16)
        Me.Label17.TabIndex = 0
        Me.Label17.Text = "Right"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtPageMarginLeft
        '
        Me.txtPageMarginLeft.Location = New System.Drawing.Point(104, 40)
        Me.txtPageMarginLeft.Name = "txtPageMarginLeft"
        Me.txtPageMarginLeft.Size = New System.Drawing.Size(40, 20)
        Me.txtPageMarginLeft.TabIndex = 4
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(128, 16)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(40, 16)
        Me.Label20.TabIndex = 3
        Me.Label20.Text = "Top"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(128, 64)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(40, 16)
        Me.Label19.TabIndex = 2
        Me.Label19.Text = "Bottom"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtPageMarginTop
        '
        Me.txtPageMarginTop.Location = New System.Drawing.Point(168, 16)
        Me.txtPageMarginTop.Name = "txtPageMarginTop"
        Me.txtPageMarginTop.Size = New System.Drawing.Size(40, 20)
        Me.txtPageMarginTop.TabIndex = 3
        '
        'cmdRestorePageDefaults
        '
        Me.cmdRestorePageDefaults.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdRestorePageDefaults.Location = New System.Drawing.Point(256, 204)
        Me.cmdRestorePageDefaults.Name = "cmdRestorePageDefaults"
        Me.cmdRestorePageDefaults.Size = New System.Drawing.Size(128, 23)
        Me.cmdRestorePageDefaults.TabIndex = 8
        Me.cmdRestorePageDefaults.Text = "Restore Page Defaults"
        '
        'cmdCancel
        '
        Me.cmdCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdCancel.Location = New System.Drawing.Point(461, 379)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(75, 23)
        Me.cmdCancel.TabIndex = 1
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'cmdOK
        '
        Me.cmdOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdOK.Location = New System.Drawing.Point(380, 379)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(75, 23)
        Me.cmdOK.TabIndex = 2
        Me.cmdOK.Text = "OK"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = "AML Files|*.aml"
        Me.OpenFileDialog1.Title = "Open Library"
        '
        'frmProgramSettings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(552, 414)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.TabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmProgramSettings"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Program Settings"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtDefaultLibrary As System.Windows.Forms.TextBox
    Friend WithEvents cmdChangeDefaultLibrary As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cbSortPrimary As System.Windows.Forms.ComboBox
    Friend WithEvents cbSortSecondary As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmdClearDefaultLibrary As System.Windows.Forms.Button
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents txtPageSizeHeight As System.Windows.Forms.TextBox
    Friend WithEvents txtPageSizeWidth As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents txtPageMarginBottom As System.Windows.Forms.TextBox
    Friend WithEvents txtPageMarginRight As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txtPageMarginLeft As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents txtPageMarginTop As System.Windows.Forms.TextBox
    Friend WithEvents cmdRestorePageDefaults As System.Windows.Forms.Button
End Class
