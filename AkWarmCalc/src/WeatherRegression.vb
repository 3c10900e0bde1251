Imports System
Imports MathNet.Numerics.LinearAlgebra
Imports MathNet.Numerics.Optimization

''' <summary>
''' Fits per-period usage = base + max(heating × degrees below 65 − solar gain, 0) + cooling ×
''' degrees above 65.
''' </summary>
Public Class WeatherRegression

  Private tData As List(Of Double)
  Private sData As List(Of Double)
  Private yData As List(Of Double)
  Private numDays As List(Of Double)
  Private m_includeCooling As Boolean
  ''' <summary>
  ''' All three vectors follow ModelParameters order: ConstantUse, HeatingCoeff, SolarCoeff,
  ''' SolarOffset, CoolingCoeff. Only the least-squares fit applies lowerBounds, and SolarOffset
  ''' alone may go down to -500.
  ''' </summary>
  Private initialGuess As Vector(Of Double) = Vector(Of Double).Build.DenseOfArray({0.5, 0.1, 0.01, 10, 0.1})
  Private ReadOnly lowerBounds As Vector(Of Double) = Vector(Of Double).Build.DenseOfArray({0, 0, 0, -500, 0})
  Private ReadOnly scales As Vector(Of Double) = Vector(Of Double).Build.DenseOfArray({0.5, 0.1, 0.01, 10, 0.1})

  Private _LeastSquares_Optimization As New Dictionary(Of ModelParameters, Double)
  Private _Robust_Optimization As New Dictionary(Of ModelParameters, Double)

  ''' <summary>
  ''' Every item needs AverageTemperature and AverageSolar; reading .Value on a missing one throws.
  ''' </summary>
  Public Sub New(ByVal Actuals As List(Of UsageRegressionItem), Optional ByVal IncludeCooling As Boolean = False)

    yData = Actuals.Select(Function(item) item.UsageQuantity).ToList()
    tData = Actuals.Select(Function(item) item.AverageTemperature.Value).ToList()
    sData = Actuals.Select(Function(item) item.AverageSolar.Value).ToList()

    If Actuals.Count > 0 Then
      ' The base load starts at the smallest observed usage; with no items it keeps 0.5.
      initialGuess(0) = Actuals.Min(Function(x) x.UsageQuantity)
    End If

    numDays = Actuals.Select(Function(item) (item.ToDate - item.FromDate).TotalDays).ToList()
    m_includeCooling = IncludeCooling
  End Sub

  ''' <summary>
  ''' Predicted reads bits 16, 8, 4, 2, 1 as ConstantUse through CoolingCoeff, so Heating (14) keeps
  ''' HeatingCoeff, SolarCoeff and SolarOffset.
  ''' </summary>
  Public Enum ParameterMask
    BaseLoad = 16
    Heating = 14
    Cooling = 1
    All = 31
  End Enum

  Public Enum ModelParameters As Integer
    ConstantUse         'Base Load + Fridge + Range + etc, Etc, ETc....
    HeatingCoeff        'Total Heating Load per Heating Degree Day
    SolarCoeff          'Solar Load Coeffecient (Generally going to be Negative W/ per unit of solar insolation.
    SolarOffset         'Difference in Solar Insolation at which Point Effective Heat begins to be gained.
    CoolingCoeff        'Coooling Load per Cooling Degree Day.
  End Enum

  ''' <summary>
  ''' x is ignored; the data comes from the fields. Solar gain can only cut the heating term down to
  ''' zero, and a negative base or cooling term adds nothing. Example: t=45, s=200, p=(5, 0.1, 0.01,
  ''' 100, 0) gives 5 + max(0.1×20 − 0.01×100, 0) = 6.
  ''' </summary>
  Private Function ModelFunction(ByVal p As Vector(Of Double), x As Vector(Of Double)) As Vector(Of Double)
    ' Initialize results list with zeroes based on the number of data points
    Dim c_results As Vector(Of Double) = CreateVector.Dense(Of Double)(yData.Count)

    For i As Integer = 0 To c_results.Count - 1
      ' Calculate the base temperature component, ensuring it doesn't go negative
      Dim base_component As Double = Math.Max(65 - tData(i), 0)

      ' Calculate the cooling component, ensuring it doesn't go negative
      Dim cooling_component As Double = If(m_includeCooling, Math.Max(tData(i) - 65, 0), 0)

      ' Calculate the solar component (after the solar offset), ensuring it doesn't go negative
      Dim solar_component As Double = Math.Max(sData(i) - p(3), 0)

      ' Calculate the final result for the current data point
      c_results(i) = Math.Max(p(0), 0) + Math.Max(p(1) * base_component - Math.Max(p(2) * solar_component, 0), 0) + Math.Max(p(4) * cooling_component, 0)

    Next
    Return c_results
  End Function

  ' Define the custom objective function for robust regression using Log-Cosh
  Private Function RobustObjective(ByVal p As Vector(Of Double)) As Double
    ' Calculate residuals (the difference between observed and predicted outputs)
    Dim predictions = ModelFunction(p, Nothing)
    Dim residualSum As Double = 0

    For i As Integer = 0 To predictions.Count - 1
      Dim residual As Double = yData(i) - predictions(i)
      ' Log-cosh is about r²/2 for small residuals and |r| − ln 2 for large ones, so outliers
      ' count linearly. Cosh overflows beyond |r| ≈ 710, which makes the sum infinite.
      residualSum += Math.Log(Math.Cosh(residual))
    Next

    Return residualSum
  End Function

  Public Function LeastSquares_Optimization(Optional ForceRecalculate As Boolean = False) As Dictionary(Of ModelParameters, Double)

    ' The result is cached, and the returned dictionary is the cache itself, so changes made by a
    ' caller persist. Usage is the observed output; the zero Targets only fill the ignored x
    ' input.
    If ForceRecalculate Or _LeastSquares_Optimization.Count = 0 Then

      ' The number of samples and the number of input variables and outputs must match.
      Dim Samples As Vector(Of Double) = Vector(Of Double).Build.DenseOfEnumerable(yData)

      ' Output zeroes based on the number of data points
      Dim Targets As Vector(Of Double) = CreateVector.Dense(Of Double)(Samples.Count, 0)

      ' Create the objective function, gradient and Jacobian.
      Dim objective = ObjectiveFunction.NonlinearModel(AddressOf ModelFunction, Targets, Samples, Nothing, 2)

      ' Create a trust region minimizer.
      ' Maximum number of iterations and gradient tolerance can be customized 
      ' for the solver by passing them to the constructor.
      ' Leaving gradientTolerance to its default value of 1e-8
      Dim nls = New MathNet.Numerics.Optimization.TrustRegion.TrustRegionDogLegMinimizer(1.0E-08, 1.0E-08, 1.0E-08, 1.0E-08, 5000)

      ' Find the minimum.
      Dim result As NonlinearMinimizationResult = nls.FindMinimum(objective, initialGuess, lowerBounds, Nothing, scales)
      Console.WriteLine($"LeastSquares Optimization: {result.ReasonForExit}, {result.Iterations} Iterations")

      ' MinimizingPoint is indexed by the enum's ordinal, so the enum order must match the vector
      ' order.
      For Each param In [Enum].GetValues(GetType(ModelParameters))
        _LeastSquares_Optimization(CType(param, ModelParameters)) = result.MinimizingPoint(CType(param, ModelParameters))
      Next

      If Not m_includeCooling Then
        ' With cooling off, p(4) has no effect on the model, so whatever value the solver left
        ' there is replaced by 0.
        _LeastSquares_Optimization(ModelParameters.CoolingCoeff) = 0
      End If

    End If

    Return _LeastSquares_Optimization

  End Function

  Public Function Robust_Optimization(Optional ForceRecalculate As Boolean = False) As Dictionary(Of ModelParameters, Double)
    If ForceRecalculate Or _Robust_Optimization.Count = 0 Then

      ' Create the objective function using the custom Robust objective.
      Dim objective = ObjectiveFunction.Value(AddressOf RobustObjective)

      ' Create a nonlinear minimizer.
      Dim nls As New NelderMeadSimplex(0.0000001, 1000)

      ' Find the minimum.
      Try
        ' Nelder-Mead ignores lowerBounds, so coefficients here can come out negative; the clamps
        ' in ModelFunction keep their contributions at zero.
        Dim result = nls.FindMinimum(objective, initialGuess)
        Console.WriteLine($"Robust Optimization: {result.ReasonForExit}, {result.Iterations} Iterations")

        For Each param In [Enum].GetValues(GetType(ModelParameters))
          _Robust_Optimization(CType(param, ModelParameters)) = result.MinimizingPoint(CType(param, ModelParameters))
        Next

      Catch ex As Exception
        Console.WriteLine($"Robust Optimization: Failed!, {ex.Message}")
        ' On failure the starting values are reported as the result.
        For Each param In [Enum].GetValues(GetType(ModelParameters))
          _Robust_Optimization(CType(param, ModelParameters)) = initialGuess(CType(param, ModelParameters))
        Next

      End Try


      If Not m_includeCooling Then
        _Robust_Optimization(ModelParameters.CoolingCoeff) = 0
      End If

    End If

    Return _Robust_Optimization

  End Function

  Public Function Predicted(Parameters As Dictionary(Of ModelParameters, Double), Optional EndUse As ParameterMask = ParameterMask.All, Optional MultiplyByDays As Boolean = False) As List(Of Double)

    Dim parlist As New List(Of Double)
    If EndUse = ParameterMask.All Then
      parlist = Parameters.Values.ToList()
    Else
      Dim mask As IEnumerable(Of Double) = New BitArray(BitConverter.GetBytes(EndUse)).
        Cast(Of Boolean)().
        Take([Enum].GetValues(GetType(ModelParameters)).Length).
        Reverse().
        Select(Function(b) Convert.ToDouble(b))

      'To Inspect this tp see if EndUse is flagged for a particular Parameter, do
      'mask(ModelParameters.<Parameter>)

      'Flag apply a mask here to override certain boolean values, that way if only some End Uses are selected.
      For Each param In [Enum].GetValues(GetType(ModelParameters))
        ' Every ModelParameters key must be present; masked-off values are multiplied by 0.
        parlist.Add(Parameters.Item(CType(param, ModelParameters)) * mask(CType(param, ModelParameters)))
      Next

    End If

    Dim yPrimeData = ModelFunction(Vector(Of Double).Build.DenseOfEnumerable(parlist), Nothing)

    ' Scales each period's value by its length in days, e.g. 3.2 per day over 30 days gives 96.
    If MultiplyByDays Then yPrimeData = yPrimeData.PointwiseMultiply(Vector(Of Double).Build.DenseOfEnumerable(numDays))

    Return yPrimeData.ToList

  End Function

  Public Function Residuals(Parameters As Dictionary(Of ModelParameters, Double)) As Vector(Of Double)

    ' Optimized parameters
    Dim c_model As List(Of Double) = Me.Predicted(Parameters)

    Return Vector(Of Double).Build.Dense(yData.Count, Function(i) yData(i) - c_model(i))

  End Function

  Public Function CVRMSE(Parameters As Dictionary(Of ModelParameters, Double)) As Double
    ' Needs more periods than parameters for n − p degrees of freedom; otherwise, and for any
    ' larger value, 9999.99 is reported. Example: SSE 200, 13 periods, 5 parameters, mean 50 gives
    ' sqrt(200/8)/50×100 = 10.
    If yData.Count > Parameters.Count() Then
      Dim resids = Residuals(Parameters)
      ' A vector times itself is the dot product, i.e. the sum of squared residuals.
      Dim SSE As Double = resids * resids
      Return Math.Min(Math.Sqrt(SSE / (resids.Count - Parameters.Count())) / yData.Average() * 100, 9999.99)
    Else
      Return 9999.99
    End If
  End Function

  Public Function ResidualsList(Parameters As Dictionary(Of ModelParameters, Double)) As List(Of Tuple(Of Double, Boolean))

    Dim residualValues = Me.Residuals(Parameters)

    ' Calculate upper bound
    Dim mean As Double = MathNet.Numerics.Statistics.Statistics.Mean(residualValues)
    Dim stdDev As Double = MathNet.Numerics.Statistics.Statistics.StandardDeviation(residualValues)
    ' A period is flagged when its absolute residual exceeds the mean plus 2 standard deviations
    ' of all residuals.
    Dim upperBound As Double = mean + stdDev * 2

    ' Create list of Tuple(Of Actual Residual, Is Outlier?)
    Dim output As New List(Of Tuple(Of Double, Boolean))

    ' Check if each residual is an outlier
    For Each residual As Double In residualValues
      output.Add(New Tuple(Of Double, Boolean)(residual, Math.Abs(residual) > upperBound))
    Next

    ' Return the list
    Return output

  End Function

End Class
