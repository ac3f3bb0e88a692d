<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmSearch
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSearch))
        Me.cmdOK = New System.Windows.Forms.Button
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.rbListedRecords = New System.Windows.Forms.RadioButton
        Me.rbEntireLibrary = New System.Windows.Forms.RadioButton
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.cbNotes = New System.Windows.Forms.CheckBox
        Me.cbArtist = New System.Windows.Forms.CheckBox
        Me.cbTitle = New System.Windows.Forms.CheckBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtSearchFor = New System.Windows.Forms.TextBox
        Me.cbCategory = New System.Windows.Forms.CheckBox
        Me.cbMediaType = New System.Windows.Forms.CheckBox
        Me.cbCatalogNumber = New System.Windows.Forms.CheckBox
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdOK
        '
        Me.cmdOK.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdOK.Location = New System.Drawing.Point(160, 186)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(75, 23)
        Me.cmdOK.TabIndex = 6
        Me.cmdOK.Text = "OK"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'cmdCancel
        '
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdCancel.Location = New System.Drawing.Point(241, 186)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(75, 23)
        Me.cmdCancel.TabIndex = 7
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rbListedRecords)
        Me.GroupBox1.Controls.Add(Me.rbEntireLibrary)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 130)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(304, 50)
        Me.GroupBox1.TabIndex = 5
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Search"
        '
        'rbListedRecords
        '
        Me.rbListedRecords.AutoSize = True
        Me.rbListedRecords.Location = New System.Drawing.Point(169, 19)
        Me.rbListedRecords.Name = "rbListedRecords"
        Me.rbListedRecords.Size = New System.Drawing.Size(96, 17)
        Me.rbListedRecords.TabIndex = 1
        Me.rbListedRecords.Text = "Listed Records"
        Me.rbListedRecords.UseVisualStyleBackColor = True
        '
        'rbEntireLibrary
        '
        Me.rbEntireLibrary.AutoSize = True
        Me.rbEntireLibrary.Checked = True
        Me.rbEntireLibrary.Location = New System.Drawing.Point(54, 19)
        Me.rbEntireLibrary.Name = "rbEntireLibrary"
        Me.rbEntireLibrary.Size = New System.Drawing.Size(86, 17)
        Me.rbEntireLibrary.TabIndex = 0
        Me.rbEntireLibrary.TabStop = True
        Me.rbEntireLibrary.Text = "Entire Library"
        Me.rbEntireLibrary.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.cbCatalogNumber)
        Me.GroupBox2.Controls.Add(Me.cbMediaType)
        Me.GroupBox2.Controls.Add(Me.cbCategory)
        Me.GroupBox2.Controls.Add(Me.cbNotes)
        Me.GroupBox2.Controls.Add(Me.cbArtist)
        Me.GroupBox2.Controls.Add(Me.cbTitle)
        Me.GroupBox2.Location = New System.Drawing.Point(15, 51)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(301, 73)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Within"
        '
        'cbNotes
        '
        Me.cbNotes.AutoSize = True
        Me.cbNotes.Location = New System.Drawing.Point(187, 19)
        Me.cbNotes.Name = "cbNotes"
        Me.cbNotes.Size = New System.Drawing.Size(54, 17)
        Me.cbNotes.TabIndex = 2
        Me.cbNotes.Text = "Notes"
        Me.cbNotes.UseVisualStyleBackColor = True
        '
        'cbArtist
        '
        Me.cbArtist.AutoSize = True
        Me.cbArtist.Location = New System.Drawing.Point(92, 19)
        Me.cbArtist.Name = "cbArtist"
        Me.cbArtist.Size = New System.Drawing.Size(49, 17)
        Me.cbArtist.TabIndex = 1
        Me.cbArtist.Text = "Artist"
        Me.cbArtist.UseVisualStyleBackColor = True
        '
        'cbTitle
        '
        Me.cbTitle.AutoSize = True
        Me.cbTitle.Checked = True
        Me.cbTitle.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbTitle.Location = New System.Drawing.Point(6, 19)
        Me.cbTitle.Name = "cbTitle"
        Me.cbTitle.Size = New System.Drawing.Size(46, 17)
        Me.cbTitle.TabIndex = 0
        Me.cbTitle.Text = "Title"
        Me.cbTitle.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(59, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Search For"
        '
        'txtSearchFor
        '
        Me.txtSearchFor.Location = New System.Drawing.Point(15, 25)
        Me.txtSearchFor.Name = "txtSearchFor"
        Me.txtSearchFor.Size = New System.Drawing.Size(301, 20)
        Me.txtSearchFor.TabIndex = 1
        '
        'cbCategory
        '
        Me.cbCategory.AutoSize = True
        Me.cbCategory.Location = New System.Drawing.Point(6, 42)
        Me.cbCategory.Name = "cbCategory"
        Me.cbCategory.Size = New System.Drawing.Size(68, 17)
        Me.cbCategory.TabIndex = 3
        Me.cbCategory.Text = "Category"
        Me.cbCategory.UseVisualStyleBackColor = True
        '
        'cbMediaType
        '
        Me.cbMediaType.AutoSize = True
        Me.cbMediaType.Location = New System.Drawing.Point(92, 42)
        Me.cbMediaType.Name = "cbMediaType"
        Me.cbMediaType.Size = New System.Drawing.Size(79, 17)
        Me.cbMediaType.TabIndex = 4
        Me.cbMediaType.Text = "MediaType"
        Me.cbMediaType.UseVisualStyleBackColor = True
        '
        'cbCatalogNumber
        '
        Me.cbCatalogNumber.AutoSize = True
        Me.cbCatalogNumber.Location = New System.Drawing.Point(187, 42)
        Me.cbCatalogNumber.Name = "cbCatalogNumber"
        Me.cbCatalogNumber.Size = New System.Drawing.Size(102, 17)
        Me.cbCatalogNumber.TabIndex = 5
        Me.cbCatalogNumber.Text = "Catalog Number"
        Me.cbCatalogNumber.UseVisualStyleBackColor = True
        '
        'frmSearch
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(334, 219)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.txtSearchFor)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSearch"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Library Search"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rbListedRecords As System.Windows.Forms.RadioButton
    Friend WithEvents rbEntireLibrary As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents cbNotes As System.Windows.Forms.CheckBox
    Friend WithEvents cbArtist As System.Windows.Forms.CheckBox
    Friend WithEvents cbTitle As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtSearchFor As System.Windows.Forms.TextBox
    Friend WithEvents cbCatalogNumber As System.Windows.Forms.CheckBox
    Friend WithEvents cbMediaType As System.Windows.Forms.CheckBox
    Friend WithEvents cbCategory As System.Windows.Forms.CheckBox
End Class
