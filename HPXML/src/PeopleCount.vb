' Holds a Double as the text of an HPXML element, with an optional dataSource attribute.
' XmlSerializer formats the number through XmlConvert, so 3 is written as "3" and 1.5 as "1.5"
' whatever the current culture. dataSourceSpecified controls the attribute.
Imports System.Xml.Serialization

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class PeopleCount

    Private dataSourceField As DataSource

    ''' <summary>
    ''' Starts False. The serializer sets it to True only when the dataSource attribute is present
    ''' on read.
    ''' </summary>
    Private dataSourceFieldSpecified As Boolean

    ''' <summary>
    ''' A Double rather than an integer type, so fractional counts such as 2.5 are kept as given,
    ''' and a new instance writes 0.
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
            ' No checks on range or sign; the stored number is returned and written unchanged.
            Return Me.valueField
        End Get
        Set(ByVal value As Double)
            Me.valueField = value
        End Set
    End Property
End Class
