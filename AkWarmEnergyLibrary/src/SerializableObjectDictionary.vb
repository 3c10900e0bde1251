Imports System.Collections
Imports System.Collections.Generic
Imports System.Xml
Imports System.Xml.Serialization
Imports System.Xml.Schema
Imports System.IO


''' <summary>
''' Keys are entity class names. Each value is a List of that class, written as ArrayOf followed by
''' the key, with one child element per item.
''' </summary>
<XmlRoot("dictionary")> _
Public Class SerializableObjectDictionary(Of TKey)
	Implements IDictionary(Of TKey, Object), IXmlSerializable

#Region "IDictionary Members"

#Region "Variables and Properties"
   Private _innerDictionary As Dictionary(Of TKey, Object)

   Public Sub New()
      _innerDictionary = New Dictionary(Of TKey, Object)
   End Sub

   ''' <summary>
   ''' A missing key returns Nothing instead of throwing, and setting a key replaces any existing
   ''' value.
   ''' </summary>
   Default Public Property Item(ByVal key As TKey) As Object Implements IDictionary(Of TKey, Object).Item
		Get
			If _innerDictionary.ContainsKey(key) Then
				Return _innerDictionary.Item(key)
			Else
				Return Nothing
			End If
		End Get
		Set(ByVal value As Object)
			_innerDictionary(key) = value
		End Set
	End Property
#End Region

