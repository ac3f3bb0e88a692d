#Region " Imports "
Imports DataDynamics.ActiveReports.Document
#End Region

''' <summary>
''' Labels report: one label per row of dtReport, laid across the page by the label settings that
''' frmPrintLabels saves. ReportStart sizes the page, the label grid and the lines, DataInitialize
''' declares the fields the lines show, and FetchData copies one row per call into them.
''' </summary>
Public Class arMediaLabels
#Region " Variables "
   ''' <summary>
   ''' Names of the fields shown on the label, in line order; a line left blank in the settings is
   ''' skipped, so the chosen lines close up from the top.
   ''' </summary>
   Private LineFields As New List(Of String)
#End Region

#Region " Events "
   Private Sub arMediaLabels_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ReportStart
      '******************************************************************
      '* Purpose:       Report start event
      '******************************************************************

      '* Set page size
      Me.PageSettings.PaperWidth = My.Settings.LabelsPageWidth
      Me.PageSettings.PaperHeight = My.Settings.LabelsPageHeight
      Me.PageSettings.Orientation = PageOrientation.Portrait

      '* Set gutter
      Me.PageSettings.Gutter = 0.0F

      '* Set margins
      Me.PageSettings.Margins.Top = My.Settings.LabelsTopMargin
      ' Every label row carries the gap below it, so the last row's gap is let into the bottom
      ' margin; a sheet of 0.5 + 5 x 1.75 + 4 x 0.25 + 0.75 = 11 inches then holds all five rows.
      Me.PageSettings.Margins.Bottom = My.Settings.LabelsBottomMargin - My.Settings.LabelsGapBetweenRows
      Me.PageSettings.Margins.Left = My.Settings.LabelsLeftMargin
      Me.PageSettings.Margins.Right = My.Settings.LabelsRightMargin

      '* Labels across the page, each detail being one label
      Dim LA As Integer = Math.Max(1, My.Settings.LabelsAcrossPage)
      Me.Detail1.ColumnCount = LA
      Me.Detail1.ColumnSpacing = My.Settings.LabelsGapBetweenColumns
      ' The label columns and the gaps between them, e.g. 3 x 2.625 + 2 x 0.125 = 8.125 inches.
      Me.PrintWidth = LA * My.Settings.LabelWidth + (LA - 1) * My.Settings.LabelsGapBetweenColumns
      Me.Detail1.Height = My.Settings.LabelHeight + My.Settings.LabelsGapBetweenRows

      '* Fields on the label
      LineFields.Clear()
      If My.Settings.LabelStyleCustom Then
         For Each F As String In New String() {My.Settings.LabelLine1Field, My.Settings.LabelLine2Field, My.Settings.LabelLine3Field, My.Settings.LabelLine4Field}
            If F <> "" Then LineFields.Add(F)
         Next
      Else
         ' Barcode style: the report has no barcode control, so the catalog number is printed as
         ' its one line.
         LineFields.Add("Catalog Number")
      End If

      '* Lines: inside the perimeter margin, one line height apart
      Dim PM As Single = My.Settings.LabelPerimeterMargin
      Dim FS As Single = My.Settings.LabelFontSize
      ' A line is 1.25 times the font size, e.g. 10 points gives 12.5 / 72 = 0.174 inches.
      Dim LH As Single = FS * 1.25F / 72.0F
      Dim Lines() As DataDynamics.ActiveReports.TextBox = {txtLine1, txtLine2, txtLine3, txtLine4}
      For i As Integer = 0 To 3
         Lines(i).Font = New Font("Arial", FS, FontStyle.Regular, GraphicsUnit.Point)
         Lines(i).Left = PM
         Lines(i).Width = My.Settings.LabelWidth - 2 * PM
         Lines(i).Top = PM + i * LH
         Lines(i).Height = LH
         If i < LineFields.Count Then
            Lines(i).DataField = LineFields(i)
            Lines(i).Visible = True
         Else
            Lines(i).Visible = False
         End If
      Next

   End Sub
   ''' <summary>
   ''' Runs before the first fetch; CurrentRecord is reset so each run starts at row 0.
   ''' </summary>
   Private Sub arMediaLabels_DataInitialize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.DataInitialize
      '******************************************************************
      '* Purpose:       Initialize data
      '******************************************************************

      CurrentRecord = 0
      For Each F As String In LineFields
         Fields.Add(F)
      Next
   End Sub
   ''' <summary>
   ''' Called by the engine once per label; setting EOF to False hands over one row, and True ends
   ''' the data.
   ''' </summary>
   Private Sub arMediaLabels_FetchData(ByVal sender As Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport3.FetchEventArgs) Handles MyBase.FetchData

      '* update progress bar
      frmMain.ProgressBar1.Value = CurrentRecord
      frmMain.ProgressBar1.Refresh()
      Application.DoEvents()

      '* Check to see if user pressed cancel button
      If Cancelled = True Then
         Cancel()
      End If

      If CurrentRecord <> dtReport.Rows.Count Then
         '* Fields of this label
         For Each F As String In LineFields
            Fields(F).Value = dtReport.Rows(CurrentRecord).Item(F)
         Next
         CurrentRecord += 1
         eArgs.EOF = False
      Else
         eArgs.EOF = True
         frmMain.lblDetail.Text = "Applying final touches..."
         frmMain.ProgressBar1.Value = frmMain.ProgressBar1.Maximum
         frmMain.panelProgress.Refresh()
         Application.DoEvents()
      End If
   End Sub
#End Region

End Class
