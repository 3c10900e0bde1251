' Wraps one ClimateZoneDOE_simple value as the text content of an element in the HPXML namespace,
' with an optional dataSource attribute beside it. XmlSerializer maps Value to the element text
' and dataSource to the attribute, and writes the attribute only while dataSourceSpecified is
' True.
Imports System.Xml.Serialization

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class ClimateZoneDOE

    Private dataSourceField As DataSource

    ''' <summary>
    ''' Starts as False, so a new instance writes no dataSource attribute until this flag is set to
    ''' True.
    ''' </summary>
    Private dataSourceFieldSpecified As Boolean

    Private valueField As ClimateZoneDOE_simple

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
            ' Tied to dataSource by the serializer's Specified naming rule, so the two must be
            ' kept in step by the caller.
            Me.dataSourceFieldSpecified = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlTextAttribute()>
    Public Property Value() As ClimateZoneDOE_simple
        Get
            ' Value has no Specified companion, so no flag controls whether the element text is
            ' written.
            Return Me.valueField
        End Get
        Set(ByVal value As ClimateZoneDOE_simple)
            Me.valueField = value
        End Set
    End Property
End Class
