' Stand-in for Infragistics.Win (the shared appearance object and the look enums that the grid and
' label designers set). Only the members the program's designers and code use are here; most only
' hold their value. FontData.SizeInPoints tells the owning grid, which resizes its font.

Namespace Infragistics.Win

    Public Enum Alpha
        [Default]
        Opaque
        UseAlphaLevel
    End Enum

    Public Enum AutoCompleteMode
        [Default]
        Append
    End Enum

    Public Enum DefaultableBoolean
        [Default]
        [True]
        [False]
    End Enum

    Public Enum GradientStyle
        [Default]
        Vertical
    End Enum

    Public Enum UIElementBorderStyle
        [Default]
        None
    End Enum

    ''' <summary>
    ''' Colours and font of one part of a control. A grid that uses it listens to Changed.
    ''' </summary>
    Public Class Appearance
        Public Property BackColor As Color
        Public Property BackColor2 As Color
        Public Property BackGradientStyle As GradientStyle
        Public Property BorderColor As Color
        Public Property ForeColor As Color
        Public Property TextVAlignAsString As String
        Public Property ThemedElementAlpha As Alpha
        Public ReadOnly Property FontData As FontData

        Friend Event Changed As EventHandler

        Public Sub New()
            FontData = New FontData(Me)
        End Sub

        Friend Sub OnChanged()
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
    End Class

    ''' <summary>
    ''' Font settings of an Appearance; a size of 0 means the control's own size.
    ''' </summary>
    Public Class FontData
        Private ReadOnly owner As Appearance
        Private _size As Single

        Public Property BoldAsString As String
        Public Property Name As String

        Friend Sub New(ByVal owner As Appearance)
            Me.owner = owner
        End Sub

        Public Property SizeInPoints As Single
            Get
                Return _size
            End Get
            Set(ByVal value As Single)
                _size = value
                owner.OnChanged()
            End Set
        End Property

        ''' <summary>
        ''' The font these settings give, starting from the control's font.
        ''' </summary>
        Friend Function MakeFont(ByVal basis As Font) As Font
            Dim style As FontStyle = If(String.Equals(BoldAsString, "True", StringComparison.OrdinalIgnoreCase), FontStyle.Bold, basis.Style)
            Return New Font(If(String.IsNullOrEmpty(Name), basis.FontFamily.Name, Name), If(_size > 0, _size, basis.SizeInPoints), style)
        End Function
    End Class

End Namespace
