Namespace Core.Bindings
Public Class CustomBinding
    Inherits Binding

    Private ReadOnly _converter As IValueConverter
    Private ReadOnly _converterParameter As Object

    Public Sub New(propertyName As String, dataSource As Object, dataMember As String, converter As IValueConverter, converterParameter As Object)
        ' Passing True turns on formatting for the base binding.
        MyBase.New(propertyName, dataSource, dataMember, True)
        _converter = converter
        _converterParameter = converterParameter
    End Sub

    ''' <summary>
    ''' Only values going from source to control pass through the converter; parsing back is left to
    ''' the base class.
    ''' </summary>
    Protected Overrides Sub OnFormat(cevent As ConvertEventArgs)
        ' The converter runs first, so base formatting and any Format handlers see the converted
        ' value; the culture is always the current one.
        cevent.Value = _converter.Convert(cevent.Value, cevent.DesiredType, _converterParameter, CultureInfo.CurrentCulture)
        MyBase.OnFormat(cevent)
    End Sub
End Class
End Namespace
