' Adds a private two-value enum, Measures or Series, to ViewModelTrend.
Partial Public Class ViewModelTrend
    Inherits BaseViewModel

    Private Enum ExecuteOperationFor
        Measures
        Series
    End Enum

End Class
