''' <summary>
''' Holds the BPI-2400 pass flag, failure messages and fuel calibration details.
''' </summary>
<Serializable>
Public Class BPI2400Results
	Public Property PassesBPI2400 As Boolean = False
	Public Property FailureMessages As String = ""
	Public Property FuelCalibrationDetails As New List(Of FuelCalibrationResults)
End Class
