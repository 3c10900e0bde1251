''' <summary>
''' Holds the field maps for one class, indexed both by attribute name and by database field name.
''' Both indexes share the same map objects.
''' </summary>
Public Class EnergyLibraryObjectFieldMaps
   Private _className As String
   Private _mapAttributeToField As Dictionary(Of String, EnergyLibraryObjectFieldMap)
   Private _mapFieldToAttribute As Dictionary(Of String, EnergyLibraryObjectFieldMap)

#Region "Class Constructor"
   ''' <summary>
   ''' Accepts the name of the EnergyLibraryObject derived class to map field names and properties for.
   ''' </summary>
   ''' <param name="ClassName"></param>
   ''' <remarks></remarks>
   Public Sub New(ClassName As String)
      _className = ClassName
      _mapAttributeToField = New Dictionary(Of String, EnergyLibraryObjectFieldMap)
      _mapFieldToAttribute = New Dictionary(Of String, EnergyLibraryObjectFieldMap)
   End Sub

   ''' <summary>
   ''' Returns the name of the EnergyLibraryObject derived class this object maps field names an properties for.
   ''' </summary>
   ''' <value></value>
   ''' <returns></returns>
   ''' <remarks></remarks>
   Public ReadOnly Property ClassName As String
      Get
         Return _className
      End Get
   End Property
#End Region

   ''' <summary>
   ''' Adds a private member name to source code field name mapping entry to the Energy Library Aattribute private map.
   ''' </summary>
   ''' <param name="AttributeName"></param>
   ''' <param name="FieldName"></param>
   ''' <remarks></remarks>
   Public Sub AddMap(ByVal AttributeName As String, ByVal FieldName As String, ByVal DataTypeName As String, IsNullable As Boolean)
      ' Each map records this object's class name rather than one passed in.
      Dim NewMap As New EnergyLibraryObjectFieldMap(_className, FieldName, AttributeName, DataTypeName, IsNullable)

      ' Both names must be unique, and matching is case-sensitive. A duplicate attribute name
      ' throws before anything is stored. A duplicate field name throws after the attribute entry
      ' is added, which leaves the two indexes out of step.
      _mapAttributeToField.Add(AttributeName, NewMap)
      _mapFieldToAttribute.Add(FieldName, NewMap)
   End Sub

#Region "Object to Database Field Name Mapping"
   ''' <summary>Returns The member name maping to the database field name for the field map entry requested.</summary>
   ''' <param name="FieldName">The code field name we want to translate to the private member variable name.</param>
   ''' <returns>The code member variable name mapping to the code field name specified by 'FieldName' paramater.</returns>
   ''' <remarks>If no map exists, then an error is raised.</remarks>
   Default ReadOnly Property GetAttributeName(ByVal FieldName As String) As String
      Get
         ' Throws KeyNotFoundException for an unmapped field, so check FieldMapExists first.
         Return _mapFieldToAttribute(FieldName).AttributeName
      End Get
   End Property

   Public ReadOnly Property AttributeNameList() As List(Of String)
      Get
         ' Returns a new list on each call; changing it does not change the maps.
         Return New List(Of String)(_mapAttributeToField.Keys)
      End Get
   End Property

   Public ReadOnly Property FieldMapList() As List(Of EnergyLibraryObjectFieldMap)
      Get
         Return New List(Of EnergyLibraryObjectFieldMap)(_mapAttributeToField.Values)
      End Get
   End Property

   ''' <summary>Returns name of the Energy Library code field corresponding to the requested private member variable name.</summary>
   ''' <param name="AttributeName">The code private member variable representing a property from the Energy Library.</param>
   ''' <returns>The code field name mapping to the code member variable name specified by 'Attributename' paramater.</returns>
   ''' <remarks>If no map exists, then an error is raised.</remarks>
   Public ReadOnly Property GetFieldName(ByVal AttributeName As String) As String
      Get
         ' Throws KeyNotFoundException for an unmapped attribute, so check AttributeMapExists
         ' first.
         Return _mapAttributeToField(AttributeName).FieldName
      End Get
   End Property

   Public ReadOnly Property FieldNameList() As List(Of String)
      Get
         Return New List(Of String)(_mapFieldToAttribute.Keys)
      End Get
   End Property

   Public Function FieldMapExists(ByVal FieldName As String) As Boolean
      Return _mapFieldToAttribute.ContainsKey(FieldName)
   End Function

   Public Function AttributeMapExists(ByVal AttributeName As String) As Boolean
      Return _mapAttributeToField.ContainsKey(AttributeName)
   End Function
#End Region

End Class
