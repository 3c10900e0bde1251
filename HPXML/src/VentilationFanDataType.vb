Partial Public Class VentilationFanDataType
End Class
