' Stands in for the PointF string conversion that the report designers' resources rely on: their
' .resx files hold control locations as text ("1.5, 0"), which ComponentResourceManager turns into
' System.Drawing.PointF through the type's converter, and System.Drawing has none for PointF.
' The report base class calls Register before its designer code reads the locations.

Public Class PointFConverter
    Inherits System.ComponentModel.TypeConverter

    Private Shared Registered As Boolean

    ''' <summary>
    ''' Makes this the converter that TypeDescriptor hands out for PointF. Safe to call more than once.
    ''' </summary>
    Public Shared Sub Register()
        If Registered Then Exit Sub
        System.ComponentModel.TypeDescriptor.AddAttributes(GetType(PointF), New System.ComponentModel.TypeConverterAttribute(GetType(PointFConverter)))
        Registered = True
    End Sub

    Public Overrides Function CanConvertFrom(ByVal context As System.ComponentModel.ITypeDescriptorContext, ByVal sourceType As Type) As Boolean
        Return sourceType Is GetType(String) OrElse MyBase.CanConvertFrom(context, sourceType)
    End Function

    ''' <summary>
    ''' Reads "x, y": two numbers split by the culture's list separator (a comma for the invariant
    ''' culture that resource reading uses).
    ''' </summary>
    Public Overrides Function ConvertFrom(ByVal context As System.ComponentModel.ITypeDescriptorContext, ByVal culture As System.Globalization.CultureInfo, ByVal value As Object) As Object
        If Not TypeOf value Is String Then Return MyBase.ConvertFrom(context, culture, value)
        If culture Is Nothing Then culture = System.Globalization.CultureInfo.CurrentCulture
        Dim Parts() As String = CStr(value).Split(culture.TextInfo.ListSeparator.Chars(0))
        If Parts.Length <> 2 Then Throw New FormatException("A PointF is written as ""x, y"": " & CStr(value))
        Return New PointF(Single.Parse(Parts(0).Trim, culture), Single.Parse(Parts(1).Trim, culture))
    End Function

End Class
