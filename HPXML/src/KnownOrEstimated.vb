' Wraps a KnownOrEstimated_simple value as the text of an HPXML element, alongside an optional
' dataSource attribute. XmlSerializer writes Value as text and emits dataSource only while
' dataSourceSpecified is True. On read it fills both and sets the flag when the attribute is
' there.
Imports System.Xml.Serialization

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class KnownOrEstimated

    Private dataSourceField As DataSource

    ''' <summary>
    ''' The serializer finds this flag by its name. It is the sole switch for writing the dataSource
    ''' attribute.
    ''' </summary>
    Private dataSourceFieldSpecified As Boolean

    Private valueField As KnownOrEstimated_simple

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set(ByVal value As DataSource)
            ' No validation; any DataSource value is stored as given.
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
    Public Property Value() As KnownOrEstimated_simple
        Get
            ' Mapped to the element text through XmlText, so the value sits between the tags and
            ' has no child element.
            Return Me.valueField
        End Get
        Set(ByVal value As KnownOrEstimated_simple)
            Me.valueField = value
        End Set
    End Property
End Class
