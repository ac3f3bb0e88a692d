''' <summary>
''' Moves the label choices between this dialog and My.Settings. Load fills every control through
''' LoadLabelSettings; Apply and Preview / Print copy them back through SaveLabelSettings. The Set
''' button runs SetPreset, which only overwrites the dimension boxes, font size and perimeter margin
''' on screen. Nothing reaches My.Settings until Apply or Preview / Print is clicked, so Cancel
''' discards every edit made since the last Apply.
''' </summary>
Public Class frmPrintLabels

    Private Sub frmPrintLabels_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadLabelSettings()
    End Sub

    Private Sub cmdSetLabelPreset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSetLabelPreset.Click
        SetPreset()
    End Sub

    ''' <summary>
    ''' The dialog closes with OK once the settings are saved, so My.Settings already holds the new
    ''' values once the form is gone. A refused box leaves the dialog open and nothing is printed
    ''' yet; the result is set here rather than by the designer, as setting it closes the dialog.
    ''' </summary>
    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        If Not SaveLabelSettings() Then Exit Sub
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub cmdApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdApply.Click
        SaveLabelSettings()
    End Sub

    ''' <summary>
    ''' The designer gives this button DialogResult.Cancel. Nothing is saved here, so edits not yet
    ''' applied are lost.
    ''' </summary>
    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' rbStyleBarcode shares GroupBox3 with this button, so choosing the barcode style unchecks
    ''' Custom and hides the line and font choices.
    ''' </summary>
    Private Sub rbStyleCustom_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbStyleCustom.CheckedChanged
        panelCustomStyle.Visible = rbStyleCustom.Checked
    End Sub

    ''' <summary>
    ''' Setting Checked raises CheckedChanged only when the value changes. When the saved value is
    ''' False, the box stays at its unchecked default and no event fires, so the next lines set the
    ''' panel's visibility directly. A saved LabelTypeIndex outside -1 to 3 makes the SelectedIndex
    ''' assignment throw.
    ''' </summary>
    Private Sub LoadLabelSettings()
        cbLabelType.SelectedIndex = My.Settings.LabelTypeIndex
        rbStyleCustom.Checked = My.Settings.LabelStyleCustom
        panelCustomStyle.Visible = rbStyleCustom.Checked
        ' These boxes are DropDownList, so a stored string selects an entry only when it matches
        ' one of the item texts, such as "Title". The perimeter margin items are written with a
        ' period whatever the culture, so that value is written and read back (Val) the same way.
        cbLine1.Text = My.Settings.LabelLine1Field
        cbLine2.Text = My.Settings.LabelLine2Field
        cbLine3.Text = My.Settings.LabelLine3Field
        cbLine4.Text = My.Settings.LabelLine4Field
        cbFontSize.Text = My.Settings.LabelFontSize.ToString
        cbPerimeterMargin.Text = My.Settings.LabelPerimeterMargin.ToString(Globalization.CultureInfo.InvariantCulture)
        txtPageHeight.Text = My.Settings.LabelsPageHeight.ToString
        txtPageWidth.Text = My.Settings.LabelsPageWidth.ToString
        txtMarginTop.Text = My.Settings.LabelsTopMargin.ToString
        txtMarginBottom.Text = My.Settings.LabelsBottomMargin.ToString
        txtMarginLeft.Text = My.Settings.LabelsLeftMargin.ToString
        txtMarginRight.Text = My.Settings.LabelsRightMargin.ToString
        txtHeight.Text = My.Settings.LabelHeight.ToString
        txtWidth.Text = My.Settings.LabelWidth.ToString
        txtColumns.Text = My.Settings.LabelsAcrossPage.ToString
        txtRowGap.Text = My.Settings.LabelsGapBetweenRows.ToString
        txtColumnGap.Text = My.Settings.LabelsGapBetweenColumns.ToString
    End Sub

    ''' <summary>
    ''' Each text but the perimeter margin's list item (Val) is converted with the current culture.
    ''' An empty or non-numeric box is refused with a message before any setting is assigned, and
    ''' False is returned. CInt rounds, so "3.6" is stored as 4. If no preset is chosen,
    ''' LabelTypeIndex is stored as -1.
    ''' </summary>
    Private Function SaveLabelSettings() As Boolean
        For Each c As Control In New Control() {cbFontSize, cbPerimeterMargin, txtPageHeight, txtPageWidth, txtMarginTop, txtMarginBottom, txtMarginLeft, txtMarginRight, txtHeight, txtWidth, txtColumns, txtRowGap, txtColumnGap}
            If Not IsNumeric(c.Text) Then
                MsgBox("Every size, margin, gap and column box needs a number.", MsgBoxStyle.Critical, "Error")
                c.Focus()
                Return False
            End If
        Next
        My.Settings.LabelTypeIndex = cbLabelType.SelectedIndex
        My.Settings.LabelStyleCustom = rbStyleCustom.Checked
        My.Settings.LabelLine1Field = cbLine1.Text
        My.Settings.LabelLine2Field = cbLine2.Text
        My.Settings.LabelLine3Field = cbLine3.Text
        My.Settings.LabelLine4Field = cbLine4.Text
        My.Settings.LabelFontSize = CSng(cbFontSize.Text)
        My.Settings.LabelPerimeterMargin = CSng(Val(cbPerimeterMargin.Text))
        My.Settings.LabelsPageHeight = CDbl(txtPageHeight.Text)
        My.Settings.LabelsPageWidth = CDbl(txtPageWidth.Text)
        My.Settings.LabelsTopMargin = CDbl(txtMarginTop.Text)
        My.Settings.LabelsBottomMargin = CDbl(txtMarginBottom.Text)
        My.Settings.LabelsLeftMargin = CDbl(txtMarginLeft.Text)
        My.Settings.LabelsRightMargin = CDbl(txtMarginRight.Text)
        My.Settings.LabelHeight = CDbl(txtHeight.Text)
        My.Settings.LabelWidth = CDbl(txtWidth.Text)
        My.Settings.LabelsAcrossPage = CInt(txtColumns.Text)
        My.Settings.LabelsGapBetweenRows = CDbl(txtRowGap.Text)
        My.Settings.LabelsGapBetweenColumns = CDbl(txtColumnGap.Text)
        Return True
    End Function

    ''' <summary>
    ''' The case numbers follow the order of the cbLabelType items, and an index of -1 changes
    ''' nothing. The line fields and the label style are left as they are. Fractions in the text
    ''' boxes are written with CStr, in the current culture that SaveLabelSettings reads them back
    ''' with; the perimeter margin names one of its list's items.
    ''' </summary>
    Private Sub SetPreset()
        Select Case cbLabelType.SelectedIndex
            ' The widths fill the sheet exactly: 0.1875 + 3 × 2.625 + 2 × 0.125 + 0.1875 = 8.5.
            ' The height leaves 11 − 0.5 − 0.5 = 10 inches, which is ten rows of 1-inch labels.
            Case 0
                txtPageHeight.Text = "11"
                txtPageWidth.Text = CStr(8.5)
                txtMarginTop.Text = CStr(0.5)
                txtMarginBottom.Text = CStr(0.5)
                txtMarginLeft.Text = CStr(0.1875)
                txtMarginRight.Text = CStr(0.1875)
                txtHeight.Text = "1"
                txtWidth.Text = CStr(2.625)
                txtColumns.Text = "3"
                txtRowGap.Text = "0"
                txtColumnGap.Text = CStr(0.125)
                cbFontSize.Text = "10"
                cbPerimeterMargin.Text = "0.1"
            Case 1
                txtPageHeight.Text = "11"
                txtPageWidth.Text = CStr(8.5)
                txtMarginTop.Text = CStr(0.5)
                txtMarginBottom.Text = CStr(0.5)
                txtMarginLeft.Text = CStr(0.5)
                txtMarginRight.Text = CStr(0.5)
                txtHeight.Text = "1"
                txtWidth.Text = "4"
                txtColumns.Text = "2"
                txtRowGap.Text = "0"
                txtColumnGap.Text = "0"
                cbFontSize.Text = "10"
                cbPerimeterMargin.Text = "0.1"
            ' 11 − 2 × 0.833 = 9.334 inches, which holds seven rows of 1.3333-inch labels.
            Case 2
                txtPageHeight.Text = "11"
                txtPageWidth.Text = CStr(8.5)
                txtMarginTop.Text = CStr(0.833)
                txtMarginBottom.Text = CStr(0.833)
                txtMarginLeft.Text = CStr(0.5)
                txtMarginRight.Text = CStr(0.5)
                txtHeight.Text = CStr(1.3333)
                txtWidth.Text = "4"
                txtColumns.Text = "2"
                txtRowGap.Text = "0"
                txtColumnGap.Text = "0"
                cbFontSize.Text = "10"
                cbPerimeterMargin.Text = "0.1"
            ' 11 − 0.5 − 0.5 = 10 inches, which holds five rows of 2-inch labels.
            Case 3
                txtPageHeight.Text = "11"
                txtPageWidth.Text = CStr(8.5)
                txtMarginTop.Text = CStr(0.5)
                txtMarginBottom.Text = CStr(0.5)
                txtMarginLeft.Text = CStr(0.5)
                txtMarginRight.Text = CStr(0.5)
                txtHeight.Text = "2"
                txtWidth.Text = "4"
                txtColumns.Text = "2"
                txtRowGap.Text = "0"
                txtColumnGap.Text = "0"
                cbFontSize.Text = "10"
                cbPerimeterMargin.Text = "0.1"
        End Select
    End Sub

End Class
