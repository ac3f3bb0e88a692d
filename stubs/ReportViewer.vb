' Stand-in for the ActiveReports viewer control (namespace DataDynamics.ActiveReports.Viewer): a
' scrollable control that paints the pages of the Document given to it, one under the other, at
' their printed size on the screen.

Namespace DataDynamics.ActiveReports.Viewer

    Public Class Viewer
        Inherits System.Windows.Forms.UserControl

        ' Grey space around and between the pages, in pixels.
        Private Const Gap As Integer = 16
        Private mDocument As Global.DataDynamics.ActiveReports.Document.Document

        Public Sub New()
            Me.AutoScroll = True
            Me.BackColor = Color.Gray
            Me.DoubleBuffered = True
            Me.ResizeRedraw = True
        End Sub

        ''' <summary>The pages shown; setting it sizes the scrolling area to them and repaints.</summary>
        Public Property Document As Global.DataDynamics.ActiveReports.Document.Document
            Get
                Return mDocument
            End Get
            Set(ByVal value As Global.DataDynamics.ActiveReports.Document.Document)
                mDocument = value
                Dim w As Integer = 0
                Dim h As Integer = Gap
                If value IsNot Nothing Then
                    Using g As Graphics = CreateGraphics()
                        For Each p As Global.DataDynamics.ActiveReports.Document.Page In value.Pages
                            w = Math.Max(w, CInt(p.Width * g.DpiX))
                            h += CInt(p.Height * g.DpiY) + Gap
                        Next
                    End Using
                End If
                Me.AutoScrollMinSize = New Size(w + 2 * Gap, h)
                Me.AutoScrollPosition = New Point(0, 0)
                Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
            MyBase.OnPaint(e)
            If mDocument Is Nothing Then Exit Sub
            Dim g As Graphics = e.Graphics
            Dim y As Integer = Gap + Me.AutoScrollPosition.Y
            For Each p As Global.DataDynamics.ActiveReports.Document.Page In mDocument.Pages
                Dim w As Integer = CInt(p.Width * g.DpiX)
                Dim h As Integer = CInt(p.Height * g.DpiY)
                Dim x As Integer = Math.Max(Gap, (Me.ClientSize.Width - w) \ 2) + Me.AutoScrollPosition.X
                If y + h >= 0 AndAlso y <= Me.ClientSize.Height Then
                    g.FillRectangle(Brushes.DimGray, x + 3, y + 3, w, h)
                    g.FillRectangle(Brushes.White, x, y, w, h)
                    Dim state As System.Drawing.Drawing2D.GraphicsState = g.Save()
                    g.SetClip(New Rectangle(x, y, w, h))
                    g.TranslateTransform(x, y)
                    p.Draw(g)
                    g.Restore(state)
                End If
                y += h + Gap
            Next
        End Sub

    End Class

End Namespace
