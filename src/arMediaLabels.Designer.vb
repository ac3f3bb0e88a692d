<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class arMediaLabels
   Inherits DataDynamics.ActiveReports.ActiveReport3

   'Report overrides dispose to clean up the component list.
   Protected Overrides Sub Dispose(ByVal disposing As Boolean)
      If disposing AndAlso components IsNot Nothing Then
         components.Dispose()
      End If
      MyBase.Dispose(disposing)
   End Sub

   'Required by the ActiveReports Designer
   Private components As System.ComponentModel.IContainer

   'NOTE: The following procedure is required by the ActiveReports Designer
   'It can be modified using the ActiveReports Designer.
   'Do not modify it using the code editor.
   Private WithEvents Detail1 As DataDynamics.ActiveReports.Detail
   <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
      Me.Detail1 = New DataDynamics.ActiveReports.Detail
      Me.txtLine1 = New DataDynamics.ActiveReports.TextBox
      Me.txtLine2 = New DataDynamics.ActiveReports.TextBox
      Me.txtLine3 = New DataDynamics.ActiveReports.TextBox
      Me.txtLine4 = New DataDynamics.ActiveReports.TextBox
      '
      'Detail1
      '
      Me.Detail1.ColumnCount = 3
      Me.Detail1.ColumnSpacing = 0.125!
      Me.Detail1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtLine1, Me.txtLine2, Me.txtLine3, Me.txtLine4})
      Me.Detail1.Height = 1.0!
      Me.Detail1.Name = "Detail1"
      '
      'txtLine1
      '
      Me.txtLine1.CanGrow = False
      Me.txtLine1.Font = New System.Drawing.Font("Arial", 10.0!)
      Me.txtLine1.Location = New System.Drawing.PointF(0.1!, 0.1!)
      Me.txtLine1.Name = "txtLine1"
      Me.txtLine1.OutputFormat = Nothing
      Me.txtLine1.Size = New System.Drawing.SizeF(2.425!, 0.1875!)
      Me.txtLine1.Text = "txtLine1"
      '
      'txtLine2
      '
      Me.txtLine2.CanGrow = False
      Me.txtLine2.Font = New System.Drawing.Font("Arial", 10.0!)
      Me.txtLine2.Location = New System.Drawing.PointF(0.1!, 0.2875!)
      Me.txtLine2.Name = "txtLine2"
      Me.txtLine2.OutputFormat = Nothing
      Me.txtLine2.Size = New System.Drawing.SizeF(2.425!, 0.1875!)
      Me.txtLine2.Text = "txtLine2"
      '
      'txtLine3
      '
      Me.txtLine3.CanGrow = False
      Me.txtLine3.Font = New System.Drawing.Font("Arial", 10.0!)
      Me.txtLine3.Location = New System.Drawing.PointF(0.1!, 0.475!)
      Me.txtLine3.Name = "txtLine3"
      Me.txtLine3.OutputFormat = Nothing
      Me.txtLine3.Size = New System.Drawing.SizeF(2.425!, 0.1875!)
      Me.txtLine3.Text = "txtLine3"
      '
      'txtLine4
      '
      Me.txtLine4.CanGrow = False
      Me.txtLine4.Font = New System.Drawing.Font("Arial", 10.0!)
      Me.txtLine4.Location = New System.Drawing.PointF(0.1!, 0.6625!)
      Me.txtLine4.Name = "txtLine4"
      Me.txtLine4.OutputFormat = Nothing
      Me.txtLine4.Size = New System.Drawing.SizeF(2.425!, 0.1875!)
      Me.txtLine4.Text = "txtLine4"
      '
      'arMediaLabels
      '
      Me.PageSettings.PaperHeight = 11.0!
      Me.PageSettings.PaperWidth = 8.5!
      Me.PrintWidth = 8.125!
      Me.Sections.Add(Me.Detail1)

   End Sub
   Friend WithEvents txtLine1 As DataDynamics.ActiveReports.TextBox
   Friend WithEvents txtLine2 As DataDynamics.ActiveReports.TextBox
   Friend WithEvents txtLine3 As DataDynamics.ActiveReports.TextBox
   Friend WithEvents txtLine4 As DataDynamics.ActiveReports.TextBox
End Class
