#Region " Imports "
Imports System.Drawing.Printing
Imports DataDynamics.ActiveReports.Document
#End Region

''' <summary>
''' Report that lays out its columns from the main grid in ReportStart, declares unbound fields in
''' DataInitialize, and then has FetchData copy one row of dtReport per call into those fields while
''' Detail1_Format shades every other row.
''' </summary>
Public Class arMediaList
#Region " Variables "
   ''' <summary>
   ''' Shading toggle for detail rows, flipped on every Detail1_Format call; it starts False, so the
   ''' first row is WhiteSmoke.
   ''' </summary>
   Private Alt As Boolean
   ''' <summary>
   ''' Count of columns placed so far, used as a 1-based index into CN and CW, so element 0 of both
   ''' arrays is never filled.
   ''' </summary>
   Private CC As Integer = 0
   ''' <summary>
   ''' Grid widths of the chosen columns; only their ratios to TCW matter, so the grid's unit never
   ''' reaches the page.
   ''' </summary>
   Private CW(8) As Integer
   ''' <summary>
   ''' Captions of the chosen columns, used both as header text and as each detail box's DataField
   ''' name.
   ''' </summary>
   Private CN(8) As String
   ''' <summary>
   ''' Sum of the chosen grid widths, the denominator that turns each width into a share of
   ''' PrintWidth.
   ''' </summary>
   Private TCW As Integer = 0
   ''' <summary>
   ''' Scratch value reused for each grid column while building and then reading the sorted
   ''' collection.
   ''' </summary>
   Private VC As VisibleColumn
#End Region

#Region " Events "
   Private Sub arMediaList_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ReportStart
      '******************************************************************
      '* Purpose:       Report start event
      '******************************************************************

      '* Set page width
      Me.PageSettings.PaperWidth = My.Settings.PageSizeWidth

      '* Set page height
      Me.PageSettings.PaperHeight = My.Settings.PageSizeHeight

      '* Set gutter
      Me.PageSettings.Gutter = 0.0F

      '* Set margins
      Me.PageSettings.Margins.Top = My.Settings.PageMarginTop
      Me.PageSettings.Margins.Bottom = My.Settings.PageMarginBottom
      Me.PageSettings.Margins.Left = My.Settings.PageMarginLeft
      Me.PageSettings.Margins.Right = My.Settings.PageMarginRight

      '* Set portrait or landscape
      If My.Settings.PLOrientationPortrait Then
         '* Portrait
         Me.PageSettings.Orientation = PageOrientation.Portrait
         ' Printable width is the paper width less the side margins, e.g. 8.5 - (0.5 + 0.5) = 7.5
         ' inches.
         Me.PrintWidth = My.Settings.PageSizeWidth - (My.Settings.PageMarginLeft + My.Settings.PageMarginRight)
      Else
         '* Landscape
         Me.PageSettings.Orientation = PageOrientation.Landscape
         ' In landscape the paper height becomes the printable width, less the top and bottom
         ' margins, e.g. 11 - (0.5 + 0.5) = 10 inches.
         Me.PrintWidth = My.Settings.PageSizeHeight - (My.Settings.PageMarginTop + My.Settings.PageMarginBottom)
      End If

      '* Set report title
      Me.lblPageTitle.Text = My.Settings.PLReportTitle

      '* Page header
      Me.lblPageTitle.Left = 0.0F
      ' The title, footer, rules and end text all start at 0 and span PrintWidth, so the
      ' designer's centred alignment centres them on the page.
      Me.lblPageTitle.Width = Me.PrintWidth

      '* Page footer
      Me.lblCopyright.Left = 0.0F
      Me.lblCopyright.Width = Me.PrintWidth

      '* Line header
      Me.lineHeader.Left = 0.0F
      Me.lineHeader.Width = Me.PrintWidth

      '* Line footer
      Me.lineFooter.Left = 0.0F
      Me.lineFooter.Width = Me.PrintWidth

      '* End of list
      Me.txtEndOfList.Left = 0.0F
      Me.txtEndOfList.Width = Me.PrintWidth

      '******************************************************************
      '* set column size
      '******************************************************************

      '*
      '* center column widths and col width array
      '*
      Dim tmpVC As New Collection

      ' Only band 0 of the grid is read.
      Dim LI As Integer = 0
      Dim UI As Integer = frmMain.ugTitles.DisplayLayout.Bands(0).Columns.Count - 1

      '* Go through fields
      For i As Integer = LI To UI

         '* Check to see if column is hidden
         If Not frmMain.ugTitles.DisplayLayout.Bands(0).Columns(i).Hidden = True Then

            '*
            '* add to collection
            '*
            VC = New VisibleColumn
            ' Keeping both the grid index and the on-screen position lets the report follow the
            ' order the user arranged, not the order the columns were defined.
            VC.ColumnIndex = i
            VC.VisiblePosition = frmMain.ugTitles.DisplayLayout.Bands(0).Columns(i).Header.VisiblePosition
            tmpVC.Add(VC)

         End If

      Next

      '*
      '* sort by visible position
      '*
      Call SortCollection(tmpVC, "VisiblePosition", True, "")

      '* 
      '* assign visible columns
      '* 
      For i As Integer = 1 To tmpVC.Count
         ' The Collection is 1-based, so the loop runs from 1 to Count.
         VC = tmpVC(i)
         ' Incremented before use, so the first chosen column lands in slot 1.
         CC += 1
         CN(CC) = frmMain.ugTitles.DisplayLayout.Bands(0).Columns.Item(VC.ColumnIndex).Header.Caption
         CW(CC) = frmMain.ugTitles.DisplayLayout.Bands(0).Columns.Item(VC.ColumnIndex).Width
         ' The running total includes only columns that are kept, because the loop exits right
         ' after the limit is reached.
         TCW += CW(CC)

         '* Exit if number of columns in settings has been met
         If CC = My.Settings.PLNumberOfColumns Then Exit For
      Next

      '* Column header and detail textbox position and width
      Label1.Left = 0.0F
      ' Each width is a share of the page, e.g. grid widths 100, 200 and 100 give TCW 400 and, on
      ' 7.5 inches, 1.875, 3.75 and 1.875. Integer division with / yields a Double here.
      Label1.Width = Me.PrintWidth * (CW(1) / TCW)
      Label1.Text = CN(1)
      TextBox1.Left = Label1.Left
      TextBox1.Width = Label1.Width
      ' The header caption doubles as the field name, so it must match a name added in
      ' DataInitialize for the box to show data.
      TextBox1.DataField = CN(1)

      If CC > 1 Then
         ' Each column starts where the previous ones end, so the columns sit edge to edge across
         ' PrintWidth.
         Label2.Left = Label1.Width
         Label2.Width = Me.PrintWidth * (CW(2) / TCW)
         Label2.Text = CN(2)
         TextBox2.Left = Label2.Left
         TextBox2.Width = Label2.Width
         TextBox2.DataField = CN(2)
      End If

      If CC > 2 Then
         Label3.Left = Label1.Width + Label2.Width
         Label3.Width = Me.PrintWidth * (CW(3) / TCW)
         Label3.Text = CN(3)
         TextBox3.Left = Label3.Left
         TextBox3.Width = Label3.Width
         TextBox3.DataField = CN(3)
      End If

      If CC > 3 Then
         Label4.Left = Label1.Width + Label2.Width + Label3.Width
         Label4.Width = Me.PrintWidth * (CW(4) / TCW)
         Label4.Text = CN(4)
         TextBox4.Left = Label4.Left
         TextBox4.Width = Label4.Width
         TextBox4.DataField = CN(4)
      End If

      If CC > 4 Then
         Label5.Left = Label1.Width + Label2.Width + Label3.Width + Label4.Width
         Label5.Width = Me.PrintWidth * (CW(5) / TCW)
         Label5.Text = CN(5)
         TextBox5.Left = Label5.Left
         TextBox5.Width = Label5.Width
         TextBox5.DataField = CN(5)
      End If

      If CC > 5 Then
         Label6.Left = Label1.Width + Label2.Width + Label3.Width + Label4.Width + Label5.Width
         Label6.Width = Me.PrintWidth * (CW(6) / TCW)
         Label6.Text = CN(6)
         TextBox6.Left = Label6.Left
         TextBox6.Width = Label6.Width
         TextBox6.DataField = CN(6)
      End If

      ' Seven header and detail pairs exist, so a seventh column is the most that gets placed.
      If CC > 6 Then
         Label7.Left = Label1.Width + Label2.Width + Label3.Width + Label4.Width + Label5.Width + Label6.Width
         Label7.Width = Me.PrintWidth * (CW(7) / TCW)
         Label7.Text = CN(7)
         TextBox7.Left = Label7.Left
         TextBox7.Width = Label7.Width
         TextBox7.DataField = CN(7)
      End If

      '* Finish up with columns that are not used
      If CC < 7 Then
         ' Each unused pair is hidden and moved to the left edge; the checks are independent, so
         ' every pair above CC is hidden while pair 1 always stays visible.
         Label7.Left = 0.0F
         Label7.Visible = False
         TextBox7.Left = 0.0F
         TextBox7.Visible = False
      End If

      If CC < 6 Then
         Label6.Left = 0.0F
         Label6.Visible = False
         TextBox6.Left = 0.0F
         TextBox6.Visible = False
      End If

      If CC < 5 Then
         Label5.Left = 0.0F
         Label5.Visible = False
         TextBox5.Left = 0.0F
         TextBox5.Visible = False
      End If

      If CC < 4 Then
         Label4.Left = 0.0F
         Label4.Visible = False
         TextBox4.Left = 0.0F
         TextBox4.Visible = False
      End If

      If CC < 3 Then
         Label3.Left = 0.0F
         Label3.Visible = False
         TextBox3.Left = 0.0F
         TextBox3.Visible = False
      End If

      If CC < 2 Then
         Label2.Left = 0.0F
         Label2.Visible = False
         TextBox2.Left = 0.0F
         TextBox2.Visible = False
      End If

      '* Font size
      Dim FS As Single = My.Settings.PLFontSize

      '* Column headers
      Label1.Font = New Font("Arial", FS, FontStyle.Bold, GraphicsUnit.Point)
      ' The font size from the settings goes to all seven pairs, hidden or not, so the header is
      ' bold and the detail rows regular.
      Label2.Font = New Font("Arial", FS, FontStyle.Bold, GraphicsUnit.Point)
      Label3.Font = New Font("Arial", FS, FontStyle.Bold, GraphicsUnit.Point)
      Label4.Font = New Font("Arial", FS, FontStyle.Bold, GraphicsUnit.Point)
      Label5.Font = New Font("Arial", FS, FontStyle.Bold, GraphicsUnit.Point)
      Label6.Font = New Font("Arial", FS, FontStyle.Bold, GraphicsUnit.Point)
      Label7.Font = New Font("Arial", FS, FontStyle.Bold, GraphicsUnit.Point)

      '* Detail
      TextBox1.Font = New Font("Arial", FS, FontStyle.Regular, GraphicsUnit.Point)
      TextBox2.Font = New Font("Arial", FS, FontStyle.Regular, GraphicsUnit.Point)
      TextBox3.Font = New Font("Arial", FS, FontStyle.Regular, GraphicsUnit.Point)
      TextBox4.Font = New Font("Arial", FS, FontStyle.Regular, GraphicsUnit.Point)
      TextBox5.Font = New Font("Arial", FS, FontStyle.Regular, GraphicsUnit.Point)
      TextBox6.Font = New Font("Arial", FS, FontStyle.Regular, GraphicsUnit.Point)
      TextBox7.Font = New Font("Arial", FS, FontStyle.Regular, GraphicsUnit.Point)

      '* End of list
      txtEndOfList.Font = New Font("Arial", FS, FontStyle.Bold, GraphicsUnit.Point)

      '* Footer label
      Me.lblCopyright.Text = "Absolute Media Library® / ©Copyright Privitra Systems / Licensed to " + LicensedTo

   End Sub
   ''' <summary>
   ''' Runs before the first fetch; CurrentRecord is reset so each run starts at row 0.
   ''' </summary>
   Private Sub arMediaList_DataInitialize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.DataInitialize
      '******************************************************************
      '* Purpose:       Initialize data
      '******************************************************************

      CurrentRecord = 0
      ' Unbound field names, which the engine matches against the DataField names taken from grid
      ' captions.
      Fields.Add("Insertion Date")
      Fields.Add("Title")
      Fields.Add("Artist")
      Fields.Add("Category")
      Fields.Add("Media Type")
      Fields.Add("Catalog Number")
      Fields.Add("Media Date")
      Fields.Add("Pieces")
      Fields.Add("Value")
      Fields.Add("Industry Rating")
      Fields.Add("Personal Rating")
      Fields.Add("Location")
      Fields.Add("On Loan To")
      Fields.Add("Loan Date")
      Fields.Add("Due Back Date")
      Fields.Add("Times Borrowed")
      Fields.Add("Notes")
   End Sub
   ''' <summary>
   ''' Called by the engine once per record; setting EOF to False hands over one row, and True ends
   ''' the data.
   ''' </summary>
   Private Sub arMediaList_FetchData(ByVal sender As Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport3.FetchEventArgs) Handles MyBase.FetchData

      '*
      '* update progress bar
      '*
      frmMain.ProgressBar1.Value = CurrentRecord
      ' The progress value equals the number of rows already fetched.
      frmMain.ProgressBar1.Refresh()
      ' Pumping messages lets a click on the cancel button set Cancelled before it is checked.
      ' Cancel does not return from this method, so the current row is still copied.
      Application.DoEvents()

      '* Allow screen to redraw
      Application.DoEvents()

      '* Check to see if user pressed cancel button
      If Cancelled = True Then
         '* Exit from all loops and skip all steps
         Cancel()
      End If

      '*
      '* add fields to report
      '*
      If CurrentRecord <> dtReport.Rows.Count Then
         '* Insertion date
         Fields("Insertion Date").Value = dtReport.Rows(CurrentRecord).Item("Insertion Date")

         '* Title
         Fields("Title").Value = dtReport.Rows(CurrentRecord).Item("Title")
         '* Artist
         Fields("Artist").Value = dtReport.Rows(CurrentRecord).Item("Artist")
         '* Category
         Fields("Category").Value = dtReport.Rows(CurrentRecord).Item("Category")
         '* Media Type
         Fields("Media Type").Value = dtReport.Rows(CurrentRecord).Item("Media Type")
         '* Catalog number
         Fields("Catalog Number").Value = dtReport.Rows(CurrentRecord).Item("Catalog Number")
         '* Media date
         Fields("Media Date").Value = DBDateToShortDateString(dtReport.Rows(CurrentRecord).Item("Media Date"))
         '* Pieces
         Fields("Pieces").Value = dtReport.Rows(CurrentRecord).Item("Pieces")
         '* Value
         Fields("Value").Value = dtReport.Rows(CurrentRecord).Item("Value")
         '* Industry rating
         Fields("Industry Rating").Value = dtReport.Rows(CurrentRecord).Item("Industry Rating")
         '* Personal rating
         Fields("Personal Rating").Value = dtReport.Rows(CurrentRecord).Item("Personal Rating")
         '* Location
         Fields("Location").Value = dtReport.Rows(CurrentRecord).Item("Location")
         '* On Loan to
         Fields("On Loan To").Value = dtReport.Rows(CurrentRecord).Item("On Loan To")
         '* Loan date
         Fields("Loan Date").Value = DBDateToShortDateString(dtReport.Rows(CurrentRecord).Item("Loan Date"))
         '* Due Back Date
         Fields("Due Back Date").Value = DBDateToShortDateString(dtReport.Rows(CurrentRecord).Item("Due Back Date"))
         '* Times Borrowed
         Fields("Times Borrowed").Value = dtReport.Rows(CurrentRecord).Item("Times Borrowed")
         '* Notes
         Fields("Notes").Value = dtReport.Rows(CurrentRecord).Item("Notes")
         ' Advance only after copying, so the next call reads the next row; once the count equals
         ' Rows.Count the Else branch ends the data, and on an empty table that happens on the
         ' first call.
         CurrentRecord += 1
         eArgs.EOF = False      'False to continue with current browse data.

      Else
         ' No more rows, so the engine finishes the report with the group footer.
         eArgs.EOF = True
         '* Allow screen to redraw
         Application.DoEvents()
         ' The status text and a full bar show that the rows are done while the engine finishes
         ' laying out the pages.
         frmMain.lblDetail.Text = "Applying final touches..."
         frmMain.ProgressBar1.Value = frmMain.ProgressBar1.Maximum
         frmMain.panelProgress.Refresh()
         '* Allow screen to redraw
         Application.DoEvents()
      End If
   End Sub
   ''' <summary>
   ''' Runs once per detail row as it is laid out, alternating the row's background.
   ''' </summary>
   Private Sub Detail1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail1.Format
      '******************************************************************
      '* Purpose:       Detail Format
      '******************************************************************

      '* Alternate display colors
      If Alt Then
         ' With Alt starting False, rows 1, 3, 5 get WhiteSmoke and rows 2, 4, 6 are transparent.
         Me.Detail1.BackColor = Color.Transparent
      Else
         Me.Detail1.BackColor = Color.WhiteSmoke
      End If

      '* Toggle alternate colors
      Alt = Not (Alt)
   End Sub
#End Region

   ''' <summary>
   ''' Pairs a grid column index with its on-screen position; SortCollection is given the member
   ''' name "VisiblePosition" as its sort key.
   ''' </summary>
   Friend Structure VisibleColumn
      Dim ColumnIndex As Integer
      Dim VisiblePosition As Integer
   End Structure

End Class
