Imports System.Data.OleDb
Imports System.Linq.Dynamic.Core
Imports AkWarmEnergyLibraryEntities.EntityEnumerations
Imports AkWarmEnergyLibraryEntities


''' <summary>
''' Entries are cached per type, keyed by the simple class name of each entry type.
''' </summary>
Public Class EnergyLibrary

#Region "Fields"

    ''' <summary>
    ''' The  utility used to load and save ObjectDictionary caches
    ''' </summary>
    Private _objectFactory As EnergyLibraryPersistenceFactory

    ''' <summary>
    ''' The object used to persist all object types - not used right now, we're using file system, but this is here to allow persistence to a database later
    ''' </summary>
    Private _energyLibaryCache As AkWarmEnergyLibrary.IEnergyLibraryPersistence

    ''' <summary>
    ''' The serializable object cache - which is an instance of SerializableObjectDictionary
    ''' </summary>
    Private _sdObjectCache As SerializableObjectDictionary(Of String)

    Private _fileName As String = ""
    Public ReadOnly Property FileName() As String
        Get
            Return _fileName
        End Get
    End Property

#End Region

#Region "Constructors"

    ''' <summary>
    ''' Loads nothing. Assign Cache before reading, or SafeObjectCache will load from FileName,
    ''' which this constructor leaves empty.
    ''' </summary>
    Sub New()

        'determine if the instance of the factory has been initialized
        If (_objectFactory Is Nothing) Then
            _objectFactory = New EnergyLibraryPersistenceFactory
        End If
    End Sub

    Sub New(ByVal fname As String)
        _fileName = fname
        InitializeObjectFactory(fname)
    End Sub

#End Region

#Region "Private"


    ''' <summary>
    ''' Loads eagerly, so a bad path fails at construction rather than on first lookup.
    ''' </summary>
    Private Sub InitializeObjectFactory(ByVal fname As String)
        'determine if the instance of the factory has been initialized
        If (_objectFactory Is Nothing) Then
            _objectFactory = New EnergyLibraryPersistenceFactory
        End If

        _sdObjectCache = _objectFactory.LoadCacheFromPath(fname, LibraryEnumerations.LibraryPathType.FilePath)
    End Sub

    ''' <summary>
    ''' This is the most often used method for accessing data - it guarantees the cache is not null.
    ''' </summary>
    Private ReadOnly Property SafeObjectCache() As SerializableObjectDictionary(Of String)
        Get
            'if the cache is nothing then create it
            If (_sdObjectCache Is Nothing) Then
                ' Lazy reload also runs after Cache has been set to Nothing.
                _sdObjectCache = _objectFactory.LoadCacheFromPath(_fileName, LibraryEnumerations.LibraryPathType.FilePath)
            End If

            'At this time we have ensured the existence of the container (the dictionary) that is wrapped by the cache (SerializableObjectDictionary).
            'Return this from this function such that consuming methods do not have to concern themselves with null checking.
            Return _sdObjectCache
        End Get
    End Property