#Region "Functions"
   Public Function ContainsKey(ByVal key As TKey) As Boolean Implements IDictionary(Of TKey, Object).ContainsKey
		Return _innerDictionary.ContainsKey(key)
	End Function

	Public Function Remove(ByVal key As TKey) As Boolean Implements IDictionary(Of TKey, Object).Remove
		Return _innerDictionary.Remove(key)
	End Function

	Public Function TryGetValue(ByVal key As TKey, ByRef value As Object) As Boolean Implements IDictionary(Of TKey, Object).TryGetValue
		Return _innerDictionary.TryGetValue(key, value)
	End Function

	Public ReadOnly Property Keys() As System.Collections.Generic.ICollection(Of TKey) Implements System.Collections.Generic.IDictionary(Of TKey, Object).Keys
		Get
			Return _innerDictionary.Keys
		End Get
	End Property

	Public ReadOnly Property Values() As System.Collections.Generic.ICollection(Of Object) Implements System.Collections.Generic.IDictionary(Of TKey, Object).Values
		Get
			Return _innerDictionary.Values
		End Get
	End Property

	''' <summary>
	''' Throws on a duplicate key, unlike setting through Item.
	''' </summary>
	Public Sub Add(ByVal key As TKey, ByVal value As Object) Implements System.Collections.Generic.IDictionary(Of TKey, Object).Add
		_innerDictionary.Add(key, value)
	End Sub

	Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
		Return _innerDictionary.GetEnumerator()
	End Function

	Public Function GetEnumerator2() As System.Collections.Generic.IEnumerator(Of System.Collections.Generic.KeyValuePair(Of TKey, Object))
		Return _innerDictionary.GetEnumerator()
	End Function

	'Interface required for IEnumerator(Of KeyValuePair(Of TKey, Object)) 
	Private Function GetEnumerator2_2() As IEnumerator(Of KeyValuePair(Of TKey, Object)) Implements IEnumerable(Of KeyValuePair(Of TKey, Object)).GetEnumerator
		Return Me.GetEnumerator2
	End Function


	Public Function Contains(ByVal item As System.Collections.Generic.KeyValuePair(Of TKey, Object)) As Boolean Implements System.Collections.Generic.ICollection(Of System.Collections.Generic.KeyValuePair(Of TKey, Object)).Contains
		Return CType(_innerDictionary, ICollection(Of KeyValuePair(Of TKey, Object))).Contains(item)
	End Function

	Public Function Remove(ByVal item As System.Collections.Generic.KeyValuePair(Of TKey, Object)) As Boolean Implements System.Collections.Generic.ICollection(Of System.Collections.Generic.KeyValuePair(Of TKey, Object)).Remove
		Return CType(_innerDictionary, ICollection(Of KeyValuePair(Of TKey, Object))).Remove(item)
	End Function

	Public ReadOnly Property Count() As Integer Implements System.Collections.Generic.ICollection(Of System.Collections.Generic.KeyValuePair(Of TKey, Object)).Count
		Get
			Return _innerDictionary.Count
		End Get
	End Property

	Public ReadOnly Property IsReadOnly() As Boolean Implements System.Collections.Generic.ICollection(Of System.Collections.Generic.KeyValuePair(Of TKey, Object)).IsReadOnly
		Get
			Return CType(_innerDictionary, ICollection(Of KeyValuePair(Of TKey, Object))).IsReadOnly
		End Get
	End Property

	Public Sub Add(ByVal item As System.Collections.Generic.KeyValuePair(Of TKey, Object)) Implements System.Collections.Generic.ICollection(Of System.Collections.Generic.KeyValuePair(Of TKey, Object)).Add
		CType(_innerDictionary, ICollection(Of KeyValuePair(Of TKey, Object))).Add(item)
	End Sub

	Public Sub Clear() Implements System.Collections.Generic.ICollection(Of System.Collections.Generic.KeyValuePair(Of TKey, Object)).Clear
		_innerDictionary.Clear()
	End Sub

	Public Sub CopyTo(ByVal array() As System.Collections.Generic.KeyValuePair(Of TKey, Object), ByVal arrayIndex As Integer) Implements System.Collections.Generic.ICollection(Of System.Collections.Generic.KeyValuePair(Of TKey, Object)).CopyTo
		CType(_innerDictionary, ICollection(Of KeyValuePair(Of TKey, Object))).CopyTo(array, arrayIndex)
	End Sub
#End Region
#End Region

#Region "IXmlSerializable Members"
   Public Function GetSchema() As XmlSchema Implements IXmlSerializable.GetSchema
      Return Nothing
   End Function

   Public Sub ReadXml(reader As XmlReader) Implements IXmlSerializable.ReadXml
      Dim KeySerializer As XmlSerializer = New XmlSerializer(GetType(TKey))

		'Move past the Start of Dictionary Element Tag
		Dim IsEmpty As Boolean = reader.IsEmptyElement
		' IsEmptyElement has to be read before Read moves the reader off the root element.
		reader.Read()
		' An empty root raises an error, so a library with no entries cannot be loaded.
		If IsEmpty Then
			Err.Raise(&H80040002, "AkWarmEnergyLibrary.SerializableObjectDictionary.ReadXml", "The XmlStream passed to the serializer had no data.")
		End If

      'Loop till end of the input stream.
      Do While reader.NodeType <> XmlNodeType.EndElement

         'Move past the start of item element tag
         reader.ReadStartElement("item")

			'Move past the start of key tag.  Deserialize the key value from inside that element tag.
			reader.ReadStartElement("key")				'Start of the Key Container
			Dim KeyValue As TKey = KeySerializer.Deserialize(reader)
         reader.ReadEndElement()                'close Key container

			'Move past the start of value tag. Deserialize the generic list.  Note: I can get the correct generic list type along with 
			'the class name of the list since nested tags could make parcing the value difficult to understand/read if this was not done.
			'Then create an XmlSerializer of the type I need so I can then deserialize the list.
			reader.ReadStartElement("value")				'Start of the Value Container
			' Both the list tag and the list type come from the key text. The key must therefore
			' name a class in AkWarmEnergyLibraryEntities and match the tag WriteXml wrote.
			Dim ArrayTag As String = "ArrayOf" & KeyValue.ToString()
			reader.ReadStartElement(ArrayTag)				'Start of the Generic List Container

			Dim ListObject = NewGenericListFromClassName(KeyValue.ToString())
			Dim ListType As Type = NewObjectFromClassName(KeyValue.ToString()).GetType()
			Dim ItemSerializer As XmlSerializer = New XmlSerializer(ListType)

			' Each child element is deserialized as the key's class. Deserialize moves the reader
			' past it, and the loop stops at the closing list tag.
			Do While reader.NodeType <> XmlNodeType.EndElement
				Dim MyObject As Object = ItemSerializer.Deserialize(reader)
				ListObject.Add(MyObject)
			Loop

			reader.ReadEndElement()					'End of the Generic List Container
			' A key that appears twice in the file throws here.
			_innerDictionary.Add(KeyValue, ListObject)

         reader.ReadEndElement()                  'End Value
			' Closes the item element. The loop then expects either another item or the closing
			' root tag.
			reader.ReadEndElement()
      Loop

		' Consumes the closing root tag, because ReadXml must read the whole wrapper element.
		reader.ReadEndElement()
	End Sub


	''' <summary>
	''' The caller writes the root element, so only the items are written here.
	''' </summary>
	Public Sub WriteXml(writer As XmlWriter) Implements IXmlSerializable.WriteXml
		Dim KeySerializer As XmlSerializer = New XmlSerializer(GetType(TKey))

		'Loop thru each entry in the library dictionary of generic lists
		For Each Key As TKey In Keys
			Dim KeyList = Me(Key)
			writer.WriteStartElement("item")		'Start Item

			'Write the key
			writer.WriteStartElement("key")			'Start Key
			KeySerializer.Serialize(writer, Key)
			writer.WriteEndElement()				'End Key

			'Start of value
			writer.WriteStartElement("value")		'Start Value

			Dim ArrayTag As String = "ArrayOf" & Key.ToString()
			writer.WriteStartElement(ArrayTag)		'Start Array Tag

			Dim ListObject = NewGenericListFromClassName(Key.ToString())
			Dim ListType As Type = NewObjectFromClassName(Key.ToString()).GetType()
			Dim ItemSerializer As XmlSerializer = New XmlSerializer(ListType)

			'Write the item
			For Each Item As Object In CType(Me(Key), ICollection)
				' Items are written with a serializer for the key's class, so the list should hold
				' only that class.
				ItemSerializer.Serialize(writer, Item)
			Next
			writer.WriteEndElement()                'End GenericList
			writer.WriteEndElement()                'End Value
			writer.WriteEndElement()					'End Item
		Next
	End Sub

#End Region
End Class
