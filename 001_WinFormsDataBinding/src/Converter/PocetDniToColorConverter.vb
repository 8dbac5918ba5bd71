Imports WinFormsDataBinding.Core.Bindings

Namespace Converter
Public Class PocetDniToColorConverter
    Implements IValueConverter

    Public Function Convert(value As Object, targetType As Type, parameter As Object, culture As CultureInfo) As Object Implements IValueConverter.Convert
        ' Late-bound comparison: a negative count such as -3 gives Red; zero and positive counts
        ' give Green.
        Return If(value < 0, Color.Red, Color.Green)
    End Function
End Class
End Namespace
