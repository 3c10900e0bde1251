Imports System.Text
Imports System.Text.RegularExpressions

''' <summary>
''' Describes one database column of an entity class and generates the Visual Basic text for its
''' private member and public property.
''' </summary>
Public Class EnergyLibraryObjectFieldMap
   Private _className As String
   Private _fieldName As String
   Private _attributeName As String
   Private _databaseDatatypeName As String
   Private _isNullable As Boolean

   Public Sub New(ClassName As String, FieldName As String, AttributeName As String, DatabaseDatatypeName As String, IsNullable As Boolean)
      _className = ClassName
      _fieldName = FieldName
      _attributeName = AttributeName
      _databaseDatatypeName = DatabaseDatatypeName
      _isNullable = IsNullable
   End Sub

#Region "Easy Accessors"
   Public ReadOnly Property ClassName As String
      Get
         Return _className
      End Get
   End Property

   Public ReadOnly Property FieldName As String
      Get
         Return _fieldName
      End Get
   End Property

   Public ReadOnly Property AttributeName As String
      Get
         Return _attributeName
      End Get
   End Property

   Public ReadOnly Property DatabaseDatatypeName As String
      Get
         Return _databaseDatatypeName
      End Get
   End Property

   ''' <summary>
   ''' For example, a nullable "Int32" gives "Nullable(Of Integer)". Names other than Int16 and
   ''' Int32 pass through unchanged, so "Double" stays "Double".
   ''' </summary>
   Public ReadOnly Property CodeDatatypeName As String
      Get
         Dim TypeName As String
         Dim SystemType As Type = Type.GetType("System." & _databaseDatatypeName)
         If _isNullable AndAlso (SystemType Is Nothing OrElse SystemType.IsValueType) Then
            TypeName = "Nullable(Of %T%)"
         Else
            TypeName = "%T%"
         End If

         'Correct the type name if there is a wierd name mis-match.
         TypeName = TypeName.Replace("%T%", ConvertDatabaseToCodeDatatypeName(_databaseDatatypeName))

         Return TypeName
      End Get
   End Property

   Public ReadOnly Property CodePrivateMemberName As String
      Get
         ' Only the first letter is lowercased, so "WallArea" gives "_wallArea". An empty
         ' AttributeName throws, and names that differ only in the case of their first letter give
         ' the same member.
         Return "_" & AttributeName.Substring(0, 1).ToLower & AttributeName.Substring(1)
      End Get
   End Property

   ''' <summary>
   ''' Returns the source code declaration text needed to declare a private object in the Energy Library Object Class 
   ''' that correspondes to this field definition.
   ''' </summary>
   ''' <value>Private _&lt;Object Name&gt; As &lt;Object Type&gt;</value>
   ''' <returns>as String</returns>
   ''' <remarks></remarks>
   Public ReadOnly Property CodePrivateMemberText As String
      Get
         ' Produces one tab-indented line with no line break at the end.
         Return vbTab & "Private " & CodePrivateMemberName & " As " & CodeDatatypeName
      End Get
   End Property

   ''' <summary>
   ''' Returns a string that contains the source code test needed to declare a property function
   ''' that returns the value held by the corresponding private object declared in class that contains
   ''' this method.
   ''' </summary>
   ''' <value></value>
   ''' <returns></returns>
   ''' <remarks></remarks>
   Public ReadOnly Property CodePublicPropertyText As String
      Get
         ' The property type, setter parameter and private member all use CodeDatatypeName, so the
         ' generated types agree. Every generated line ends with a line break.
         Dim PropertyText As New StringBuilder
         'The Energy Library object class has one data member for each database column required for the object.
         'For that data member it declares a public property with a getter and a setter
         'That returns the value of the respective private data member.
         PropertyText.AppendLine(vbTab & "Public Property " & AttributeName & "() As " & CodeDatatypeName)
         PropertyText.AppendLine(vbTab & vbTab & "Get")
         PropertyText.AppendLine(vbTab & vbTab & vbTab & "Return " & CodePrivateMemberName)
         PropertyText.AppendLine(vbTab & vbTab & "End Get")
         PropertyText.AppendLine(vbTab & vbTab & "Set(ByVal value As " & CodeDatatypeName & ")")
         PropertyText.AppendLine(vbTab & vbTab & vbTab & CodePrivateMemberName & " = value")
         PropertyText.AppendLine(vbTab & vbTab & "End Set")
         PropertyText.AppendLine(vbTab & "End Property")

         Return PropertyText.ToString()
      End Get
   End Property
#End Region

#Region "Helper Functions"
   Private Function ConvertDatabaseToCodeDatatypeName(ByVal DatabaseDatatypeName As String) As String
      Select Case DatabaseDatatypeName
         Case "Int16"
            Return "Short"
         Case "Int32"
            Return "Integer"
         Case Else
            Return DatabaseDatatypeName
      End Select
   End Function
#End Region

End Class
