' Stand-in for Infragistics.Win.Misc.UltraLabel: a Windows Forms Label that takes its colours and
' vertical text alignment from an Appearance, as the main form's progress panel sets them.

Namespace Infragistics.Win.Misc

    Public Class UltraLabel
        Inherits Label

        Private _appearance As Appearance

        Public Property Appearance As Appearance
            Get
                Return _appearance
            End Get
            Set(ByVal value As Appearance)
                _appearance = value
                If value Is Nothing Then Return
                If Not value.BackColor.IsEmpty Then BackColor = value.BackColor
                If Not value.ForeColor.IsEmpty Then ForeColor = value.ForeColor
                If value.TextVAlignAsString = "Middle" Then TextAlign = ContentAlignment.MiddleLeft
            End Set
        End Property
    End Class

End Namespace
