Imports System.IO
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Xml
Imports System.Xml.Serialization
Imports System.Text
Imports System.Reflection
Imports Microsoft.VisualBasic
Imports System.Collections.Generic
Imports System.Linq

''' <summary>
''' An object that can be expressed as a string and serialized in binary format and then rehydrated from the serialized form.
''' <remarks>Serialization is the process of taking an in-memory data representation and converting it into physical, exchangeable form for storage or transfer.
''' Deserialization is the inverse process of converting a serialized format into memory-resident data.</remarks>
''' </summary>
<Serializable()> Public Class SmartObject

    ''' <summary>
    ''' Writes the runtime type, so a subclass needs a public parameterless constructor, and
    ''' only public members are written. StringWriter reports UTF-16, so the declaration says
    ''' utf-16.
    ''' </summary>
    Public Overrides Function ToString() As String
        Dim xmlFormatter As XmlSerializer = New XmlSerializer(Me.GetType)
        Dim writer As New StringWriter
        xmlFormatter.Serialize(writer, Me)
        Return writer.ToString
    End Function

    Public Function ToXML_UTF8() As String
        Dim xmlFormatter As XmlSerializer = New XmlSerializer(Me.GetType)
        Dim memoryStream As MemoryStream = New MemoryStream()
        ' The default UTF8Encoding constructor emits no byte order mark, so none appears at
        ' the front of the string.
        Dim textWriter As XmlTextWriter = New XmlTextWriter(memoryStream, New UTF8Encoding())
        Dim utf8xml As String

        'serialize the object to utf-8 format
        xmlFormatter.Serialize(textWriter, Me)
        ' Flush before reading the buffer, or the end of the XML may still sit in the writer.
        textWriter.Flush()
        utf8xml = System.Text.Encoding.UTF8.GetString(memoryStream.ToArray())

        Return utf8xml

    End Function

    ''' <summary>
    ''' Returns a clone of the object; be sure to cast to the actual object type,
    ''' </summary>
    ''' <returns>a deep copy of the objet as a SmartObject type. Cast to your object
    ''' type when referencing the object</returns>
    ''' <remarks>Make sure any variables added to the inherited object are accounted for in 
    ''' cloning. The ones that must be accounted for are ones that point to other objects,
    ''' not ones that simply have value. "Object" vars must be serialized to be cloned.</remarks>
    Public Overridable Function Clone() As Object
        Dim memStream As New MemoryStream
        Dim formatter As New BinaryFormatter
        ' Every object reachable from this one must be marked Serializable, or Serialize
        ' throws.
        formatter.Serialize(memStream, Me)
        ' Rewind so Deserialize reads from the start of what was just written.
        memStream.Position = 0
        Clone = formatter.Deserialize(memStream)
    End Function

    Public Function GetDataByName(ByVal dataName As String, Optional ByVal delimiter As Char = "_"c) As String
        Dim retData As Object
        Dim retProp As PropertyInfo
        Dim retField As FieldInfo
        Dim dataType As System.Type
        Dim precBoundary As Integer = -1
        Dim ex As Exception
        Dim dataMembers() As String = dataName.Split(delimiter)

        ' A one-character last segment that is a digit sets the decimal places and is dropped
        ' from the path. "Area_2" reads Area and formats 1234.5 as "1,234.50". Any other
        ' single character stays a member name.
        If dataMembers.Last.Length = 1 Then
            Try
                precBoundary = CInt(dataMembers.Last)
                ReDim Preserve dataMembers(dataMembers.Count - 2)
            Catch ex
            End Try
        End If

        retData = Me

        For Each member As String In dataMembers

            If retData Is Nothing Then Return ""
            dataType = retData.GetType
            ' Only public members match, case-sensitively, and a property wins over a field
            ' with the same name.
            retProp = dataType.GetProperty(member)

            If retProp IsNot Nothing Then
                retData = retProp.GetValue(retData, Nothing)
            Else
                retField = dataType.GetField(member)
                If retField IsNot Nothing Then
                    retData = retField.GetValue(retData)
                Else
                    Return "Invalid Name"
                End If
            End If
        Next


        If retData Is Nothing Then Return ""
        If precBoundary < 0 Then
            Return retData.ToString
        Else
            ' With 0 places no digits follow the point, giving a whole number with grouping.
            Return Format(retData, "#,0." & If(precBoundary > 0, New String("0"c, precBoundary), ""))
        End If

    End Function

    ''' <summary>
    ''' WkBk is used late-bound, so Excel member names are resolved at run time. A cell whose
    ''' text is exactly "[name]" gets the value for the dotted name. Names not found fall back
    ''' to altDict, whose keys must be lower case.
    ''' </summary>
    Public Sub FillExcelWorkbook(ByVal WkBk As Object, ByVal altDict As Dictionary(Of String, String))

        Dim wksht As Object
        Dim rng As Object
        Dim wasLocked As Boolean
        Dim entryData As String
        Dim dataName As String
        Dim dataValue As String

        For Each wksht In WkBk.Worksheets

            wasLocked = wksht.ProtectContents

            For Each rng In wksht.UsedRange
                ' Locked cells are skipped only on a protected sheet, where they cannot be
                ' written; on an unprotected sheet every cell is filled.
                If wasLocked And rng.Locked Then
                Else
                    If rng.Value2 IsNot Nothing Then
                        entryData = rng.Value2.ToString

                        If entryData.Length > 0 AndAlso (entryData.Substring(0, 1) = "[" And entryData.Substring(entryData.Length - 1, 1) = "]") Then
                            dataName = entryData.Substring(1, entryData.Length - 2)

                            dataValue = GetDataByName(dataName, ".")

                            If dataValue = "Invalid Name" And altDict IsNot Nothing Then
                                If altDict.ContainsKey(dataName.ToLower) Then
                                    dataValue = altDict(dataName.ToLower)
                                End If
                            End If

                            ' When neither lookup finds the name, the cell gets the text
                            ' "Invalid Name".
                            rng.Value2 = dataValue
                        End If
                    End If
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' Reverses ToString or ToXML_UTF8. ReturnObjectType must match the type that wrote the
    ''' XML, and the caller casts the result.
    ''' </summary>
    Public Shared Function Rehydrate(ByVal xml As String, ByVal ReturnObjectType As System.Type) As Object
        Dim sObj As Object
        Dim xmlFormatter As XmlSerializer = New XmlSerializer(ReturnObjectType)
        Dim reader As New StringReader(xml)

        sObj = xmlFormatter.Deserialize(reader)
        Return sObj

    End Function

End Class
