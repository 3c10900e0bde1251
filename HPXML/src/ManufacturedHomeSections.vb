' Stores a ManufacturedHomeSections_simple value that XmlSerializer writes as element text, plus a
' dataSource attribute. The attribute appears only when dataSourceSpecified is True. On read, the
' serializer sets that flag when the attribute is found.
Imports System.Xml.Serialization

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class ManufacturedHomeSections

    Private dataSourceField As DataSource

    ''' <summary>
    ''' False by default, so a caller that sets only dataSource still gets no attribute in the
    ''' output.
    ''' </summary>
    Private dataSourceFieldSpecified As Boolean

    Private valueField As ManufacturedHomeSections_simple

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
            ' XmlIgnore keeps the flag itself out of the XML.
            Return Me.dataSourceFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.dataSourceFieldSpecified = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlTextAttribute()>
    Public Property Value() As ManufacturedHomeSections_simple
        Get
            ' Value has no Specified companion, so nothing suppresses writing it as the element
            ' text.
            Return Me.valueField
        End Get
        Set(ByVal value As ManufacturedHomeSections_simple)
            Me.valueField = value
        End Set
    End Property
End Class
