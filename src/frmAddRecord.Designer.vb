<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAddRecord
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAddRecord))
        Me.cbMediaType = New System.Windows.Forms.ComboBox
        Me.cbCategory = New System.Windows.Forms.ComboBox
        Me.txtCatalogNumber = New System.Windows.Forms.TextBox
        Me.txtArtist = New System.Windows.Forms.TextBox
        Me.txtTitle = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtLocation = New System.Windows.Forms.TextBox
        Me.txtValue = New System.Windows.Forms.TextBox
        Me.txtPieces = New System.Windows.Forms.TextBox
        Me.cbPersonalRating = New System.Windows.Forms.ComboBox
        Me.cbIndustryRating = New System.Windows.Forms.ComboBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.dtpMediaDate = New System.Windows.Forms.DateTimePicker
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtNotes = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.cmdAddContinue = New System.Windows.Forms.Button
        Me.cmdAddClose = New System.Windows.Forms.Button
        Me.cmdAddContinueWithCopy = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'cbMediaType
        '
        Me.cbMediaType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbMediaType.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cbMediaType.FormattingEnabled = True
        Me.cbMediaType.Location = New System.Drawing.Point(81, 91)
        Me.cbMediaType.Name = "cbMediaType"
        Me.cbMediaType.Size = New System.Drawing.Size(200, 21)
        Me.cbMediaType.Sorted = True
        Me.cbMediaType.TabIndex = 3
        '
        'cbCategory
        '
        Me.cbCategory.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbCategory.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cbCategory.FormattingEnabled = True
        Me.cbCategory.Location = New System.Drawing.Point(68, 64)
        Me.cbCategory.Name = "cbCategory"
        Me.cbCategory.Size = New System.Drawing.Size(213, 21)
        Me.cbCategory.Sorted = True
        Me.cbCategory.TabIndex = 2
        '
        'txtCatalogNumber
        '
        Me.txtCatalogNumber.Location = New System.Drawing.Point(68, 118)
        Me.txtCatalogNumber.Name = "txtCatalogNumber"
        Me.txtCatalogNumber.Size = New System.Drawing.Size(213, 20)
        Me.txtCatalogNumber.TabIndex = 4
        '
        'txtArtist
        '
        Me.txtArtist.Location = New System.Drawing.Point(59, 38)
        Me.txtArtist.Name = "txtArtist"
        Me.txtArtist.Size = New System.Drawing.Size(222, 20)
        Me.txtArtist.TabIndex = 1
        '
        'txtTitle
        '
        Me.txtTitle.Location = New System.Drawing.Point(45, 12)
        Me.txtTitle.Name = "txtTitle"
        Me.txtTitle.Size = New System.Drawing.Size(236, 20)
        Me.txtTitle.TabIndex = 0
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 121)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(53, 13)
        Me.Label5.TabIndex = 16
        Me.Label5.Text = "Catalog #"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 94)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(63, 13)
        Me.Label4.TabIndex = 15
        Me.Label4.Text = "Media Type"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 67)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(49, 13)
        Me.Label3.TabIndex = 14
        Me.Label3.Text = "Category"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 41)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(41, 13)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "Artist(s)"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(27, 13)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "Title"
        '
        'txtLocation
        '
        Me.txtLocation.Location = New System.Drawing.Point(386, 90)
        Me.txtLocation.Name = "txtLocation"
        Me.txtLocation.Size = New System.Drawing.Size(100, 20)
        Me.txtLocation.TabIndex = 8
        '
        'txtValue
        '
        Me.txtValue.Location = New System.Drawing.Point(386, 64)
        Me.txtValue.Name = "txtValue"
        Me.txtValue.Size = New System.Drawing.Size(100, 20)
        Me.txtValue.TabIndex = 7
        '
        'txtPieces
        '
        Me.txtPieces.Location = New System.Drawing.Point(386, 38)
        Me.txtPieces.Name = "txtPieces"
        Me.txtPieces.Size = New System.Drawing.Size(100, 20)
        Me.txtPieces.TabIndex = 6
        '
        'cbPersonalRating
        '
        Me.cbPersonalRating.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbPersonalRating.FormattingEnabled = True
        Me.cbPersonalRating.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.cbPersonalRating.Location = New System.Drawing.Point(402, 143)
        Me.cbPersonalRating.Name = "cbPersonalRating"
        Me.cbPersonalRating.Size = New System.Drawing.Size(51, 21)
        Me.cbPersonalRating.TabIndex = 10
        '
        'cbIndustryRating
        '
        Me.cbIndustryRating.FormattingEnabled = True
        Me.cbIndustryRating.Items.AddRange(New Object() {"AO", "E", "E 10+", "EC", "G", "M", "NC-17", "PG", "PG-13", "R", "RP", "T", "TV-14", "TV-G", "TV-MA", "TV-PG", "TV-Y", "TV-Y7", "X", "XXX"})
        Me.cbIndustryRating.Location = New System.Drawing.Point(402, 116)
        Me.cbIndustryRating.Name = "cbIndustryRating"
        Me.cbIndustryRating.Size = New System.Drawing.Size(86, 21)
        Me.cbIndustryRating.Sorted = True
        Me.cbIndustryRating.TabIndex = 9
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(318, 146)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(82, 13)
        Me.Label11.TabIndex = 28
        Me.Label11.Text = "Personal Rating"
        '
        'dtpMediaDate
        '
        Me.dtpMediaDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpMediaDate.Location = New System.Drawing.Point(386, 12)
        Me.dtpMediaDate.MinDate = New Date(1800, 1, 1, 0, 0, 0, 0)
        Me.dtpMediaDate.Name = "dtpMediaDate"
        Me.dtpMediaDate.Size = New System.Drawing.Size(102, 20)
        Me.dtpMediaDate.TabIndex = 5
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(318, 119)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(78, 13)
        Me.Label10.TabIndex = 26
        Me.Label10.Text = "Industry Rating"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(318, 93)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(48, 13)
        Me.Label9.TabIndex = 25
        Me.Label9.Text = "Location"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(318, 67)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(34, 13)
        Me.Label8.TabIndex = 24
        Me.Label8.Text = "Value"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(318, 41)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(39, 13)
        Me.Label7.TabIndex = 23
        Me.Label7.Text = "Pieces"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(318, 18)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(62, 13)
        Me.Label6.TabIndex = 22
        Me.Label6.Text = "Media Date"
        '
        'txtNotes
        '
        Me.txtNotes.AcceptsReturn = True
        Me.txtNotes.Location = New System.Drawing.Point(15, 176)
        Me.txtNotes.Multiline = True
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtNotes.Size = New System.Drawing.Size(471, 100)
        Me.txtNotes.TabIndex = 11
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(12, 158)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(35, 13)
        Me.Label12.TabIndex = 35
        Me.Label12.Text = "Notes"
        '
        'cmdCancel
        '
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdCancel.Location = New System.Drawing.Point(411, 295)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(75, 23)
        Me.cmdCancel.TabIndex = 15
        Me.cmdCancel.Text = "&Close"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'cmdAddContinue
        '
        Me.cmdAddContinue.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdAddContinue.Location = New System.Drawing.Point(165, 295)
        Me.cmdAddContinue.Name = "cmdAddContinue"
        Me.cmdAddContinue.Size = New System.Drawing.Size(93, 23)
        Me.cmdAddContinue.TabIndex = 13
        Me.cmdAddContinue.Text = "Add && Co&ntinue"
        Me.cmdAddContinue.UseVisualStyleBackColor = True
        '
        'cmdAddClose
        '
        Me.cmdAddClose.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdAddClose.Location = New System.Drawing.Point(81, 295)
        Me.cmdAddClose.Name = "cmdAddClose"
        Me.cmdAddClose.Size = New System.Drawing.Size(78, 23)
        Me.cmdAddClose.TabIndex = 12
        Me.cmdAddClose.Text = "&Add && Close"
        Me.cmdAddClose.UseVisualStyleBackColor = True
        '
        'cmdAddContinueWithCopy
        '
        Me.cmdAddContinueWithCopy.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdAddContinueWithCopy.Location = New System.Drawing.Point(264, 295)
        Me.cmdAddContinueWithCopy.Name = "cmdAddContinueWithCopy"
        Me.cmdAddContinueWithCopy.Size = New System.Drawing.Size(141, 23)
        Me.cmdAddContinueWithCopy.TabIndex = 14
        Me.cmdAddContinueWithCopy.Text = "Add && Continue &w/Copy"
        Me.cmdAddContinueWithCopy.UseVisualStyleBackColor = True
        '
        'frmAddRecord
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(505, 330)
        Me.Controls.Add(Me.cmdAddContinueWithCopy)
        Me.Controls.Add(Me.cmdAddContinue)
        Me.Controls.Add(Me.cmdAddClose)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.txtNotes)
        Me.Controls.Add(Me.txtLocation)
        Me.Controls.Add(Me.txtValue)
        Me.Controls.Add(Me.txtPieces)
        Me.Controls.Add(Me.cbPersonalRating)
        Me.Controls.Add(Me.cbIndustryRating)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.dtpMediaDate)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.cbMediaType)
        Me.Controls.Add(Me.cbCategory)
        Me.Controls.Add(Me.txtCatalogNumber)
        Me.Controls.Add(Me.txtArtist)
        Me.Controls.Add(Me.txtTitle)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAddRecord"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Add Record(s)"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cbMediaType As System.Windows.Forms.ComboBox
    Friend WithEvents cbCategory As System.Windows.Forms.ComboBox
    Friend WithEvents txtCatalogNumber As System.Windows.Forms.TextBox
    Friend WithEvents txtArtist As System.Windows.Forms.TextBox
    Friend WithEvents txtTitle As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtLocation As System.Windows.Forms.TextBox
    Friend WithEvents txtValue As System.Windows.Forms.TextBox
    Friend WithEvents txtPieces As System.Windows.Forms.TextBox
    Friend WithEvents cbPersonalRating As System.Windows.Forms.ComboBox
    Friend WithEvents cbIndustryRating As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents dtpMediaDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtNotes As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cmdAddContinue As System.Windows.Forms.Button
    Friend WithEvents cmdAddClose As System.Windows.Forms.Button
    Friend WithEvents cmdAddContinueWithCopy As System.Windows.Forms.Button
End Class
