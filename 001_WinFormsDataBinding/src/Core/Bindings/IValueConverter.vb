Namespace Core.Bindings
Public Interface IValueConverter
    ''' <summary>
    ''' CustomBinding calls this with the bound value and the target property's type.
    ''' </summary>
    Function Convert(value As Object, targetType As Type, parameter As Object, culture As CultureInfo) As Object
End Interface
End Namespace
