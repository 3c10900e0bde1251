''' <summary>
''' Holds the outcome of checking one commodity's modeled usage against weather-normalized actual
''' usage under BPI-2400, and converts it to HPXML calibration inputs. Callers fill the properties
''' first, then call ToHPXML. The export always carries the regression dates, the calibration CVRMSE
''' and the three normalized usages. It then adds error fields according to
''' CalibrationQualificationType.
''' </summary>
<Serializable()>
Public Class FuelCalibrationResults
#Region "Enumerations"

    ''' <summary>
    ''' Qualification levels, each with a display description. ToHPXML maps each one to the HPXML
    ''' value of the same name, and the level chosen decides which error properties are exported.
    ''' </summary>
    Enum CalibrationQualification
        <DataAttributes.EnumDescriptionAttribute("Does not meet BPI-2400 calibration")>
        None
        <DataAttributes.EnumDescriptionAttribute("Passes BPI-2400 Detailed calibration")>
        Detailed
        <DataAttributes.EnumDescriptionAttribute("Passes BPI-2400 Simplified calibration")>
        Simple
    End Enum

#End Region

#Region "Properties"
    Public Property Commodity As EnergyUtil.MeasuredUtility
    Public Property CalibrationQualificationType As CalibrationQualification
    Public Property CalibrationMessages As String
    Public Property RegressionBeginDate As Date
    Public Property RegressionEndDate As Date
    Public Property CalibrationWeatherRegressionCVRMSE As Double
    Public Property ModelNormalRegressionCVRMSE As Double
    Public Property WeatherNormalizedHeatingUsage As Double
    Public Property WeatherNormalizedCoolingUsage As Double
    Public Property WeatherNormalizedBaseloadUsage As Double
    Public Property ModeledHeatingUsage As Double
    Public Property ModeledCoolingUsage As Double
    Public Property ModeledBaseloadUsage As Double
    Public Property TotalBiasError As Double
    Public Property TotalAbsoluteError As Double
    Public Property BaseloadBiasError As Double
    Public Property BaseloadAbsoluteError As Double
    Public Property HeatingBiasError As Double
    Public Property HeatingAbsoluteError As Double
    Public Property CoolingBiasError As Double
    Public Property CoolingAbsoluteError As Double
    ''' <summary>
    ''' Starts as an empty list when the object is constructed, so callers can add months to it
    ''' without checking for Nothing.
    ''' </summary>
    Public Property NormalizedActualUsages As New CalcMonthlyFuelUseList
#End Region

#Region "Methods"
    ''' <summary>
    ''' Builds a new HPXML object on every call. Fields shared by all qualification levels are set
    ''' in the initializer, before the Select picks the level-specific ones.
    ''' </summary>
    Public Function ToHPXML() As HPXML.BPI2400Inputs
        Dim retval As New HPXML.BPI2400Inputs With {
            .WeatherRegressionBeginDate = New HPXML.HPXMLDate() With {.Value = Me.RegressionBeginDate},
            .WeatherRegressionEndDate = New HPXML.HPXMLDate() With {.Value = Me.RegressionEndDate},
            .CalibrationWeatherRegressionCVRMSE = New HPXML.HPXMLDouble() With {.Value = Me.CalibrationWeatherRegressionCVRMSE},
            .WeatherNormalizedHeatingUsage = New HPXML.HPXMLDouble() With {.Value = Me.WeatherNormalizedHeatingUsage},
            .WeatherNormalizedCoolingUsage = New HPXML.HPXMLDouble() With {.Value = Me.WeatherNormalizedCoolingUsage},
            .WeatherNormalizedBaseloadUsage = New HPXML.HPXMLDouble() With {.Value = Me.WeatherNormalizedBaseloadUsage}
        }
        With retval
            ' If the value is none of the three listed members, no case matches, so the
            ' qualification and all error fields stay unset.
            Select Case Me.CalibrationQualificationType
                Case CalibrationQualification.Detailed
                    .CalibrationQualification = New HPXML.BPI2400CalibrationQualification() With {
                        .Value = HPXML.BPI2400CalibrationQualification_simple.Detailed
                    }
                    ' Detailed writes both absolute and bias error for baseload, heating and
                    ' cooling, which is six fields. It writes no total.
                    .DetailedModelCalibrationBaseloadAbsoluteError = New HPXML.HPXMLDouble() With {.Value = Me.BaseloadAbsoluteError}
                    .DetailedModelCalibrationBaseloadBiasError = New HPXML.HPXMLDouble() With {.Value = Me.BaseloadBiasError}
                    .DetailedModelCalibrationHeatingAbsoluteError = New HPXML.HPXMLDouble() With {.Value = Me.HeatingAbsoluteError}
                    .DetailedModelCalibrationHeatingBiasError = New HPXML.HPXMLDouble() With {.Value = Me.HeatingBiasError}
                    .DetailedModelCalibrationCoolingAbsoluteError = New HPXML.HPXMLDouble() With {.Value = Me.CoolingAbsoluteError}
                    .DetailedModelCalibrationCoolingBiasError = New HPXML.HPXMLDouble() With {.Value = Me.CoolingBiasError}
                Case CalibrationQualification.Simple
                    .CalibrationQualification = New HPXML.BPI2400CalibrationQualification() With {
                        .Value = HPXML.BPI2400CalibrationQualification_simple.Simple
                    }
                    ' Simple writes only bias errors: the same three end uses plus TotalBiasError,
                    ' so the absolute-error properties are not exported.
                    .SimplifiedModelCalibrationBaseloadBiasError = New HPXML.HPXMLDouble() With {.Value = Me.BaseloadBiasError}
                    .SimplifiedModelCalibrationHeatingBiasError = New HPXML.HPXMLDouble() With {.Value = Me.HeatingBiasError}
                    .SimplifiedModelCalibrationCoolingBiasError = New HPXML.HPXMLDouble() With {.Value = Me.CoolingBiasError}
                    .SimplifiedModelCalibrationTotalBiasError = New HPXML.HPXMLDouble() With {.Value = Me.TotalBiasError}
                ' None sets only the qualification value, so the output carries no error fields.
                Case CalibrationQualification.None
                    .CalibrationQualification = New HPXML.BPI2400CalibrationQualification() With {
                        .Value = HPXML.BPI2400CalibrationQualification_simple.None
                    }
            End Select
        End With
        Return retval
    End Function

#End Region
End Class
