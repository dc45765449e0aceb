Imports System.ComponentModel
Public Class NotifyPropertyChanged
    Implements INotifyPropertyChanged

    ''' <summary>
    ''' The property changed event
    ''' </summary>
    Public Event PropertyChanged As PropertyChangedEventHandler _
    Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Raises the property changed.
    ''' </summary>
    Public Sub RaisePropertyChanged(name As String)
        ' With no handler attached nothing happens. An empty or Nothing name tells bound controls
        ' that every property changed.
        RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(name))
    End Sub
End Class
