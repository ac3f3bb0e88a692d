<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class arInventory
    Inherits DataDynamics.ActiveReports.ActiveReport3

    'Required by the ActiveReports Designer
    Private components As System.ComponentModel.IContainer

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private WithEvents PageHeader1 As DataDynamics.ActiveReports.PageHeader
    Private WithEvents Detail1 As DataDynamics.ActiveReports.Detail
    Private WithEvents PageFooter1 As DataDynamics.ActiveReports.PageFooter
    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer. 
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(arInventory))
        Me.PageHeader1 = New DataDynamics.ActiveReports.PageHeader
        Me.lblPageTitle = New DataDynamics.ActiveReports.Label
        Me.Detail1 = New DataDynamics.ActiveReports.Detail
        Me.txtTotalValue = New DataDynamics.ActiveReports.TextBox
        Me.txtAvgValue = New DataDynamics.ActiveReports.TextBox
        Me.txtOnLoan = New DataDynamics.ActiveReports.TextBox
        Me.txtTitles = New DataDynamics.ActiveReports.TextBox
        Me.txtIGROUP = New DataDynamics.ActiveReports.TextBox
        Me.PageFooter1 = New DataDynamics.ActiveReports.PageFooter
        Me.lblCopyright = New DataDynamics.ActiveReports.Label
        Me.GroupHeader1 = New DataDynamics.ActiveReports.GroupHeader
        Me.lblIGROUP = New DataDynamics.ActiveReports.Label
        Me.lineHeader = New DataDynamics.ActiveReports.Line
        Me.lblTitles = New DataDynamics.ActiveReports.Label
        Me.lblOnLoan = New DataDynamics.ActiveReports.Label
        Me.lblAvgValue = New DataDynamics.ActiveReports.Label
        Me.lblTotalValue = New DataDynamics.ActiveReports.Label
        Me.GroupFooter1 = New DataDynamics.ActiveReports.GroupFooter
        Me.lineFooter = New DataDynamics.ActiveReports.Line
        Me.txtTotalValueT = New DataDynamics.ActiveReports.TextBox
        Me.txtAvgValueT = New DataDynamics.ActiveReports.TextBox
        Me.txtOnLoanT = New DataDynamics.ActiveReports.TextBox
        Me.txtTitlesT = New DataDynamics.ActiveReports.TextBox
        Me.TextBox5 = New DataDynamics.ActiveReports.TextBox
        CType(Me.lblPageTitle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotalValue, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAvgValue, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOnLoan, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTitles, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIGROUP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblCopyright, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblIGROUP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblTitles, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblOnLoan, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblAvgValue, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblTotalValue, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotalValueT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAvgValueT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOnLoanT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTitlesT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader1
        '
        Me.PageHeader1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.lblPageTitle})
        Me.PageHeader1.Height = 0.375!
        Me.PageHeader1.Name = "PageHeader1"
        '
        'lblPageTitle
        '
        Me.lblPageTitle.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.lblPageTitle.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblPageTitle.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblPageTitle.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblPageTitle.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblPageTitle.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblPageTitle.ForeColor = System.Drawing.Color.MediumBlue
        Me.lblPageTitle.HyperLink = Nothing
        Me.lblPageTitle.Location = CType(resources.GetObject("lblPageTitle.Location"), System.Drawing.PointF)
        Me.lblPageTitle.Name = "lblPageTitle"
        Me.lblPageTitle.Size = New System.Drawing.SizeF(5.9375!, 0.25!)
        Me.lblPageTitle.Text = "lblPageTitle"
        '
        'Detail1
        '
        Me.Detail1.CanShrink = True
        Me.Detail1.ColumnSpacing = 0.0!
        Me.Detail1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtTotalValue, Me.txtAvgValue, Me.txtOnLoan, Me.txtTitles, Me.txtIGROUP})
        Me.Detail1.Height = 0.7708333!
        Me.Detail1.Name = "Detail1"
        '
        'txtTotalValue
        '
        Me.txtTotalValue.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
        Me.txtTotalValue.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtTotalValue.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtTotalValue.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtTotalValue.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtTotalValue.DataField = "Total Value"
        Me.txtTotalValue.DistinctField = Nothing
        Me.txtTotalValue.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.txtTotalValue.Location = CType(resources.GetObject("txtTotalValue.Location"), System.Drawing.PointF)
        Me.txtTotalValue.Name = "txtTotalValue"
        Me.txtTotalValue.OutputFormat = "$#,##0.00"
        Me.txtTotalValue.Size = New System.Drawing.SizeF(0.9375!, 0.1875!)
        Me.txtTotalValue.Text = "txtTotalValue"
        '
        'txtAvgValue
        '
        Me.txtAvgValue.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
        Me.txtAvgValue.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtAvgValue.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtAvgValue.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtAvgValue.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtAvgValue.DataField = "Avg Value"
        Me.txtAvgValue.DistinctField = Nothing
        Me.txtAvgValue.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.txtAvgValue.Location = CType(resources.GetObject("txtAvgValue.Location"), System.Drawing.PointF)
        Me.txtAvgValue.Name = "txtAvgValue"
        Me.txtAvgValue.OutputFormat = "$#,##0.00"
        Me.txtAvgValue.Size = New System.Drawing.SizeF(0.9375!, 0.1875!)
        Me.txtAvgValue.Text = "txtAvgValue"
        '
        'txtOnLoan
        '
        Me.txtOnLoan.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
        Me.txtOnLoan.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtOnLoan.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtOnLoan.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtOnLoan.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtOnLoan.DataField = "On Loan"
        Me.txtOnLoan.DistinctField = Nothing
        Me.txtOnLoan.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.txtOnLoan.Location = CType(resources.GetObject("txtOnLoan.Location"), System.Drawing.PointF)
        Me.txtOnLoan.Name = "txtOnLoan"
        Me.txtOnLoan.OutputFormat = Nothing
        Me.txtOnLoan.Size = New System.Drawing.SizeF(0.9375!, 0.1875!)
        Me.txtOnLoan.Text = "txtOnLoan"
        '
        'txtTitles
        '
        Me.txtTitles.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
        Me.txtTitles.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtTitles.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtTitles.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtTitles.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtTitles.DataField = "Titles"
        Me.txtTitles.DistinctField = Nothing
        Me.txtTitles.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.txtTitles.Location = CType(resources.GetObject("txtTitles.Location"), System.Drawing.PointF)
        Me.txtTitles.Name = "txtTitles"
        Me.txtTitles.OutputFormat = Nothing
        Me.txtTitles.Size = New System.Drawing.SizeF(0.9375!, 0.1875!)
        Me.txtTitles.Text = "txtTitles"
        '
        'txtIGROUP
        '
        Me.txtIGROUP.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtIGROUP.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtIGROUP.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtIGROUP.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtIGROUP.DataField = "IGROUP"
        Me.txtIGROUP.DistinctField = Nothing
        Me.txtIGROUP.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.txtIGROUP.Location = CType(resources.GetObject("txtIGROUP.Location"), System.Drawing.PointF)
        Me.txtIGROUP.MultiLine = False
        Me.txtIGROUP.Name = "txtIGROUP"
        Me.txtIGROUP.OutputFormat = Nothing
        Me.txtIGROUP.Size = New System.Drawing.SizeF(2.3125!, 0.1875!)
        Me.txtIGROUP.Text = "txtIGROUP"
        Me.txtIGROUP.WordWrap = False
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
        Me.GroupHeader1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.lblIGROUP, Me.lineHeader, Me.lblTitles, Me.lblOnLoan, Me.lblAvgValue, Me.lblTotalValue})
        Me.GroupHeader1.Height = 0.3125!
        Me.GroupHeader1.Name = "GroupHeader1"
        Me.GroupHeader1.RepeatStyle = DataDynamics.ActiveReports.RepeatStyle.OnPage
        '
        'lblIGROUP
        '
        Me.lblIGROUP.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblIGROUP.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblIGROUP.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblIGROUP.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblIGROUP.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblIGROUP.HyperLink = Nothing
        Me.lblIGROUP.Location = CType(resources.GetObject("lblIGROUP.Location"), System.Drawing.PointF)
        Me.lblIGROUP.Name = "lblIGROUP"
        Me.lblIGROUP.Size = New System.Drawing.SizeF(2.3125!, 0.1875!)
        Me.lblIGROUP.Text = "lblIGROUP"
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
        'lblTitles
        '
        Me.lblTitles.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
        Me.lblTitles.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblTitles.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblTitles.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblTitles.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblTitles.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblTitles.HyperLink = Nothing
        Me.lblTitles.Location = CType(resources.GetObject("lblTitles.Location"), System.Drawing.PointF)
        Me.lblTitles.Name = "lblTitles"
        Me.lblTitles.Size = New System.Drawing.SizeF(0.9375!, 0.1875!)
        Me.lblTitles.Text = "Titles"
        '
        'lblOnLoan
        '
        Me.lblOnLoan.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
        Me.lblOnLoan.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblOnLoan.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblOnLoan.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblOnLoan.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblOnLoan.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblOnLoan.HyperLink = Nothing
        Me.lblOnLoan.Location = CType(resources.GetObject("lblOnLoan.Location"), System.Drawing.PointF)
        Me.lblOnLoan.Name = "lblOnLoan"
        Me.lblOnLoan.Size = New System.Drawing.SizeF(0.9375!, 0.1875!)
        Me.lblOnLoan.Text = "On Loan"
        '
        'lblAvgValue
        '
        Me.lblAvgValue.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
        Me.lblAvgValue.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblAvgValue.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblAvgValue.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblAvgValue.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblAvgValue.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblAvgValue.HyperLink = Nothing
        Me.lblAvgValue.Location = CType(resources.GetObject("lblAvgValue.Location"), System.Drawing.PointF)
        Me.lblAvgValue.Name = "lblAvgValue"
        Me.lblAvgValue.Size = New System.Drawing.SizeF(0.9375!, 0.1875!)
        Me.lblAvgValue.Text = "Avg. Value"
        '
        'lblTotalValue
        '
        Me.lblTotalValue.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
        Me.lblTotalValue.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblTotalValue.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblTotalValue.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblTotalValue.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblTotalValue.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblTotalValue.HyperLink = Nothing
        Me.lblTotalValue.Location = CType(resources.GetObject("lblTotalValue.Location"), System.Drawing.PointF)
        Me.lblTotalValue.Name = "lblTotalValue"
        Me.lblTotalValue.Size = New System.Drawing.SizeF(0.9375!, 0.1875!)
        Me.lblTotalValue.Text = "Total Value"
        '
        'GroupFooter1
        '
        Me.GroupFooter1.BackColor = System.Drawing.Color.Gainsboro
        Me.GroupFooter1.CanShrink = True
        Me.GroupFooter1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.lineFooter, Me.txtTotalValueT, Me.txtAvgValueT, Me.txtOnLoanT, Me.txtTitlesT, Me.TextBox5})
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
        'txtTotalValueT
        '
        Me.txtTotalValueT.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
        Me.txtTotalValueT.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtTotalValueT.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtTotalValueT.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtTotalValueT.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtTotalValueT.DataField = "Total Value"
        Me.txtTotalValueT.DistinctField = Nothing
        Me.txtTotalValueT.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.txtTotalValueT.Location = CType(resources.GetObject("txtTotalValueT.Location"), System.Drawing.PointF)
        Me.txtTotalValueT.Name = "txtTotalValueT"
        Me.txtTotalValueT.OutputFormat = "$#,##0.00"
        Me.txtTotalValueT.Size = New System.Drawing.SizeF(0.9375!, 0.18!)
        Me.txtTotalValueT.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.All
        Me.txtTotalValueT.SummaryType = DataDynamics.ActiveReports.SummaryType.GrandTotal
        Me.txtTotalValueT.Text = "txtTotalValueT"
        '
        'txtAvgValueT
        '
        Me.txtAvgValueT.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
        Me.txtAvgValueT.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtAvgValueT.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtAvgValueT.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtAvgValueT.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtAvgValueT.DistinctField = Nothing
        Me.txtAvgValueT.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.txtAvgValueT.Location = CType(resources.GetObject("txtAvgValueT.Location"), System.Drawing.PointF)
        Me.txtAvgValueT.Name = "txtAvgValueT"
        Me.txtAvgValueT.OutputFormat = Nothing
        Me.txtAvgValueT.Size = New System.Drawing.SizeF(0.9375!, 0.18!)
        Me.txtAvgValueT.Text = "txtAvgValueT"
        '
        'txtOnLoanT
        '
        Me.txtOnLoanT.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
        Me.txtOnLoanT.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtOnLoanT.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtOnLoanT.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtOnLoanT.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtOnLoanT.DataField = "On Loan"
        Me.txtOnLoanT.DistinctField = Nothing
        Me.txtOnLoanT.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.txtOnLoanT.Location = CType(resources.GetObject("txtOnLoanT.Location"), System.Drawing.PointF)
        Me.txtOnLoanT.Name = "txtOnLoanT"
        Me.txtOnLoanT.OutputFormat = Nothing
        Me.txtOnLoanT.Size = New System.Drawing.SizeF(0.9375!, 0.18!)
        Me.txtOnLoanT.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.All
        Me.txtOnLoanT.SummaryType = DataDynamics.ActiveReports.SummaryType.GrandTotal
        Me.txtOnLoanT.Text = "txtOnLoanT"
        '
        'txtTitlesT
        '
        Me.txtTitlesT.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
        Me.txtTitlesT.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtTitlesT.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtTitlesT.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtTitlesT.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtTitlesT.DataField = "Titles"
        Me.txtTitlesT.DistinctField = Nothing
        Me.txtTitlesT.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.txtTitlesT.Location = CType(resources.GetObject("txtTitlesT.Location"), System.Drawing.PointF)
        Me.txtTitlesT.Name = "txtTitlesT"
        Me.txtTitlesT.OutputFormat = Nothing
        Me.txtTitlesT.Size = New System.Drawing.SizeF(0.9375!, 0.18!)
        Me.txtTitlesT.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.All
        Me.txtTitlesT.SummaryType = DataDynamics.ActiveReports.SummaryType.GrandTotal
        Me.txtTitlesT.Text = "txtTitlesT"
        '
        'TextBox5
        '
        Me.TextBox5.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.TextBox5.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.TextBox5.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.TextBox5.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.TextBox5.DistinctField = Nothing
        Me.TextBox5.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.TextBox5.Location = CType(resources.GetObject("TextBox5.Location"), System.Drawing.PointF)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.OutputFormat = Nothing
        Me.TextBox5.Size = New System.Drawing.SizeF(1.9375!, 0.18!)
        Me.TextBox5.Text = "Total"
        '
        'arInventory
        '
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.Sections.Add(Me.PageHeader1)
        Me.Sections.Add(Me.GroupHeader1)
        Me.Sections.Add(Me.Detail1)
        Me.Sections.Add(Me.GroupFooter1)
        Me.Sections.Add(Me.PageFooter1)
        CType(Me.lblPageTitle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotalValue, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAvgValue, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOnLoan, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTitles, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIGROUP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblCopyright, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblIGROUP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblTitles, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblOnLoan, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblAvgValue, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblTotalValue, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotalValueT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAvgValueT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOnLoanT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTitlesT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox5, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents lblPageTitle As DataDynamics.ActiveReports.Label
    Friend WithEvents lblCopyright As DataDynamics.ActiveReports.Label
    Friend WithEvents GroupHeader1 As DataDynamics.ActiveReports.GroupHeader
    Friend WithEvents GroupFooter1 As DataDynamics.ActiveReports.GroupFooter
    Friend WithEvents lblIGROUP As DataDynamics.ActiveReports.Label
    Friend WithEvents lineHeader As DataDynamics.ActiveReports.Line
    Friend WithEvents lineFooter As DataDynamics.ActiveReports.Line
    Friend WithEvents lblTitles As DataDynamics.ActiveReports.Label
    Friend WithEvents lblOnLoan As DataDynamics.ActiveReports.Label
    Friend WithEvents lblAvgValue As DataDynamics.ActiveReports.Label
    Friend WithEvents lblTotalValue As DataDynamics.ActiveReports.Label
    Friend WithEvents txtTotalValue As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAvgValue As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtOnLoan As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTitles As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtIGROUP As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTotalValueT As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAvgValueT As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtOnLoanT As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTitlesT As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox5 As DataDynamics.ActiveReports.TextBox
End Class
