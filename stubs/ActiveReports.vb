' Stand-in for the ActiveReports report engine (namespace DataDynamics.ActiveReports), which can't be
' had here. It gives the report base class ActiveReport3 with the sections, controls, fields and page
' settings that the program's report designers and their code use. Run raises ReportStart,
' DataInitialize, then FetchData until EOF, fills each TextBox from the field its DataField names or
' from its summary, raises each section's Format and lays the sections out into the pages of Document
' (ReportDocument.vb); the Viewer (ReportViewer.vb) shows them. Every measure is in inches.

Namespace DataDynamics.ActiveReports

    Public Enum TextAlignment
        Left
        Right
        Center
    End Enum

    ''' <summary>The designers set every border to None, so borders are never drawn.</summary>
    Public Enum BorderLineStyle
        None
    End Enum

    ''' <summary>OnPage repeats a group header at the top of every page while its group runs.</summary>
    Public Enum RepeatStyle
        None
        OnPage
    End Enum

    ''' <summary>GrandTotal sums the box's DataField over the rows laid out so far.</summary>
    Public Enum SummaryType
        None
        GrandTotal
    End Enum

    ''' <summary>Kept as set; a GrandTotal is always a running sum here, so All is what it does.</summary>
    Public Enum SummaryRunning
        None
        All
    End Enum

    Public Class Border
        Public Property TopStyle As BorderLineStyle
        Public Property BottomStyle As BorderLineStyle
        Public Property LeftStyle As BorderLineStyle
        Public Property RightStyle As BorderLineStyle
    End Class

    ''' <summary>A control placed in a section, at Location (from the section's top left) with Size.</summary>
    Public MustInherit Class ARControl
        Implements System.ComponentModel.ISupportInitialize

        Public Property Name As String
        Public Property Visible As Boolean = True
        Public ReadOnly Property Border As New Border
        Public Overridable Property Location As PointF
        Public Overridable Property Size As SizeF

        Public Property Left As Single
            Get
                Return Location.X
            End Get
            Set(ByVal value As Single)
                Location = New PointF(value, Location.Y)
            End Set
        End Property

        Public Property Top As Single
            Get
                Return Location.Y
            End Get
            Set(ByVal value As Single)
                Location = New PointF(Location.X, value)
            End Set
        End Property

        Public Property Width As Single
            Get
                Return Size.Width
            End Get
            Set(ByVal value As Single)
                Size = New SizeF(value, Size.Height)
            End Set
        End Property

        Public Property Height As Single
            Get
                Return Size.Height
            End Get
            Set(ByVal value As Single)
                Size = New SizeF(Size.Width, value)
            End Set
        End Property

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>Text drawn in the control's box with its font, colour and alignment.</summary>
    Public MustInherit Class TextControl
        Inherits ARControl

        Public Property Text As String = ""
        Public Property Font As Font = New Font("Arial", 10.0F)
        Public Property ForeColor As Color = Color.Black
        Public Property Alignment As TextAlignment = TextAlignment.Left
    End Class

    Public Class Label
        Inherits TextControl

        Public Property HyperLink As String
    End Class

    ''' <summary>
    ''' Shows the value of the field its DataField names (or its summary), formatted by OutputFormat;
    ''' with no DataField it shows its Text. CanGrow lets the box grow to its wrapped text; CanShrink
    ''' lets an empty box take no height. WordWrap False keeps the text on one line, MultiLine False
    ''' shows its line breaks as spaces.
    ''' </summary>
    Public Class TextBox
        Inherits TextControl

        Public Property DataField As String = ""
        Public Property DistinctField As String
        Public Property OutputFormat As String
        Public Property SummaryType As SummaryType = SummaryType.None
        Public Property SummaryRunning As SummaryRunning = SummaryRunning.None
        Public Property CanGrow As Boolean = True
        Public Property CanShrink As Boolean
        Public Property WordWrap As Boolean = True
        Public Property MultiLine As Boolean = True
        ''' <summary>The value last shown, before formatting.</summary>
        Friend Property Value As Object
    End Class

    ''' <summary>A line from (X1, Y1) to (X2, Y2); Left and Width move and stretch it.</summary>
    Public Class Line
        Inherits ARControl

        Public Property X1 As Single
        Public Property Y1 As Single
        Public Property X2 As Single
        Public Property Y2 As Single
        Public Property LineWeight As Single = 1.0F

        Public Overrides Property Location As PointF
            Get
                Return New PointF(Math.Min(X1, X2), Math.Min(Y1, Y2))
            End Get
            Set(ByVal value As PointF)
                Dim dx As Single = value.X - Math.Min(X1, X2)
                Dim dy As Single = value.Y - Math.Min(Y1, Y2)
                X1 += dx : X2 += dx
                Y1 += dy : Y2 += dy
            End Set
        End Property

        Public Overrides Property Size As SizeF
            Get
                Return New SizeF(Math.Abs(X2 - X1), Math.Abs(Y2 - Y1))
            End Get
            Set(ByVal value As SizeF)
                X2 = X1 + value.Width
                Y2 = Y1 + value.Height
            End Set
        End Property
    End Class

    Public Class ControlCollection
        Inherits System.Collections.ObjectModel.Collection(Of ARControl)

        Public Sub AddRange(ByVal controls() As ARControl)
            For Each c As ARControl In controls
                Add(c)
            Next
        End Sub
    End Class

    ''' <summary>
    ''' A band of the report. Format is raised each time the section is laid out, after its text
    ''' boxes got their values. CanShrink makes it only as tall as its visible controls.
    ''' </summary>
    Public MustInherit Class Section
        Public Property Name As String
        Public Property Height As Single
        Public Property CanShrink As Boolean
        Public Property BackColor As Color = Color.Transparent
        Public ReadOnly Property Controls As New ControlCollection

        Public Event Format As EventHandler

        Friend Sub RaiseFormat()
            RaiseEvent Format(Me, EventArgs.Empty)
        End Sub
    End Class

    Public Class PageHeader
        Inherits Section
    End Class

    Public Class PageFooter
        Inherits Section
    End Class

    ''' <summary>Opens the report's single group: laid out before the first row, repeated as set.</summary>
    Public Class GroupHeader
        Inherits Section

        Public Property RepeatStyle As RepeatStyle = RepeatStyle.None
    End Class

    ''' <summary>Closes the group after the last row.</summary>
    Public Class GroupFooter
        Inherits Section
    End Class

    ''' <summary>
    ''' Laid out once per row. With ColumnCount above 1 the rows go across the page first, in
    ''' columns of equal width with ColumnSpacing between them.
    ''' </summary>
    Public Class Detail
        Inherits Section

        Public Property ColumnCount As Integer = 1
        Public Property ColumnSpacing As Single
    End Class

    Public Class SectionCollection
        Inherits System.Collections.ObjectModel.Collection(Of Section)
    End Class

    Public Class Field
        Public Property Name As String
        Public Property Value As Object
    End Class

    ''' <summary>Unbound fields, added by name in DataInitialize and filled in FetchData.</summary>
    Public Class FieldCollection
        Inherits System.Collections.ObjectModel.KeyedCollection(Of String, Field)

        Protected Overrides Function GetKeyForItem(ByVal item As Field) As String
            Return item.Name
        End Function

        Public Overloads Sub Add(ByVal name As String)
            If Not Contains(name) Then Add(New Field With {.Name = name})
        End Sub
    End Class

    Public Class Margins
        Public Property Top As Single = 1.0F
        Public Property Bottom As Single = 1.0F
        Public Property Left As Single = 1.0F
        Public Property Right As Single = 1.0F
    End Class

    ''' <summary>
    ''' Paper size and margins. Landscape swaps the paper's width and height; the margins stay those
    ''' of the page as it is read. Gutter is added to the left margin.
    ''' </summary>
    Public Class PageSettings
        Public Property PaperWidth As Single = 8.5F
        Public Property PaperHeight As Single = 11.0F
        Public Property Gutter As Single
        Public Property Orientation As Global.DataDynamics.ActiveReports.Document.PageOrientation = Global.DataDynamics.ActiveReports.Document.PageOrientation.Portrait
        Public ReadOnly Property Margins As New Margins
    End Class

    ''' <summary>Reads a PointF from its text form "x, y" (inches).</summary>
    Friend Class PointFConverter
        Inherits System.ComponentModel.TypeConverter

        Public Overrides Function CanConvertFrom(ByVal context As System.ComponentModel.ITypeDescriptorContext, ByVal sourceType As Type) As Boolean
            Return sourceType Is GetType(String) OrElse MyBase.CanConvertFrom(context, sourceType)
        End Function

        Public Overrides Function ConvertFrom(ByVal context As System.ComponentModel.ITypeDescriptorContext, ByVal culture As System.Globalization.CultureInfo, ByVal value As Object) As Object
            If TypeOf value Is String Then
                If culture Is Nothing Then culture = System.Globalization.CultureInfo.CurrentCulture
                Dim parts() As String = DirectCast(value, String).Split(culture.TextInfo.ListSeparator(0))
                Return New PointF(Single.Parse(parts(0).Trim(), culture), Single.Parse(parts(1).Trim(), culture))
            End If
            Return MyBase.ConvertFrom(context, culture, value)
        End Function
    End Class

    ''' <summary>The report: sections in Sections, data through Fields and FetchData, output in Document.</summary>
    Public Class ActiveReport3
        Inherits System.ComponentModel.Component

        Public Class FetchEventArgs
            Inherits EventArgs

            ''' <summary>True (the default) ends the data; a handler sets False to hand over a row.</summary>
            Public Property EOF As Boolean = True
        End Class

        ''' <summary>
        ''' The report designers read their controls' locations from .resx entries written as text,
        ''' such as "1.5, 0"; PointF has no converter of its own, so the engine registers one before
        ''' any report is built.
        ''' </summary>
        Shared Sub New()
            System.ComponentModel.TypeDescriptor.AddAttributes(GetType(PointF), New System.ComponentModel.TypeConverterAttribute(GetType(PointFConverter)))
        End Sub

        Public Event ReportStart As EventHandler
        Public Event DataInitialize As EventHandler
        Public Event FetchData(ByVal sender As Object, ByVal eArgs As FetchEventArgs)

        Public ReadOnly Property PageSettings As New PageSettings
        Public ReadOnly Property Sections As New SectionCollection
        Public ReadOnly Property Fields As New FieldCollection
        ''' <summary>Width of the printable area that the sections span.</summary>
        Public Property PrintWidth As Single = 6.5F
        Private mDocument As New Global.DataDynamics.ActiveReports.Document.Document

        ''' <summary>The pages of the last Run.</summary>
        Public ReadOnly Property Document As Global.DataDynamics.ActiveReports.Document.Document
            Get
                Return mDocument
            End Get
        End Property

        Private mCancelled As Boolean
        Private mMeasure As Graphics
        Private mPage As Global.DataDynamics.ActiveReports.Document.Page
        ' Number of background fills at the head of the page's items.
        Private mFills As Integer
        Private mPageW, mPageH, mLeft, mTop, mBottom As Single
        ' Where the next section goes, the lowest it may end, and where the page's body began.
        Private mY, mBodyBottom, mBodyTop, mFooterH As Single
        ' Detail columns: the next column and the tallest detail of the row being filled.
        Private mCol As Integer
        Private mRowH As Single
        Private mGroupOpen As Boolean
        Private mSums As Dictionary(Of TextBox, Decimal)

        ''' <summary>Stops the run after the current FetchData; the pages laid out so far stay.</summary>
        Public Sub Cancel()
            mCancelled = True
        End Sub

        Public Sub Run()
            mCancelled = False
            Fields.Clear()
            mDocument = New Global.DataDynamics.ActiveReports.Document.Document

            RaiseEvent ReportStart(Me, EventArgs.Empty)
            RaiseEvent DataInitialize(Me, EventArgs.Empty)

            mSums = New Dictionary(Of TextBox, Decimal)
            For Each s As Section In Sections
                For Each c As ARControl In s.Controls
                    If TypeOf c Is TextBox AndAlso DirectCast(c, TextBox).SummaryType <> SummaryType.None Then mSums(DirectCast(c, TextBox)) = 0D
                Next
            Next

            Dim ps As PageSettings = PageSettings
            If ps.Orientation = Global.DataDynamics.ActiveReports.Document.PageOrientation.Landscape Then
                mPageW = ps.PaperHeight : mPageH = ps.PaperWidth
            Else
                mPageW = ps.PaperWidth : mPageH = ps.PaperHeight
            End If
            mLeft = ps.Margins.Left + ps.Gutter
            mTop = ps.Margins.Top
            mBottom = ps.Margins.Bottom

            Using bmp As New Bitmap(1, 1)
                mMeasure = Graphics.FromImage(bmp)
                Try
                    Dim eof As Boolean = Fetch()
                    mGroupOpen = False
                    StartPage()
                    If Not mCancelled Then
                        PlaceBody(FindSection(GetType(GroupHeader)))
                        mGroupOpen = True
                        Do Until eof OrElse mCancelled
                            For Each tb As TextBox In mSums.Keys.ToList()
                                If Fields.Contains(tb.DataField) AndAlso IsNumeric(Fields(tb.DataField).Value) Then mSums(tb) += CDec(Fields(tb.DataField).Value)
                            Next
                            PlaceBody(FindSection(GetType(Detail)))
                            eof = Fetch()
                        Loop
                        If Not mCancelled Then
                            PlaceBody(FindSection(GetType(GroupFooter)))
                            mGroupOpen = False
                        End If
                    End If
                    EndPage()
                Finally
                    mMeasure.Dispose()
                    mMeasure = Nothing
                End Try
            End Using
        End Sub

        Private Function Fetch() As Boolean
            Dim e As New FetchEventArgs
            RaiseEvent FetchData(Me, e)
            Return e.EOF
        End Function

        Private Function FindSection(ByVal t As Type) As Section
            For Each s As Section In Sections
                If s.GetType() Is t Then Return s
            Next
            Return Nothing
        End Function

        Private Sub StartPage()
            mPage = New Global.DataDynamics.ActiveReports.Document.Page(mPageW, mPageH)
            mFills = 0
            mY = mTop
            mCol = 0
            mRowH = 0
            Dim ph As Section = FindSection(GetType(PageHeader))
            If ph IsNot Nothing Then
                Dim heights(ph.Controls.Count - 1) As Single
                Dim h As Single = Prepare(ph, heights)
                Draw(ph, mLeft, mY, PrintWidth, h, heights)
                mY += h
            End If
            ' The footer's room is kept free from the start; it is laid out when the page ends.
            Dim pf As Section = FindSection(GetType(PageFooter))
            mFooterH = 0
            If pf IsNot Nothing Then
                Dim heights(pf.Controls.Count - 1) As Single
                mFooterH = Measure(pf, heights)
            End If
            mBodyBottom = mPageH - mBottom - mFooterH
            Dim gh As GroupHeader = DirectCast(FindSection(GetType(GroupHeader)), GroupHeader)
            If mGroupOpen AndAlso gh IsNot Nothing AndAlso gh.RepeatStyle = RepeatStyle.OnPage Then PlaceBody(gh, False)
            mBodyTop = mY
        End Sub

        Private Sub EndPage()
            FinishRow()
            Dim pf As Section = FindSection(GetType(PageFooter))
            If pf IsNot Nothing Then
                Dim heights(pf.Controls.Count - 1) As Single
                Dim h As Single = Prepare(pf, heights)
                Draw(pf, mLeft, mPageH - mBottom - mFooterH, PrintWidth, h, heights)
            End If
            mDocument.Pages.Add(mPage)
        End Sub

        Private Sub FinishRow()
            If mCol > 0 Then
                mY += mRowH
                mCol = 0
                mRowH = 0
            End If
        End Sub

        ''' <summary>
        ''' Lays a body section out at the next place, starting a new page first when it does not fit
        ''' (unless the page holds nothing else yet).
        ''' </summary>
        Private Sub PlaceBody(ByVal s As Section, Optional ByVal mayBreak As Boolean = True)
            If s Is Nothing Then Exit Sub
            Dim heights(s.Controls.Count - 1) As Single
            Dim h As Single = Prepare(s, heights)
            Dim n As Integer = 1
            Dim spacing As Single = 0
            If TypeOf s Is Detail Then
                n = Math.Max(1, DirectCast(s, Detail).ColumnCount)
                spacing = DirectCast(s, Detail).ColumnSpacing
            Else
                FinishRow()
            End If
            If mCol = 0 AndAlso mayBreak AndAlso mY + h > mBodyBottom + 0.001F AndAlso mY > mBodyTop + 0.001F Then
                EndPage()
                StartPage()
            End If
            Dim colW As Single = (PrintWidth - (n - 1) * spacing) / n
            Draw(s, mLeft + mCol * (colW + spacing), mY, colW, h, heights)
            mRowH = Math.Max(mRowH, h)
            mCol += 1
            If mCol >= n Then FinishRow()
        End Sub

        ''' <summary>Gives the section's text boxes their values, raises Format and measures it.</summary>
        Private Function Prepare(ByVal s As Section, ByVal heights() As Single) As Single
            For Each c As ARControl In s.Controls
                If TypeOf c Is TextBox Then
                    Dim tb As TextBox = DirectCast(c, TextBox)
                    If tb.SummaryType <> SummaryType.None Then
                        tb.Value = mSums(tb)
                        tb.Text = FormatValue(tb.Value, tb.OutputFormat)
                    ElseIf Not String.IsNullOrEmpty(tb.DataField) Then
                        tb.Value = If(Fields.Contains(tb.DataField), Fields(tb.DataField).Value, Nothing)
                        tb.Text = FormatValue(tb.Value, tb.OutputFormat)
                    End If
                End If
            Next
            s.RaiseFormat()
            Return Measure(s, heights)
        End Function

        ''' <summary>Height of the section as laid out, with each control's own height in heights.</summary>
        Private Function Measure(ByVal s As Section, ByVal heights() As Single) As Single
            Dim bottom As Single = 0
            For i As Integer = 0 To s.Controls.Count - 1
                Dim c As ARControl = s.Controls(i)
                Dim h As Single = c.Height
                If TypeOf c Is TextBox Then
                    Dim tb As TextBox = DirectCast(c, TextBox)
                    If tb.CanShrink AndAlso tb.Text = "" Then h = 0
                    If tb.CanGrow AndAlso tb.Text <> "" Then
                        ' Measured in pixels (units other than the pixel are not kept by every GDI+).
                        Dim room As New SizeF(If(tb.WordWrap, tb.Width * mMeasure.DpiX, 100000.0F), 100000.0F)
                        h = Math.Max(h, mMeasure.MeasureString(ShownText(tb), tb.Font, room).Height / mMeasure.DpiY)
                    End If
                End If
                heights(i) = h
                If c.Visible Then bottom = Math.Max(bottom, c.Top + h)
            Next
            If s.CanShrink Then Return bottom
            Return Math.Max(s.Height, bottom)
        End Function

        Private Sub Draw(ByVal s As Section, ByVal x As Single, ByVal y As Single, ByVal width As Single, ByVal height As Single, ByVal heights() As Single)
            ' Backgrounds go under everything on the page, so a line on a section's edge stays seen.
            If s.BackColor.A > 0 AndAlso height > 0 Then
                mPage.Items.Insert(mFills, New Global.DataDynamics.ActiveReports.Document.FillItem(New RectangleF(x, y, width, height), s.BackColor))
                mFills += 1
            End If
            For i As Integer = 0 To s.Controls.Count - 1
                Dim c As ARControl = s.Controls(i)
                If Not c.Visible Then Continue For
                If TypeOf c Is Line Then
                    Dim ln As Line = DirectCast(c, Line)
                    mPage.Items.Add(New Global.DataDynamics.ActiveReports.Document.LineItem(New PointF(x + ln.X1, y + ln.Y1), New PointF(x + ln.X2, y + ln.Y2), ln.LineWeight, Color.Black))
                ElseIf TypeOf c Is TextControl Then
                    Dim tc As TextControl = DirectCast(c, TextControl)
                    If tc.Text <> "" AndAlso heights(i) > 0 Then
                        Dim wrap As Boolean = Not (TypeOf tc Is TextBox AndAlso Not DirectCast(tc, TextBox).WordWrap)
                        mPage.Items.Add(New Global.DataDynamics.ActiveReports.Document.TextItem(ShownText(tc), New RectangleF(x + tc.Left, y + tc.Top, tc.Width, heights(i)), tc.Font, tc.ForeColor, tc.Alignment, wrap))
                    End If
                End If
            Next
        End Sub

        Private Shared Function ShownText(ByVal tc As TextControl) As String
            If TypeOf tc Is TextBox AndAlso Not DirectCast(tc, TextBox).MultiLine Then Return tc.Text.Replace(vbCrLf, " ").Replace(vbLf, " ").Replace(vbCr, " ")
            Return tc.Text
        End Function

        Private Shared Function FormatValue(ByVal value As Object, ByVal fmt As String) As String
            If value Is Nothing OrElse IsDBNull(value) Then Return ""
            If Not String.IsNullOrEmpty(fmt) Then
                If TypeOf value Is String AndAlso IsNumeric(value) Then value = CDec(value)
                If TypeOf value Is IFormattable Then Return DirectCast(value, IFormattable).ToString(fmt, Nothing)
            End If
            Return value.ToString()
        End Function

    End Class

End Namespace
