''' <summary>
''' Ties an entity class to its database table, to its ID, name, description and test-flag columns,
''' and to its field maps.
''' </summary>
Public Class EnergyLibraryObjectTypeMap
   Private _className As String
   Private _tableName As String
   ''' <summary>
   ''' These three fields are Public, so they can be changed directly even though their properties
   ''' are read-only.
   ''' </summary>
   Public _idFieldName As String
   Public _nameFieldName As String
   Public _descriptionFieldName As String
   Private _isTestObjectFieldName As String
   Private _fieldMap As EnergyLibraryObjectFieldMaps

   ''' <summary>
   ''' No argument is checked, so any of them may be Nothing.
   ''' </summary>
   Public Sub New(ClassName As String, TableName As String, IDFieldName As String, NameFieldName As String, DescriptionFieldName As String, IsTestObjectFieldName As String, FieldMap As EnergyLibraryObjectFieldMaps)
      _className = ClassName
      _tableName = TableName
      _idFieldName = IDFieldName
      _nameFieldName = NameFieldName
      _descriptionFieldName = DescriptionFieldName
      _isTestObjectFieldName = IsTestObjectFieldName
      ' Keeps the given field maps object itself, so maps added to it later are visible through
      ' FieldMap.
      _fieldMap = FieldMap
   End Sub

   'This property gets the system name for the Energy Library Object.
   Public ReadOnly Property ClassName As String
      Get
         Return _className
      End Get
   End Property

   'This property takes the system name of a energy library object and 
   'returns its respecive database table name.
   Public ReadOnly Property TableName As String
      Get
         Return _tableName
      End Get
   End Property

   'This property returns the database field that holds the ID field that can be used to
   'seperate (in the database) different versions of the same library object .
   Public ReadOnly Property IDFieldName As String
      Get
         Return _idFieldName
      End Get
   End Property

   'This property returns the database field used as a user readable ID for the Energy Library Object.
   Public ReadOnly Property NameFieldName As String
      Get
         Return _nameFieldName
      End Get
   End Property

   'This property  returns the database field used to store user readable 
   'description for the Energy Library Object.
   Public ReadOnly Property DescriptionFieldName As String
      Get
         Return _descriptionFieldName
      End Get
   End Property

   'This read only property returns the database field name indicating that the library object has test data.
   Public ReadOnly Property IsTestObjectFieldName As String
      Get
         Return _isTestObjectFieldName
      End Get
   End Property

   'Returns an EnergyLibraryObjectFieldMaps instance that contains 
   'the needed mapping between the Library Field Name and Object Property for 
   'the Energy Library Object Type associated with this object type map.
   Public ReadOnly Property FieldMap As EnergyLibraryObjectFieldMaps
      Get
         Return _fieldMap
      End Get
   End Property

End Class
