' Carries an Occupancy_simple value as element text, with an optional dataSource attribute.
' XmlSerializer maps both properties, and the attribute is written only while dataSourceSpecified
' is True.
Imports System.Xml.Serialization

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class Occupancy

    Private dataSourceField As DataSource

    ''' <summary>
    ''' The Specified companion for dataSource. It defaults to False and is set to True by the
    ''' serializer when the attribute is read.
    ''' </summary>
    Private dataSourceFieldSpecified As Boolean

    Private valueField As Occupancy_simple

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set(ByVal value As DataSource)
            ' Storing a source here does not raise the flag, so set dataSourceSpecified as well.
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
    Public Property Value() As Occupancy_simple
        Get
            ' Returned as stored; the value becomes the element text on write.
            Return Me.valueField
        End Get
        Set(ByVal value As Occupancy_simple)
            Me.valueField = value
        End Set
    End Property
End Class
