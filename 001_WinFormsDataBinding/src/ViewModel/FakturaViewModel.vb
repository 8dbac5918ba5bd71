Namespace ViewModel
Public Class FakturaViewModel
    Implements INotifyPropertyChanged

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    Private _datumSplatnosti As DateTime

    Public Property DatumSplatnosti() As DateTime
        Get
            Return _datumSplatnosti
        End Get
        Set(ByVal value As DateTime)
            _datumSplatnosti = value
            ' An empty property name tells WinForms bindings that every property changed, so
            ' controls bound to PocetDniDoSplatnosti refresh too, since that property has no
            ' setter to raise its own event.
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(String.Empty))
        End Set
    End Property

    ''' <summary>
    ''' Recomputed against DateTime.Now on each read, so bound controls show a new count only when
    ''' they re-read it.
    ''' </summary>
    Public ReadOnly Property PocetDniDoSplatnosti As Integer
        Get
            ' CInt rounds to the nearest day: 14.6 gives 15, 14.4 gives 14, and past dates give
            ' negatives.
            Return CInt((DatumSplatnosti - DateTime.Now).TotalDays)
        End Get
    End Property
End Class
End Namespace
