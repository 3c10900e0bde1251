' Holds an IECCYear_simple value as element text, with an optional dataSource attribute.
' IECCClimateZoneType uses this as its Year child. XmlSerializer performs the mapping, and
' dataSourceSpecified gates the attribute.
Imports System.Xml.Serialization

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class IECCYear

    Private dataSourceField As DataSource

    ''' <summary>
    ''' Paired with dataSource by the Specified naming rule. It is False on a new instance, so no
    ''' attribute is written.
    ''' </summary>
    Private dataSourceFieldSpecified As Boolean

    Private valueField As IECCYear_simple

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set(ByVal value As DataSource)
            ' Storing a source leaves dataSourceSpecified unchanged.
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
    Public Property Value() As IECCYear_simple
        Get
            ' Returned as stored and written as text with no flag guarding it.
            Return Me.valueField
        End Get
        Set(ByVal value As IECCYear_simple)
            Me.valueField = value
        End Set
    End Property
End Class
