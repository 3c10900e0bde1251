' Wraps an integer-typed element text held as a String, with an optional dataSource attribute.
' XmlSerializer maps Value to the text and writes dataSource only while dataSourceSpecified is
' True.
Imports System.Xml.Serialization

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class RadonZone

    Private dataSourceField As DataSource

    ''' <summary>
    ''' The serializer's Specified companion for dataSource. It is False until set, and True after a
    ''' read that found the attribute.
    ''' </summary>
    Private dataSourceFieldSpecified As Boolean

    ''' <summary>
    ''' Kept as a String, so the digits are never converted to a .NET numeric type here and are not
    ''' limited to the range of Int32 or Int64.
    ''' </summary>
    Private valueField As String

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set(ByVal value As DataSource)
            Me.dataSourceField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property dataSourceSpecified() As Boolean
        Get
            Return Me.dataSourceFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.dataSourceFieldSpecified = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlTextAttribute(DataType:="integer")>
    Public Property Value() As String
        Get
            ' Returns the text as read, so callers that need a number must parse it themselves and
            ' handle failure.
            Return Me.valueField
        End Get
        Set(ByVal value As String)
            ' Any string is stored, and nothing here checks that it is a valid integer.
            Me.valueField = value
        End Set
    End Property
End Class
