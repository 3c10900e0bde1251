' Holds a MoistureType_simple value as the text of an element of type MoisureType, with an
' optional dataSource attribute. XmlSerializer maps the text and the attribute.
' dataSourceSpecified decides whether the attribute is written, and records on read whether it was
' present.
Imports System.Xml.Serialization

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class MoisureType

    Private dataSourceField As DataSource

    ''' <summary>
    ''' Matched to dataSource by the serializer's Specified pattern and starts False.
    ''' </summary>
    Private dataSourceFieldSpecified As Boolean

    Private valueField As MoistureType_simple

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>
    Public Property dataSource() As DataSource
        Get
            ' Holds the default value when the source attribute was missing from the input.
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
    Public Property Value() As MoistureType_simple
        Get
            ' The class name and the value type's name are spelled differently; code using this
            ' class must use MoisureType.
            Return Me.valueField
        End Get
        Set(ByVal value As MoistureType_simple)
            Me.valueField = value
        End Set
    End Property
End Class
