Imports WinFormsDataBinding.Core.Bindings

Namespace Converter
Public Class PocetDniToTextConverter
    Implements IValueConverter

    Public Function Convert(value As Object, targetType As Type, parameter As Object, culture As CultureInfo) As Object Implements IValueConverter.Convert
        ' A negative count is negated for display, so -3 is shown as 3 in this format.
        If value < 0 Then Return String.Format("Po splatnosti {0} dní", -value)
        ' Zero and positive counts go into this format unchanged.
        Return String.Format("Do splatnosti zostáva {0} dní", value)
    End Function
End Class
End Namespace
