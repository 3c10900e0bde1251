' Holds a GarageLocation_simple value serialized as element text, with an optional dataSource
' attribute in the HPXML namespace. XmlSerializer reads and writes the element; this class only
' stores the parts. dataSourceSpecified gates the attribute in both directions.
Imports System.Xml.Serialization

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class GarageLocation

    Private dataSourceField As DataSource

    ''' <summary>
    ''' Follows the serializer's Specified convention for dataSource: while False, the attribute is
    ''' omitted on write. When the attribute appears on read, the serializer sets it to True.
    ''' </summary>
    Private dataSourceFieldSpecified As Boolean

    Private valueField As GarageLocation_simple

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>
    Public Property dataSource() As DataSource
        Get
            ' Holds the default value when the attribute was missing from the input.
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
    <System.Xml.Serialization.XmlTextAttribute()>
    Public Property Value() As GarageLocation_simple
        Get
            ' Written as the element text each time the object is serialized, because no flag
            ' guards it.
            Return Me.valueField
        End Get
        Set(ByVal value As GarageLocation_simple)
            Me.valueField = value
        End Set
    End Property
End Class
