''' <summary>
''' Holds an Integer and raises VariableChanged, on the thread that sets it, whenever a different
''' value is stored.
''' </summary>
Public Class VariableClass
    Private _variable As Integer

    Public Event VariableChanged(ByVal NewValue As Integer)

    Public Property Variable() As Integer
        Get
            Return _variable
        End Get
        Set(ByVal value As Integer)
            If value <> _variable Then
                _variable = value
                RaiseEvent VariableChanged(value)
            End If
        End Set
    End Property
End Class
