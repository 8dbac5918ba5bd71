' Builds a test view model whose due date is fifteen days ahead, hands it to the form's binding
' source, then binds the info label's text and color to the same source property, each through its
' own converter.
Imports WinFormsDataBinding.ViewModel

Public Class Form1
    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

    ' Add any initialization after the InitializeComponent() call.
        FakturaViewModelBindingSource.DataSource = CreateTestFaktura()

        ' The converter turns the bound property value into the label's Text instead of binding it
        ' directly.
        lblInfo.DataBindings.Add(New Core.Bindings.CustomBinding("Text",
                                                    FakturaViewModelBindingSource,
                                                    "PocetDniDoSplatnosti",
                                                    New Converter.PocetDniToTextConverter,
                                                    Nothing))

        ' Reads the same property as the text binding, so the label's color and text come from one
        ' value.
        lblInfo.DataBindings.Add(New Core.Bindings.CustomBinding("ForeColor",
                                                    FakturaViewModelBindingSource,
                                                    "PocetDniDoSplatnosti",
                                                    New Converter.PocetDniToColorConverter,
                                                    Nothing))

    End Sub

    Private Function CreateTestFaktura() As FakturaViewModel
        Dim f As New FakturaViewModel
        ' Set from the current time, so the due date stays fifteen days ahead whenever the form is
        ' created.
        f.DatumSplatnosti = DateTime.Now.AddDays(15)
        Return f
    End Function


End Class
