' Wraps a HouseholdType_simple value as the text of an HPXML element, with dataSource as an
' optional attribute. XmlSerializer maps the properties, and dataSourceSpecified must be True for
' the attribute to be written.
Imports System.Xml.Serialization

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class HouseholdType

    Private dataSourceField As DataSource

    ''' <summary>
    ''' Starts False. The serializer sets it to True on read only when the dataSource attribute was
    ''' present.
    ''' </summary>
    Private dataSourceFieldSpecified As Boolean

    Private valueField As HouseholdType_simple

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set(ByVal value As DataSource)
            ' Assigning here alone does not make the attribute appear in the output.
            Me.dataSourceField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property dataSourceSpecified() As Boolean
        Get
            ' XmlIgnore keeps this flag out of the XML itself; it only steers whether dataSource
            ' is written.
            Return Me.dataSourceFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.dataSourceFieldSpecified = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlTextAttribute()>
    Public Property Value() As HouseholdType_simple
        Get
            ' Returns the text value read from the element, or the value the caller last stored.
            Return Me.valueField
        End Get
        Set(ByVal value As HouseholdType_simple)
            Me.valueField = value
        End Set
    End Property
End Class
