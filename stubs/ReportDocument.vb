' Stand-in for the ActiveReports document model (namespace DataDynamics.ActiveReports.Document): the
' pages a report's Run lays out, each a list of drawn items (filled boxes, lines, text) placed in
' inches from the page's top left, and the page orientation setting. Page.Draw paints a page on a
' Graphics in pixels, at the Graphics' own resolution.

Namespace DataDynamics.ActiveReports.Document

    Public Enum PageOrientation
        Portrait
        Landscape
    End Enum

    Public Class Document
        Public ReadOnly Property Pages As New List(Of Page)
    End Class

    Public Class Page
        Public ReadOnly Property Width As Single
        Public ReadOnly Property Height As Single
        Public ReadOnly Property Items As New List(Of PageItem)

        Public Sub New(ByVal width As Single, ByVal height As Single)
            Me.Width = width
            Me.Height = height
        End Sub

        ''' <summary>
        ''' Paints the page's items in order with the page's top left at g's origin; g measures in
        ''' pixels and its DpiX and DpiY turn inches into them.
        ''' </summary>
        Public Sub Draw(ByVal g As Graphics)
            For Each item As PageItem In Items
                item.Draw(g)
            Next
        End Sub
    End Class

    Public MustInherit Class PageItem
        Public MustOverride Sub Draw(ByVal g As Graphics)

        Protected Shared Function ToPixels(ByVal g As Graphics, ByVal r As RectangleF) As RectangleF
            Return New RectangleF(r.X * g.DpiX, r.Y * g.DpiY, r.Width * g.DpiX, r.Height * g.DpiY)
        End Function

        Protected Shared Function ToPixels(ByVal g As Graphics, ByVal p As PointF) As PointF
            Return New PointF(p.X * g.DpiX, p.Y * g.DpiY)
        End Function
    End Class

    Public Class FillItem
        Inherits PageItem

        Public ReadOnly Property Bounds As RectangleF
        Public ReadOnly Property Color As Color

        Public Sub New(ByVal bounds As RectangleF, ByVal color As Color)
            Me.Bounds = bounds
            Me.Color = color
        End Sub

        Public Overrides Sub Draw(ByVal g As Graphics)
            Using b As New SolidBrush(Color)
                g.FillRectangle(b, ToPixels(g, Bounds))
            End Using
        End Sub
    End Class

    Public Class LineItem
        Inherits PageItem

        Public ReadOnly Property P1 As PointF
        Public ReadOnly Property P2 As PointF
        ''' <summary>Pen width in pixels of a 96 dpi screen.</summary>
        Public ReadOnly Property Weight As Single
        Public ReadOnly Property Color As Color

        Public Sub New(ByVal p1 As PointF, ByVal p2 As PointF, ByVal weight As Single, ByVal color As Color)
            Me.P1 = p1
            Me.P2 = p2
            Me.Weight = weight
            Me.Color = color
        End Sub

        Public Overrides Sub Draw(ByVal g As Graphics)
            Using p As New Pen(Color, Weight * g.DpiX / 96.0F)
                g.DrawLine(p, ToPixels(g, P1), ToPixels(g, P2))
            End Using
        End Sub
    End Class

    ''' <summary>Text clipped inside Bounds, aligned as its control was, wrapped unless WordWrap is off.</summary>
    Public Class TextItem
        Inherits PageItem

        Public ReadOnly Property Text As String
        Public ReadOnly Property Bounds As RectangleF
        Public ReadOnly Property Font As Font
        Public ReadOnly Property Color As Color
        Public ReadOnly Property Alignment As Global.DataDynamics.ActiveReports.TextAlignment
        Public ReadOnly Property WordWrap As Boolean

        Public Sub New(ByVal text As String, ByVal bounds As RectangleF, ByVal font As Font, ByVal color As Color, ByVal alignment As Global.DataDynamics.ActiveReports.TextAlignment, ByVal wordWrap As Boolean)
            Me.Text = text
            Me.Bounds = bounds
            Me.Font = font
            Me.Color = color
            Me.Alignment = alignment
            Me.WordWrap = wordWrap
        End Sub

        Public Overrides Sub Draw(ByVal g As Graphics)
            Using sf As New StringFormat, b As New SolidBrush(Color)
                Select Case Alignment
                    Case Global.DataDynamics.ActiveReports.TextAlignment.Right
                        sf.Alignment = StringAlignment.Far
                    Case Global.DataDynamics.ActiveReports.TextAlignment.Center
                        sf.Alignment = StringAlignment.Center
                    Case Else
                        sf.Alignment = StringAlignment.Near
                End Select
                sf.FormatFlags = StringFormatFlags.NoClip
                If Not WordWrap Then sf.FormatFlags = sf.FormatFlags Or StringFormatFlags.NoWrap
                ' Clipped to the box with two pixels to spare, so glyphs at a right-aligned edge stay whole.
                Dim r As RectangleF = ToPixels(g, Bounds)
                Dim state As System.Drawing.Drawing2D.GraphicsState = g.Save()
                g.IntersectClip(RectangleF.Inflate(r, 2, 0))
                g.DrawString(Text, Font, b, r, sf)
                g.Restore(state)
            End Using
        End Sub
    End Class

End Namespace
