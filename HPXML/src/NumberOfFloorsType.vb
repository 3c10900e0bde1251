' Wraps a Double as the text of an HPXML element, with an optional dataSource attribute.
' XmlSerializer writes the number with XmlConvert, which is culture-invariant, so 2.5 is written
' as "2.5" under any current culture. dataSourceSpecified controls the attribute.
Imports System.Xml.Serialization

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class NumberOfFloorsType

    Private dataSourceField As DataSource

    ''' <summary>
    ''' While False, the dataSource attribute is left out. The serializer sets this to True on read
    ''' when the attribute appears.
    ''' </summary>
    Private dataSourceFieldSpecified As Boolean

    ''' <summary>
    ''' A plain Double that cannot be Nothing, so a new instance serializes its text as 0.
    ''' </summary>
    Private valueField As Double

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
            Me.dataSourceFieldSpecified = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlTextAttribute()>
    Public Property Value() As Double
        Get
            ' No range checks, so a negative or fractional floor count passes through unchanged.
            Return Me.valueField
        End Get
        Set(ByVal value As Double)
            Me.valueField = value
        End Set
    End Property
End Class
