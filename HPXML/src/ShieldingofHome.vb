' Wraps a ShieldingofHome_simple value as element text, with an optional dataSource attribute in
' the HPXML namespace. XmlSerializer maps the value and the attribute, and dataSourceSpecified
' decides whether the attribute is written.
Imports System.Xml.Serialization

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class ShieldingofHome

    Private dataSourceField As DataSource

    ''' <summary>
    ''' Starts False. It is set to True on read only when the dataSource attribute was present, and
    ''' while it stays False the attribute is omitted on write.
    ''' </summary>
    Private dataSourceFieldSpecified As Boolean

    Private valueField As ShieldingofHome_simple

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set(ByVal value As DataSource)
            ' Assigning a source leaves the flag unchanged.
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
    Public Property Value() As ShieldingofHome_simple
        Get
            ' Written as element text each time, since no Specified flag guards Value.
            Return Me.valueField
        End Get
        Set(ByVal value As ShieldingofHome_simple)
            Me.valueField = value
        End Set
    End Property
End Class
