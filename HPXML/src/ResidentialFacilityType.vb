' Holds a ResidentialFacilityType_simple value as the text of an HPXML element, with an optional
' dataSource attribute. XmlSerializer writes the text from Value and emits the attribute only when
' dataSourceSpecified is True. Deserialization sets the flag when the attribute exists.
Imports System.Xml.Serialization

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class ResidentialFacilityType

    Private dataSourceField As DataSource

    ''' <summary>
    ''' Tied to dataSource through the Specified naming rule and False on a new instance.
    ''' </summary>
    Private dataSourceFieldSpecified As Boolean

    Private valueField As ResidentialFacilityType_simple

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>
    Public Property dataSource() As DataSource
        Get
            ' Holds the default value when the attribute was absent on read; check the flag before
            ' trusting it.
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
    Public Property Value() As ResidentialFacilityType_simple
        Get
            ' XmlText maps this to the element content, so there is no child element for it.
            Return Me.valueField
        End Get
        Set(ByVal value As ResidentialFacilityType_simple)
            Me.valueField = value
        End Set
    End Property
End Class