#End Region
#Region "GetCapacity Objects"



    Private Function GetClassNameForEnergyLibraryObjectType(ByVal ObjectType As EntityEnumerations.EnergyLibraryObjectType) As String
        Return [Enum].GetName(GetType(EntityEnumerations.EnergyLibraryObjectType), ObjectType)
    End Function

    Private Function GetClassNameForEnergyLibraryObjectType(ByVal Type As System.Type) As String

        ' Type.Name has no namespace, so two entry types with the same simple name share one cache
        ' key.
        Return Type.Name
    End Function


    ''' <summary>
    ''' This overload includes test objects, whereas the parameterless GetEnergyLibraryObjectAll
    ''' excludes them.
    ''' </summary>
    Public Function GetEnergyLibraryObject(Of t As {New, EnergyLibraryObject})(ByVal ID As Integer) As t
        Return GetEnergyLibraryObject(Of t)(ID, LibraryEnumerations.IncludeTestObjectsOption.IncludeTestObjects)
    End Function

    Public Function GetEnergyLibraryObject(Of t As {New, EnergyLibraryObject})(ByVal ID As Integer, ByVal IncludeTestObjects As LibraryEnumerations.IncludeTestObjectsOption) As t

        Dim LibraryObject = (From eloFrom In GetEnergyLibraryObjectAll(Of t)(IncludeTestObjects)
                   Where eloFrom.ID = ID
                   Select eloFrom
        )

        ' With duplicate IDs the first match wins; with no match the result is Nothing.
        If LibraryObject.Count > 0 Then
            Return LibraryObject(0)
        Else
            Return Nothing
        End If

    End Function

    Public Function GetEnergyLibraryObjectAll(Of t As {New, EnergyLibraryObject})() As List(Of t)
        Return GetEnergyLibraryObjectAll(Of t)(LibraryEnumerations.IncludeTestObjectsOption.ExcludeTestObjects)
    End Function

    Public Function GetEnergyLibraryObjectAll(Of t As {New, EnergyLibraryObject})(ByVal IncludeTestObjects As LibraryEnumerations.IncludeTestObjectsOption) As List(Of t)
        'Initialize Variables
        Dim linqEnergyLibraryObject As List(Of t)
        Dim ds As DataSet = New DataSet

        'convert EnergyLibraryObjectType enumeration to a class name
        Dim ClassName As String = GetClassNameForEnergyLibraryObjectType(GetType(t))

        'Create list of energy library objects
        Dim x As Object = ReflectionHelper.NewGenericListFromType(GetType(t))
        Dim MyType = x.GetType

        Dim [lib] As List(Of t)
        [lib] = Me.SafeObjectCache.Item(ClassName)
        ' A type with no cached entry yields an empty list rather than Nothing.
        If ([lib] Is Nothing) Then
            linqEnergyLibraryObject = New List(Of t)
        Else
            If (IncludeTestObjects = LibraryEnumerations.IncludeTestObjectsOption.ExcludeTestObjects) Then
                'Query only non-test records
                Dim myquery = From myObject In [lib]
                    Where Not myObject.IsTestObject
                                  Select myObject

                ' Filtering builds a new list, so changes to it do not reach the cache.
                linqEnergyLibraryObject = New List(Of t)(myquery)

            Else
                'Return energy library objects by type
                linqEnergyLibraryObject = [lib]
            End If
        End If

        Return linqEnergyLibraryObject

    End Function

    Public Function GetEnergyLibraryObjectAllByName(ByVal ClassName As String, ByVal IncludeTestObjects As LibraryEnumerations.IncludeTestObjectsOption) As Object

        Dim methCall As Reflection.MethodInfo
        ' The parameter type list picks the overload taking IncludeTestObjects. GetMethod by name alone would throw
        ' AmbiguousMatchException, since two overloads share the name.
        methCall = Me.GetType.GetMethod("GetEnergyLibraryObjectAll", New System.Type() {GetType(LibraryEnumerations.IncludeTestObjectsOption)})

        ' The instance is created only to obtain its runtime Type.
        Dim TempObject As Object = ReflectionHelper.NewObjectFromClassName(ClassName)
        Dim MyType As System.Type() = {TempObject.GetType}

        Return methCall.GetGenericMethodDefinition().MakeGenericMethod(MyType).Invoke(Me, New Object() {IncludeTestObjects})

    End Function

    Public Function GetEnergyLibraryObjectAllByVariable(ByVal Variable As Object, ByVal IncludeTestObjects As LibraryEnumerations.IncludeTestObjectsOption) As Object

        Dim methCall As Reflection.MethodInfo
        methCall = Me.GetType.GetMethod("GetEnergyLibraryObjectAll", New System.Type() {GetType(LibraryEnumerations.IncludeTestObjectsOption)})
        ' The runtime type is used, so a subclass instance selects the subclass's cache key. A
        ' Nothing argument throws.
        Dim MyType As System.Type() = {Variable.GetType}

        Return methCall.GetGenericMethodDefinition().MakeGenericMethod(MyType).Invoke(Me, New Object() {IncludeTestObjects})

    End Function


    ''' <summary>
    ''' Returns 1, -1 or 0 in the form List.Sort expects from a Comparison.
    ''' </summary>
    Public Function SortEnergyLibraryObjectsByName(ByVal x As EnergyLibraryObject, y As EnergyLibraryObject)
        Dim Value As Object
        If x.Name > y.Name Then
            Value = 1
        ElseIf x.Name < y.Name Then
            Value = -1
        Else
            Value = 0
        End If
        Return Value
    End Function

#End Region

    Public Function GetEnergyLibraryObjects(ByVal ClassName As String,
                                            Optional ByVal WhereClause As String = "",
                                            Optional ByVal OrderBy As String = "") As Object

        Dim Collection As Object = GetEnergyLibraryObjectAllByName(ClassName, LibraryEnumerations.IncludeTestObjectsOption.IncludeTestObjects)
        SortAndFilterList(Collection, WhereClause, OrderBy)

        Return Collection

    End Function

    Public Function LookupEnergyLibraryValue(ByVal LibraryClassName As String, ByVal ID As Long, ByVal FieldName As String) As Object

        Dim EnergyLibraryCollection As Object = GetEnergyLibraryObjectAllByName(LibraryClassName, LibraryEnumerations.IncludeTestObjectsOption.IncludeTestObjects)
        Dim EnergyLibraryItem As Object = Nothing

        ' There is no early exit, so with duplicate IDs the last match wins, unlike
        ' GetEnergyLibraryObject.
        For Each LibraryObject In EnergyLibraryCollection
            If CType(LibraryObject, EnergyLibraryObject).ID = ID Then
                EnergyLibraryItem = LibraryObject
            End If
        Next

        If EnergyLibraryItem Is Nothing Then
            Return Nothing
        End If

        ' FieldName must match a public property name exactly. Otherwise GetProperty returns
        ' Nothing and GetValue throws.
        Dim propertyInfo As System.Reflection.PropertyInfo = EnergyLibraryItem.GetType.GetProperty(FieldName)

        Return propertyInfo.GetValue(EnergyLibraryItem, Nothing)

    End Function

    ''' <summary>
    ''' ByRef because each step replaces the caller's list with a new one. The clauses are Dynamic
    ''' LINQ text, such as "ID &gt; 5" or "Name desc". In VB, Nothing compares equal to "", so
    ''' Nothing also skips a step.
    ''' </summary>
    Public Shared Sub SortAndFilterList(Of T)(ByRef theList As List(Of T), Optional ByVal theWhereClause As String = "", Optional ByVal theOrderByClause As String = "")
        If theWhereClause <> "" Then
            ' Filtering runs first, so the ordering step sorts only the remaining entries.
            theList = theList.AsQueryable().Where(theWhereClause).ToList
        End If

        If theOrderByClause <> "" Then
            theList = theList.AsQueryable().OrderBy(theOrderByClause).ToList
        End If
    End Sub

    Public Shared Function SearchListByID(Of T As {EnergyLibraryObject, New})(ByVal theList As List(Of T), ByVal theID As Long)

        Dim LibraryObject = (From eloFrom In theList
                   Where eloFrom.ID = theID
                   Select eloFrom
        )

        If LibraryObject.Count > 0 Then
            SearchListByID = LibraryObject(0)
        Else
            SearchListByID = Nothing
        End If

    End Function


    ''' <summary>
    ''' Unlike SafeObjectCache, this returns the raw field, which may be Nothing. Save writes
    ''' whatever is set here.
    ''' </summary>
    Public Property Cache() As SerializableObjectDictionary(Of String)
        Get
            Return _sdObjectCache
        End Get
        Set(ByVal value As SerializableObjectDictionary(Of String))
            _sdObjectCache = value
        End Set
    End Property
    ''' <summary>
    ''' FormatOptions defaults to Encrypt. The current field is saved without any lazy load.
    ''' </summary>
    Public Sub Save(ByVal Path As String, ByVal Format As LibraryEnumerations.FileSaveFormat, Optional ByVal FormatOptions As LibraryEnumerations.FileFormatOptions = LibraryEnumerations.FileFormatOptions.Encrypt)
        _objectFactory.SaveCacheToPath(_sdObjectCache, Path, Format, FormatOptions)
    End Sub


End Class
