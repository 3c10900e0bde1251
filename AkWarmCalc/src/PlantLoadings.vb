''' <summary>
''' Keeps a list of per-plant load percentages for existing plants and another for retrofit plants,
''' readable by named property or through the EvaluationType indexer. UpdatePlants reconciles each
''' list against the current plant collection by plant ID: it adds entries for new plants, refreshes
''' names, drops plants that have gone away, and gives a lone plant the whole load. The sum
''' properties total the percentages without enforcing any target.
''' </summary>
<Serializable()> Public Class PlantLoadings
    Private WithEvents _ExistingPlantLoads As New List(Of PlantLoadPercent)
    Public Property ExistingPlantLoads As List(Of PlantLoadPercent)
        Get
            Return _ExistingPlantLoads
        End Get
        Set(value As List(Of PlantLoadPercent))
            _ExistingPlantLoads = value
        End Set
    End Property

    Private WithEvents _RetrofitPlantLoads As New List(Of PlantLoadPercent)
    Public Property RetrofitPlantLoads As List(Of PlantLoadPercent)
        Get
            Return _RetrofitPlantLoads
        End Get
        Set(value As List(Of PlantLoadPercent))
            _RetrofitPlantLoads = value
        End Set
    End Property

    Public Enum EvaluationType
        Existing
        Retrofit
    End Enum

    ''' <summary>
    ''' Any value other than Retrofit, including an out-of-range number, selects the existing list.
    ''' </summary>
    Default Public Property PlantLoads(PlantType As EvaluationType) As List(Of PlantLoadPercent)
        Get
            If PlantType = EvaluationType.Retrofit Then
                Return _RetrofitPlantLoads
            Else
                Return _ExistingPlantLoads
            End If
        End Get
        Set(value As List(Of PlantLoadPercent))
            If PlantType = EvaluationType.Retrofit Then
                _RetrofitPlantLoads = value
            Else
                _ExistingPlantLoads = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' For example, loads of 60 and 30 sum to 90, and an empty list sums to 0.
    ''' </summary>
    Public ReadOnly Property ExistingPlantLoadSum As Single
        Get
            Dim sum As Single = 0
            For Each load In ExistingPlantLoads
                sum += load.LoadPercent
            Next
            Return sum
        End Get
    End Property

    Public ReadOnly Property RetrofitPlantLoadSum As Single
        Get
            Dim sum As Single = 0
            For Each load In RetrofitPlantLoads
                sum += load.LoadPercent
            Next
            Return sum
        End Get
    End Property
    ''' <summary>
    ''' A Nothing argument leaves that load list untouched, whereas an empty list removes every
    ''' entry from it.
    ''' </summary>
    Public Sub UpdatePlants(ExistingPlants As IList, RetrofitPlants As IList)
        If ExistingPlants IsNot Nothing Then
            SynchronizePlantLists(ExistingPlants, ExistingPlantLoads)
        End If
        If RetrofitPlants IsNot Nothing Then
            SynchronizePlantLists(RetrofitPlants, RetrofitPlantLoads)
        End If
    End Sub


    Private Sub SynchronizePlantLists(PlantList As IList, ByRef LoadList As List(Of PlantLoadPercent))
        Dim ActualPlantIDs As New List(Of Integer)
        For Each plant In PlantList
            ' Plants are read late-bound, so any object exposing ID and Description works, and one
            ' without them fails at run time.
            Dim plantID As Integer = plant.ID
            ActualPlantIDs.Add(plantID)
            Dim loadIndex As Integer = LoadList.FindIndex(Function(x) x.PlantID = plantID)
            If loadIndex < 0 Then
                'This is a new plant for the project. 
                'The Plant Load table needs to reflect that.
                Dim newLoad As New PlantLoadPercent
                newLoad.PlantID = plantID
                newLoad.PlantName = plant.Description
                LoadList.Add(newLoad)
            Else
                ' An existing entry keeps its LoadPercent and only its name is refreshed, so
                ' entered splits survive a rename. A repeated ID finds the entry added earlier, so
                ' it still yields one load.
                LoadList(loadIndex).PlantName = plant.Description
            End If
        Next
        'Now see if any have gone away.
        LoadList.RemoveAll(Function(x) Not ActualPlantIDs.Exists(Function(y) y = x.PlantID))
        ' For example, plants 7 and 9 at 60 and 40, with plant 9 then deleted, leave plant 7 alone
        ' and reset it from 60 to 100.
        If LoadList.Count = 1 Then
            LoadList(0).LoadPercent = 100
        End If
    End Sub

End Class
