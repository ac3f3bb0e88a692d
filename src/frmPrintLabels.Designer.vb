<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPrintLabels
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPrintLabels))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.cmdSetLabelPreset = New System.Windows.Forms.Button
        Me.cbLabelType = New System.Windows.Forms.ComboBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtPageWidth = New System.Windows.Forms.TextBox
        Me.txtPageHeight = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.txtMarginRight = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtMarginLeft = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtColumnGap = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtWidth = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtMarginBottom = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtMarginTop = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtColumns = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtRowGap = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtHeight = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.cmdPrint = New System.Windows.Forms.Button
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.panelCustomStyle = New System.Windows.Forms.Panel
        Me.cbFontSize = New System.Windows.Forms.ComboBox
        Me.cbLine4 = New System.Windows.Forms.ComboBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.cbLine3 = New System.Windows.Forms.ComboBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.cbLine2 = New System.Windows.Forms.ComboBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.cbLine1 = New System.Windows.Forms.ComboBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.rbStyleCustom = New System.Windows.Forms.RadioButton
        Me.rbStyleBarcode = New System.Windows.Forms.RadioButton
        Me.cmdApply = New System.Windows.Forms.Button
        Me.Label17 = New System.Windows.Forms.Label
        Me.cbPerimeterMargin = New System.Windows.Forms.ComboBox
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.panelCustomStyle.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cmdSetLabelPreset)
        Me.GroupBox1.Controls.Add(Me.cbLabelType)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(286, 56)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Label Type Presets"
        '
        'cmdSetLabelPreset
        '
        Me.cmdSetLabelPreset.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdSetLabelPreset.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdSetLabelPreset.Location = New System.Drawing.Point(233, 19)
        Me.cmdSetLabelPreset.Name = "cmdSetLabelPreset"
        Me.cmdSetLabelPreset.Size = New System.Drawing.Size(47, 23)
        Me.cmdSetLabelPreset.TabIndex = 1
        Me.cmdSetLabelPreset.Text = "Set >"
        Me.cmdSetLabelPreset.UseVisualStyleBackColor = True
        '
        'cbLabelType
        '
        Me.cbLabelType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbLabelType.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cbLabelType.FormattingEnabled = True
        Me.cbLabelType.Items.AddRange(New Object() {"Avery 5160/8160/18160", "Avery 5161/5261", "Avery 5162/5262", "Avery 5163/5663"})
        Me.cbLabelType.Location = New System.Drawing.Point(23, 20)
        Me.cbLabelType.Name = "cbLabelType"
        Me.cbLabelType.Size = New System.Drawing.Size(204, 21)
        Me.cbLabelType.TabIndex = 0
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.txtPageWidth)
        Me.GroupBox2.Controls.Add(Me.txtPageHeight)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.txtMarginRight)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.txtMarginLeft)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.txtColumnGap)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.txtWidth)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.txtMarginBottom)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.txtMarginTop)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.txtColumns)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.txtRowGap)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.txtHeight)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox2.Location = New System.Drawing.Point(304, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(240, 312)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Label Dimensions ( measurements in inches )"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(6, 48)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(63, 13)
        Me.Label10.TabIndex = 21
        Me.Label10.Text = "Page Width"
        '
        'txtPageWidth
        '
        Me.txtPageWidth.Location = New System.Drawing.Point(151, 45)
        Me.txtPageWidth.Name = "txtPageWidth"
        Me.txtPageWidth.Size = New System.Drawing.Size(70, 20)
        Me.txtPageWidth.TabIndex = 1
        Me.txtPageWidth.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPageHeight
        '
        Me.txtPageHeight.Location = New System.Drawing.Point(151, 19)
        Me.txtPageHeight.Name = "txtPageHeight"
        Me.txtPageHeight.Size = New System.Drawing.Size(70, 20)
        Me.txtPageHeight.TabIndex = 0
        Me.txtPageHeight.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(6, 22)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(66, 13)
        Me.Label11.TabIndex = 18
        Me.Label11.Text = "Page Height"
        '
        'txtMarginRight
        '
        Me.txtMarginRight.Location = New System.Drawing.Point(151, 149)
        Me.txtMarginRight.Name = "txtMarginRight"
        Me.txtMarginRight.Size = New System.Drawing.Size(70, 20)
        Me.txtMarginRight.TabIndex = 5
        Me.txtMarginRight.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(6, 152)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(67, 13)
        Me.Label8.TabIndex = 16
        Me.Label8.Text = "Right Margin"
        '
        'txtMarginLeft
        '
        Me.txtMarginLeft.Location = New System.Drawing.Point(151, 123)
        Me.txtMarginLeft.Name = "txtMarginLeft"
        Me.txtMarginLeft.Size = New System.Drawing.Size(70, 20)
        Me.txtMarginLeft.TabIndex = 4
        Me.txtMarginLeft.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(6, 126)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(60, 13)
        Me.Label9.TabIndex = 14
        Me.Label9.Text = "Left Margin"
        '
        'txtColumnGap
        '
        Me.txtColumnGap.Location = New System.Drawing.Point(151, 279)
        Me.txtColumnGap.Name = "txtColumnGap"
        Me.txtColumnGap.Size = New System.Drawing.Size(70, 20)
        Me.txtColumnGap.TabIndex = 10
        Me.txtColumnGap.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(6, 204)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(64, 13)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "Label Width"
        '
        'txtWidth
        '
        Me.txtWidth.Location = New System.Drawing.Point(151, 201)
        Me.txtWidth.Name = "txtWidth"
        Me.txtWidth.Size = New System.Drawing.Size(70, 20)
        Me.txtWidth.TabIndex = 7
        Me.txtWidth.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(6, 256)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(102, 13)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "Gap Between Rows"
        '
        'txtMarginBottom
        '
        Me.txtMarginBottom.Location = New System.Drawing.Point(151, 97)
        Me.txtMarginBottom.Name = "txtMarginBottom"
        Me.txtMarginBottom.Size = New System.Drawing.Size(70, 20)
        Me.txtMarginBottom.TabIndex = 3
        Me.txtMarginBottom.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(6, 100)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(75, 13)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Bottom Margin"
        '
        'txtMarginTop
        '
        Me.txtMarginTop.Location = New System.Drawing.Point(151, 71)
        Me.txtMarginTop.Name = "txtMarginTop"
        Me.txtMarginTop.Size = New System.Drawing.Size(70, 20)
        Me.txtMarginTop.TabIndex = 2
        Me.txtMarginTop.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(6, 230)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(101, 13)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Labels Across Page"
        '
        'txtColumns
        '
        Me.txtColumns.Location = New System.Drawing.Point(151, 227)
        Me.txtColumns.Name = "txtColumns"
        Me.txtColumns.Size = New System.Drawing.Size(70, 20)
        Me.txtColumns.TabIndex = 8
        Me.txtColumns.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(6, 282)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(115, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Gap Between Columns"
        '
        'txtRowGap
        '
        Me.txtRowGap.Location = New System.Drawing.Point(151, 253)
        Me.txtRowGap.Name = "txtRowGap"
        Me.txtRowGap.Size = New System.Drawing.Size(70, 20)
        Me.txtRowGap.TabIndex = 9
        Me.txtRowGap.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 74)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(61, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Top Margin"
        '
        'txtHeight
        '
        Me.txtHeight.Location = New System.Drawing.Point(151, 175)
        Me.txtHeight.Name = "txtHeight"
        Me.txtHeight.Size = New System.Drawing.Size(70, 20)
        Me.txtHeight.TabIndex = 6
        Me.txtHeight.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 178)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(67, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Label Height"
        '
        'cmdCancel
        '
        Me.cmdCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdCancel.Location = New System.Drawing.Point(392, 338)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(75, 23)
        Me.cmdCancel.TabIndex = 2
        Me.cmdCancel.Text = "&Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'cmdPrint
        '
        Me.cmdPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdPrint.DialogResult = System.Windows.Forms.DialogResult.None
        Me.cmdPrint.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdPrint.Location = New System.Drawing.Point(266, 338)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(120, 23)
        Me.cmdPrint.TabIndex = 1
        Me.cmdPrint.Text = "&Preview / Print"
        Me.cmdPrint.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.panelCustomStyle)
        Me.GroupBox3.Controls.Add(Me.rbStyleCustom)
        Me.GroupBox3.Controls.Add(Me.rbStyleBarcode)
        Me.GroupBox3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox3.Location = New System.Drawing.Point(12, 74)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(286, 211)
        Me.GroupBox3.TabIndex = 4
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Label Style"
        '
        'panelCustomStyle
        '
        Me.panelCustomStyle.Controls.Add(Me.cbFontSize)
        Me.panelCustomStyle.Controls.Add(Me.cbLine4)
        Me.panelCustomStyle.Controls.Add(Me.Label16)
        Me.panelCustomStyle.Controls.Add(Me.Label15)
        Me.panelCustomStyle.Controls.Add(Me.cbLine3)
        Me.panelCustomStyle.Controls.Add(Me.Label14)
        Me.panelCustomStyle.Controls.Add(Me.cbLine2)
        Me.panelCustomStyle.Controls.Add(Me.Label13)
        Me.panelCustomStyle.Controls.Add(Me.cbLine1)
        Me.panelCustomStyle.Controls.Add(Me.Label12)
        Me.panelCustomStyle.Location = New System.Drawing.Point(6, 67)
        Me.panelCustomStyle.Name = "panelCustomStyle"
        Me.panelCustomStyle.Size = New System.Drawing.Size(274, 138)
        Me.panelCustomStyle.TabIndex = 2
        Me.panelCustomStyle.Visible = False
        '
        'cbFontSize
        '
        Me.cbFontSize.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbFontSize.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cbFontSize.FormattingEnabled = True
        Me.cbFontSize.Items.AddRange(New Object() {"8", "9", "10", "12"})
        Me.cbFontSize.Location = New System.Drawing.Point(79, 114)
        Me.cbFontSize.Name = "cbFontSize"
        Me.cbFontSize.Size = New System.Drawing.Size(57, 21)
        Me.cbFontSize.TabIndex = 4
        '
        'cbLine4
        '
        Me.cbLine4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbLine4.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cbLine4.FormattingEnabled = True
        Me.cbLine4.Items.AddRange(New Object() {"Title", "Artist", "Media Type", "Catalog Number", "Location"})
        Me.cbLine4.Location = New System.Drawing.Point(79, 87)
        Me.cbLine4.Name = "cbLine4"
        Me.cbLine4.Size = New System.Drawing.Size(179, 21)
        Me.cbLine4.TabIndex = 3
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(12, 117)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(51, 13)
        Me.Label16.TabIndex = 16
        Me.Label16.Text = "Font Size"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(12, 90)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(36, 13)
        Me.Label15.TabIndex = 6
        Me.Label15.Text = "Line 4"
        '
        'cbLine3
        '
        Me.cbLine3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbLine3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cbLine3.FormattingEnabled = True
        Me.cbLine3.Items.AddRange(New Object() {"Title", "Artist", "Media Type", "Catalog Number", "Location"})
        Me.cbLine3.Location = New System.Drawing.Point(79, 60)
        Me.cbLine3.Name = "cbLine3"
        Me.cbLine3.Size = New System.Drawing.Size(179, 21)
        Me.cbLine3.TabIndex = 2
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(12, 63)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(36, 13)
        Me.Label14.TabIndex = 4
        Me.Label14.Text = "Line 3"
        '
        'cbLine2
        '
        Me.cbLine2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbLine2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cbLine2.FormattingEnabled = True
        Me.cbLine2.Items.AddRange(New Object() {"Title", "Artist", "Media Type", "Catalog Number", "Location"})
        Me.cbLine2.Location = New System.Drawing.Point(79, 33)
        Me.cbLine2.Name = "cbLine2"
        Me.cbLine2.Size = New System.Drawing.Size(179, 21)
        Me.cbLine2.TabIndex = 1
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(12, 36)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(36, 13)
        Me.Label13.TabIndex = 2
        Me.Label13.Text = "Line 2"
        '
        'cbLine1
        '
        Me.cbLine1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbLine1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cbLine1.FormattingEnabled = True
        Me.cbLine1.Items.AddRange(New Object() {"Title", "Artist", "Media Type", "Catalog Number", "Location"})
        Me.cbLine1.Location = New System.Drawing.Point(79, 6)
        Me.cbLine1.Name = "cbLine1"
        Me.cbLine1.Size = New System.Drawing.Size(179, 21)
        Me.cbLine1.TabIndex = 0
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(12, 9)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(36, 13)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "Line 1"
        '
        'rbStyleCustom
        '
        Me.rbStyleCustom.AutoSize = True
        Me.rbStyleCustom.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rbStyleCustom.Location = New System.Drawing.Point(23, 43)
        Me.rbStyleCustom.Name = "rbStyleCustom"
        Me.rbStyleCustom.Size = New System.Drawing.Size(66, 18)
        Me.rbStyleCustom.TabIndex = 1
        Me.rbStyleCustom.Text = "Custom"
        Me.rbStyleCustom.UseVisualStyleBackColor = True
        '
        'rbStyleBarcode
        '
        Me.rbStyleBarcode.AutoSize = True
        Me.rbStyleBarcode.Checked = True
        Me.rbStyleBarcode.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rbStyleBarcode.Location = New System.Drawing.Point(23, 19)
        Me.rbStyleBarcode.Name = "rbStyleBarcode"
        Me.rbStyleBarcode.Size = New System.Drawing.Size(202, 18)
        Me.rbStyleBarcode.TabIndex = 0
        Me.rbStyleBarcode.TabStop = True
        Me.rbStyleBarcode.Text = "ANSI39 Barcode of Catalog Number"
        Me.rbStyleBarcode.UseVisualStyleBackColor = True
        '
        'cmdApply
        '
        Me.cmdApply.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdApply.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdApply.Location = New System.Drawing.Point(473, 338)
        Me.cmdApply.Name = "cmdApply"
        Me.cmdApply.Size = New System.Drawing.Size(75, 23)
        Me.cmdApply.TabIndex = 3
        Me.cmdApply.Text = "&Apply"
        Me.cmdApply.UseVisualStyleBackColor = True
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(124, 298)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(115, 13)
        Me.Label17.TabIndex = 15
        Me.Label17.Text = "Label Perimeter Margin"
        '
        'cbPerimeterMargin
        '
        Me.cbPerimeterMargin.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbPerimeterMargin.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cbPerimeterMargin.FormattingEnabled = True
        Me.cbPerimeterMargin.Items.AddRange(New Object() {"0", "0.05", "0.1", "0.15", "0.2", "0.25"})
        Me.cbPerimeterMargin.Location = New System.Drawing.Point(245, 295)
        Me.cbPerimeterMargin.Name = "cbPerimeterMargin"
        Me.cbPerimeterMargin.Size = New System.Drawing.Size(47, 21)
        Me.cbPerimeterMargin.TabIndex = 0
        '
        'frmPrintLabels
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(560, 373)
        Me.Controls.Add(Me.cbPerimeterMargin)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.cmdApply)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.cmdPrint)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPrintLabels"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Print Labels"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.panelCustomStyle.ResumeLayout(False)
        Me.panelCustomStyle.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents cbLabelType As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents txtColumnGap As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtWidth As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtMarginBottom As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtMarginTop As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtColumns As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtRowGap As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtHeight As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtMarginRight As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtMarginLeft As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtPageWidth As System.Windows.Forms.TextBox
    Friend WithEvents txtPageHeight As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cmdPrint As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents rbStyleCustom As System.Windows.Forms.RadioButton
    Friend WithEvents rbStyleBarcode As System.Windows.Forms.RadioButton
    Friend WithEvents panelCustomStyle As System.Windows.Forms.Panel
    Friend WithEvents cmdApply As System.Windows.Forms.Button
    Friend WithEvents cbLine1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents cbLine4 As System.Windows.Forms.ComboBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents cbLine3 As System.Windows.Forms.ComboBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents cbLine2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents cmdSetLabelPreset As System.Windows.Forms.Button
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents cbFontSize As System.Windows.Forms.ComboBox
    Friend WithEvents cbPerimeterMargin As System.Windows.Forms.ComboBox
End Class
