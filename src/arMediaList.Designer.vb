<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class arMediaList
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
   Private WithEvents PageHeader1 As DataDynamics.ActiveReports.PageHeader
   Private WithEvents Detail1 As DataDynamics.ActiveReports.Detail
   Private WithEvents PageFooter1 As DataDynamics.ActiveReports.PageFooter
   <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
      Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(arMediaList))
      Me.PageHeader1 = New DataDynamics.ActiveReports.PageHeader
      Me.Detail1 = New DataDynamics.ActiveReports.Detail
      Me.TextBox1 = New DataDynamics.ActiveReports.TextBox
      Me.TextBox2 = New DataDynamics.ActiveReports.TextBox
      Me.TextBox3 = New DataDynamics.ActiveReports.TextBox
      Me.TextBox4 = New DataDynamics.ActiveReports.TextBox
      Me.TextBox5 = New DataDynamics.ActiveReports.TextBox
      Me.TextBox6 = New DataDynamics.ActiveReports.TextBox
      Me.TextBox7 = New DataDynamics.ActiveReports.TextBox
      Me.PageFooter1 = New DataDynamics.ActiveReports.PageFooter
      Me.lblCopyright = New DataDynamics.ActiveReports.Label
      Me.GroupHeader1 = New DataDynamics.ActiveReports.GroupHeader
      Me.lineHeader = New DataDynamics.ActiveReports.Line
      Me.GroupFooter1 = New DataDynamics.ActiveReports.GroupFooter
      Me.lineFooter = New DataDynamics.ActiveReports.Line
      Me.txtEndOfList = New DataDynamics.ActiveReports.TextBox
      Me.Label7 = New DataDynamics.ActiveReports.TextBox
      Me.Label2 = New DataDynamics.ActiveReports.TextBox
      Me.Label3 = New DataDynamics.ActiveReports.TextBox
      Me.Label4 = New DataDynamics.ActiveReports.TextBox
      Me.Label5 = New DataDynamics.ActiveReports.TextBox
      Me.Label6 = New DataDynamics.ActiveReports.TextBox
      Me.Label1 = New DataDynamics.ActiveReports.TextBox
      Me.lblPageTitle = New DataDynamics.ActiveReports.TextBox
      CType(Me.TextBox1, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.TextBox2, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.TextBox3, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.TextBox4, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.TextBox5, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.TextBox6, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.TextBox7, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.lblCopyright, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.txtEndOfList, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.Label7, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.Label6, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.lblPageTitle, System.ComponentModel.ISupportInitialize).BeginInit()
      '
      'PageHeader1
      '
      Me.PageHeader1.CanShrink = True
      Me.PageHeader1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.lblPageTitle})
      Me.PageHeader1.Height = 0.375!
      Me.PageHeader1.Name = "PageHeader1"
      '
      'Detail1
      '
      Me.Detail1.CanShrink = True
      Me.Detail1.ColumnSpacing = 0.0!
      Me.Detail1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.TextBox1, Me.TextBox2, Me.TextBox3, Me.TextBox4, Me.TextBox5, Me.TextBox6, Me.TextBox7})
      Me.Detail1.Height = 0.7708333!
      Me.Detail1.Name = "Detail1"
      '
      'TextBox1
      '
      Me.TextBox1.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.TextBox1.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.TextBox1.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.TextBox1.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.TextBox1.CanShrink = True
      Me.TextBox1.DistinctField = Nothing
      Me.TextBox1.Font = New System.Drawing.Font("Arial", 10.0!)
      Me.TextBox1.Location = CType(resources.GetObject("TextBox1.Location"), System.Drawing.PointF)
      Me.TextBox1.Name = "TextBox1"
      Me.TextBox1.OutputFormat = Nothing
      Me.TextBox1.Size = New System.Drawing.SizeF(0.6875!, 0.1875!)
      Me.TextBox1.Text = "TextBox1"
      '
      'TextBox2
      '
      Me.TextBox2.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.TextBox2.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.TextBox2.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.TextBox2.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.TextBox2.CanShrink = True
      Me.TextBox2.DistinctField = Nothing
      Me.TextBox2.Font = New System.Drawing.Font("Arial", 10.0!)
      Me.TextBox2.Location = CType(resources.GetObject("TextBox2.Location"), System.Drawing.PointF)
      Me.TextBox2.Name = "TextBox2"
      Me.TextBox2.OutputFormat = Nothing
      Me.TextBox2.Size = New System.Drawing.SizeF(0.6875!, 0.1875!)
      Me.TextBox2.Text = "TextBox2"
      '
      'TextBox3
      '
      Me.TextBox3.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.TextBox3.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.TextBox3.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.TextBox3.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.TextBox3.CanShrink = True
      Me.TextBox3.DistinctField = Nothing
      Me.TextBox3.Font = New System.Drawing.Font("Arial", 10.0!)
      Me.TextBox3.Location = CType(resources.GetObject("TextBox3.Location"), System.Drawing.PointF)
      Me.TextBox3.Name = "TextBox3"
      Me.TextBox3.OutputFormat = Nothing
      Me.TextBox3.Size = New System.Drawing.SizeF(0.6875!, 0.1875!)
      Me.TextBox3.Text = "TextBox3"
      '
      'TextBox4
      '
      Me.TextBox4.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.TextBox4.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.TextBox4.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.TextBox4.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.TextBox4.CanShrink = True
      Me.TextBox4.DistinctField = Nothing
      Me.TextBox4.Font = New System.Drawing.Font("Arial", 10.0!)
      Me.TextBox4.Location = CType(resources.GetObject("TextBox4.Location"), System.Drawing.PointF)
      Me.TextBox4.Name = "TextBox4"
      Me.TextBox4.OutputFormat = Nothing
      Me.TextBox4.Size = New System.Drawing.SizeF(0.6875!, 0.1875!)
      Me.TextBox4.Text = "TextBox4"
      '
      'TextBox5
      '
      Me.TextBox5.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.TextBox5.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.TextBox5.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.TextBox5.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.TextBox5.CanShrink = True
      Me.TextBox5.DistinctField = Nothing
      Me.TextBox5.Font = New System.Drawing.Font("Arial", 10.0!)
      Me.TextBox5.Location = CType(resources.GetObject("TextBox5.Location"), System.Drawing.PointF)
      Me.TextBox5.Name = "TextBox5"
      Me.TextBox5.OutputFormat = Nothing
      Me.TextBox5.Size = New System.Drawing.SizeF(0.6875!, 0.1875!)
      Me.TextBox5.Text = "TextBox5"
      '
      'TextBox6
      '
      Me.TextBox6.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.TextBox6.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.TextBox6.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.TextBox6.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.TextBox6.CanShrink = True
      Me.TextBox6.DistinctField = Nothing
      Me.TextBox6.Font = New System.Drawing.Font("Arial", 10.0!)
      Me.TextBox6.Location = CType(resources.GetObject("TextBox6.Location"), System.Drawing.PointF)
      Me.TextBox6.Name = "TextBox6"
      Me.TextBox6.OutputFormat = Nothing
      Me.TextBox6.Size = New System.Drawing.SizeF(0.6875!, 0.1875!)
      Me.TextBox6.Text = "TextBox6"
      '
      'TextBox7
      '
      Me.TextBox7.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.TextBox7.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.TextBox7.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.TextBox7.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.TextBox7.CanShrink = True
      Me.TextBox7.DistinctField = Nothing
      Me.TextBox7.Font = New System.Drawing.Font("Arial", 10.0!)
      Me.TextBox7.Location = CType(resources.GetObject("TextBox7.Location"), System.Drawing.PointF)
      Me.TextBox7.Name = "TextBox7"
      Me.TextBox7.OutputFormat = Nothing
      Me.TextBox7.Size = New System.Drawing.SizeF(0.6875!, 0.1875!)
      Me.TextBox7.Text = "TextBox7"
      '
      'PageFooter1
      '
      Me.PageFooter1.CanShrink = True
      Me.PageFooter1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.lblCopyright})
      Me.PageFooter1.Height = 0.2604167!
      Me.PageFooter1.Name = "PageFooter1"
      '
      'lblCopyright
      '
      Me.lblCopyright.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
      Me.lblCopyright.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.lblCopyright.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.lblCopyright.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.lblCopyright.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.lblCopyright.Font = New System.Drawing.Font("Arial", 6.0!)
      Me.lblCopyright.ForeColor = System.Drawing.Color.DimGray
      Me.lblCopyright.HyperLink = Nothing
      Me.lblCopyright.Location = CType(resources.GetObject("lblCopyright.Location"), System.Drawing.PointF)
      Me.lblCopyright.Name = "lblCopyright"
      Me.lblCopyright.Size = New System.Drawing.SizeF(6.25!, 0.125!)
      Me.lblCopyright.Text = "Absolute Media Library® / ©Copyright Privitra Systems"
      '
      'GroupHeader1
      '
      Me.GroupHeader1.BackColor = System.Drawing.Color.Gainsboro
      Me.GroupHeader1.CanShrink = True
      Me.GroupHeader1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.lineHeader, Me.Label7, Me.Label2, Me.Label3, Me.Label4, Me.Label5, Me.Label6, Me.Label1})
      Me.GroupHeader1.Height = 0.4375!
      Me.GroupHeader1.Name = "GroupHeader1"
      Me.GroupHeader1.RepeatStyle = DataDynamics.ActiveReports.RepeatStyle.OnPage
      '
      'lineHeader
      '
      Me.lineHeader.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.lineHeader.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.lineHeader.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.lineHeader.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.lineHeader.LineWeight = 1.0!
      Me.lineHeader.Name = "lineHeader"
      Me.lineHeader.X1 = 0.0!
      Me.lineHeader.X2 = 1.0!
      Me.lineHeader.Y1 = 0.2!
      Me.lineHeader.Y2 = 0.2!
      '
      'GroupFooter1
      '
      Me.GroupFooter1.BackColor = System.Drawing.Color.Gainsboro
      Me.GroupFooter1.CanShrink = True
      Me.GroupFooter1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.lineFooter, Me.txtEndOfList})
      Me.GroupFooter1.Height = 0.3541667!
      Me.GroupFooter1.Name = "GroupFooter1"
      '
      'lineFooter
      '
      Me.lineFooter.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.lineFooter.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.lineFooter.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.lineFooter.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.lineFooter.LineWeight = 1.0!
      Me.lineFooter.Name = "lineFooter"
      Me.lineFooter.X1 = 0.0!
      Me.lineFooter.X2 = 1.0!
      Me.lineFooter.Y1 = 0.0!
      Me.lineFooter.Y2 = 0.0!
      '
      'txtEndOfList
      '
      Me.txtEndOfList.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
      Me.txtEndOfList.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.txtEndOfList.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.txtEndOfList.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.txtEndOfList.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.txtEndOfList.CanShrink = True
      Me.txtEndOfList.DistinctField = Nothing
      Me.txtEndOfList.Font = New System.Drawing.Font("Arial", 10.0!)
      Me.txtEndOfList.Location = CType(resources.GetObject("txtEndOfList.Location"), System.Drawing.PointF)
      Me.txtEndOfList.Name = "txtEndOfList"
      Me.txtEndOfList.OutputFormat = Nothing
      Me.txtEndOfList.Size = New System.Drawing.SizeF(1.9375!, 0.18!)
      Me.txtEndOfList.Text = "End of List"
      '
      'Label7
      '
      Me.Label7.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.Label7.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.Label7.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.Label7.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.Label7.CanShrink = True
      Me.Label7.DistinctField = Nothing
      Me.Label7.Font = New System.Drawing.Font("Arial", 10.0!)
      Me.Label7.Location = CType(resources.GetObject("Label7.Location"), System.Drawing.PointF)
      Me.Label7.Name = "Label7"
      Me.Label7.OutputFormat = Nothing
      Me.Label7.Size = New System.Drawing.SizeF(0.6875!, 0.1875!)
      Me.Label7.Text = "Label7"
      '
      'Label2
      '
      Me.Label2.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.Label2.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.Label2.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.Label2.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.Label2.CanShrink = True
      Me.Label2.DistinctField = Nothing
      Me.Label2.Font = New System.Drawing.Font("Arial", 10.0!)
      Me.Label2.Location = CType(resources.GetObject("Label2.Location"), System.Drawing.PointF)
      Me.Label2.Name = "Label2"
      Me.Label2.OutputFormat = Nothing
      Me.Label2.Size = New System.Drawing.SizeF(0.6875!, 0.1875!)
      Me.Label2.Text = "Label2"
      '
      'Label3
      '
      Me.Label3.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.Label3.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.Label3.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.Label3.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.Label3.CanShrink = True
      Me.Label3.DistinctField = Nothing
      Me.Label3.Font = New System.Drawing.Font("Arial", 10.0!)
      Me.Label3.Location = CType(resources.GetObject("Label3.Location"), System.Drawing.PointF)
      Me.Label3.Name = "Label3"
      Me.Label3.OutputFormat = Nothing
      Me.Label3.Size = New System.Drawing.SizeF(0.6875!, 0.1875!)
      Me.Label3.Text = "Label3"
      '
      'Label4
      '
      Me.Label4.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.Label4.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.Label4.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.Label4.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.Label4.CanShrink = True
      Me.Label4.DistinctField = Nothing
      Me.Label4.Font = New System.Drawing.Font("Arial", 10.0!)
      Me.Label4.Location = CType(resources.GetObject("Label4.Location"), System.Drawing.PointF)
      Me.Label4.Name = "Label4"
      Me.Label4.OutputFormat = Nothing
      Me.Label4.Size = New System.Drawing.SizeF(0.6875!, 0.1875!)
      Me.Label4.Text = "Label4"
      '
      'Label5
      '
      Me.Label5.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.Label5.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.Label5.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.Label5.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.Label5.CanShrink = True
      Me.Label5.DistinctField = Nothing
      Me.Label5.Font = New System.Drawing.Font("Arial", 10.0!)
      Me.Label5.Location = CType(resources.GetObject("Label5.Location"), System.Drawing.PointF)
      Me.Label5.Name = "Label5"
      Me.Label5.OutputFormat = Nothing
      Me.Label5.Size = New System.Drawing.SizeF(0.6875!, 0.1875!)
      Me.Label5.Text = "Label5"
      '
      'Label6
      '
      Me.Label6.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.Label6.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.Label6.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.Label6.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.Label6.CanShrink = True
      Me.Label6.DistinctField = Nothing
      Me.Label6.Font = New System.Drawing.Font("Arial", 10.0!)
      Me.Label6.Location = CType(resources.GetObject("Label6.Location"), System.Drawing.PointF)
      Me.Label6.Name = "Label6"
      Me.Label6.OutputFormat = Nothing
      Me.Label6.Size = New System.Drawing.SizeF(0.6875!, 0.1875!)
      Me.Label6.Text = "Label6"
      '
      'Label1
      '
      Me.Label1.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.Label1.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.Label1.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.Label1.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.Label1.CanShrink = True
      Me.Label1.DistinctField = Nothing
      Me.Label1.Font = New System.Drawing.Font("Arial", 10.0!)
      Me.Label1.Location = CType(resources.GetObject("Label1.Location"), System.Drawing.PointF)
      Me.Label1.Name = "Label1"
      Me.Label1.OutputFormat = Nothing
      Me.Label1.Size = New System.Drawing.SizeF(0.6875!, 0.1875!)
      Me.Label1.Text = "Label1"
      '
      'lblPageTitle
      '
      Me.lblPageTitle.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
      Me.lblPageTitle.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.lblPageTitle.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.lblPageTitle.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.lblPageTitle.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.lblPageTitle.CanShrink = True
      Me.lblPageTitle.DistinctField = Nothing
      Me.lblPageTitle.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
      Me.lblPageTitle.ForeColor = System.Drawing.Color.Blue
      Me.lblPageTitle.Location = CType(resources.GetObject("lblPageTitle.Location"), System.Drawing.PointF)
      Me.lblPageTitle.Name = "lblPageTitle"
      Me.lblPageTitle.OutputFormat = Nothing
      Me.lblPageTitle.Size = New System.Drawing.SizeF(2.0625!, 0.1875!)
      Me.lblPageTitle.Text = "lblPageTitle"
      '
      'ARMediaList
      '
      Me.PageSettings.PaperHeight = 11.0!
      Me.PageSettings.PaperWidth = 8.5!
      Me.Sections.Add(Me.PageHeader1)
      Me.Sections.Add(Me.GroupHeader1)
      Me.Sections.Add(Me.Detail1)
      Me.Sections.Add(Me.GroupFooter1)
      Me.Sections.Add(Me.PageFooter1)
      CType(Me.TextBox1, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.TextBox2, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.TextBox3, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.TextBox4, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.TextBox5, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.TextBox6, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.TextBox7, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.lblCopyright, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.txtEndOfList, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.Label7, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.Label6, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.lblPageTitle, System.ComponentModel.ISupportInitialize).EndInit()

   End Sub
   Friend WithEvents lblCopyright As DataDynamics.ActiveReports.Label
   Friend WithEvents GroupHeader1 As DataDynamics.ActiveReports.GroupHeader
   Friend WithEvents GroupFooter1 As DataDynamics.ActiveReports.GroupFooter
   Friend WithEvents lineHeader As DataDynamics.ActiveReports.Line
   Friend WithEvents lineFooter As DataDynamics.ActiveReports.Line
   Friend WithEvents txtEndOfList As DataDynamics.ActiveReports.TextBox
   Friend WithEvents TextBox1 As DataDynamics.ActiveReports.TextBox
   Friend WithEvents TextBox2 As DataDynamics.ActiveReports.TextBox
   Friend WithEvents TextBox3 As DataDynamics.ActiveReports.TextBox
   Friend WithEvents TextBox4 As DataDynamics.ActiveReports.TextBox
   Friend WithEvents TextBox5 As DataDynamics.ActiveReports.TextBox
   Friend WithEvents TextBox6 As DataDynamics.ActiveReports.TextBox
   Friend WithEvents TextBox7 As DataDynamics.ActiveReports.TextBox
   Friend WithEvents Label7 As DataDynamics.ActiveReports.TextBox
   Friend WithEvents Label2 As DataDynamics.ActiveReports.TextBox
   Friend WithEvents Label3 As DataDynamics.ActiveReports.TextBox
   Friend WithEvents Label4 As DataDynamics.ActiveReports.TextBox
   Friend WithEvents Label5 As DataDynamics.ActiveReports.TextBox
   Friend WithEvents Label6 As DataDynamics.ActiveReports.TextBox
   Friend WithEvents Label1 As DataDynamics.ActiveReports.TextBox
   Friend WithEvents lblPageTitle As DataDynamics.ActiveReports.TextBox
End Class
