' Stores a TermiteZone_simple value as the text of an HPXML element, with an optional dataSource
' attribute. XmlSerializer writes Value as text and emits dataSource only while
' dataSourceSpecified is True, setting that flag on read when the attribute appears.
Imports System.Xml.Serialization

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class TermiteZone

    Private dataSourceField As DataSource

    ''' <summary>
    ''' The sole switch for writing the dataSource attribute. It starts False.
    ''' </summary>
    Private dataSourceFieldSpecified As Boolean

    Private valueField As TermiteZone_simple

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set(ByVal value As DataSource)
            ' Assigning here alone does not make the attribute appear in the output.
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
    Public Property Value() As TermiteZone_simple
        Get
            ' Mapped through XmlText, so the element content is this value and there is no child
            ' element.
            Return Me.valueField
        End Get
        Set(ByVal value As TermiteZone_simple)
            Me.valueField = value
        End Set
    End Property
End Class
