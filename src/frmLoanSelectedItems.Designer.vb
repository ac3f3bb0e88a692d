<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLoanSelectedItems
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLoanSelectedItems))
        Me.cmdClose = New System.Windows.Forms.Button
        Me.cmdLoan = New System.Windows.Forms.Button
        Me.dtpDueBack = New System.Windows.Forms.DateTimePicker
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.cbBorrower = New System.Windows.Forms.ComboBox
        Me.SuspendLayout()
        '
        'cmdClose
        '
        Me.cmdClose.Location = New System.Drawing.Point(164, 92)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(75, 23)
        Me.cmdClose.TabIndex = 3
        Me.cmdClose.Text = "Cancel"
        Me.cmdClose.UseVisualStyleBackColor = True
        '
        'cmdLoan
        '
        Me.cmdLoan.Location = New System.Drawing.Point(42, 92)
        Me.cmdLoan.Name = "cmdLoan"
        Me.cmdLoan.Size = New System.Drawing.Size(116, 23)
        Me.cmdLoan.TabIndex = 2
        Me.cmdLoan.Text = "Loan Item(s)"
        Me.cmdLoan.UseVisualStyleBackColor = True
        '
        'dtpDueBack
        '
        Me.dtpDueBack.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpDueBack.Location = New System.Drawing.Point(99, 47)
        Me.dtpDueBack.Name = "dtpDueBack"
        Me.dtpDueBack.Size = New System.Drawing.Size(140, 20)
        Me.dtpDueBack.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 53)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(81, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Due Back Date"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(49, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Borrower"
        '
        'cbBorrower
        '
        Me.cbBorrower.Location = New System.Drawing.Point(67, 12)
        Me.cbBorrower.Name = "cbBorrower"
        Me.cbBorrower.Size = New System.Drawing.Size(172, 21)
        Me.cbBorrower.TabIndex = 0
        '
        'frmLoanSelectedItems
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(258, 127)
        Me.ControlBox = False
        Me.Controls.Add(Me.cmdLoan)
        Me.Controls.Add(Me.dtpDueBack)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cbBorrower)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmLoanSelectedItems"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Loan Selected Item(s)"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmdClose As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cbBorrower As System.Windows.Forms.ComboBox
    Friend WithEvents dtpDueBack As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmdLoan As System.Windows.Forms.Button
End Class
