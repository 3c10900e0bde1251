' Stores an EducationLevels_simple value that XmlSerializer writes as the text of the element,
' plus a dataSource attribute. The attribute is written only when dataSourceSpecified is True. On
' read, the serializer fills Value from the text and raises the flag when the attribute exists.
Imports System.Xml.Serialization

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class EducationLevels

    Private dataSourceField As DataSource

    ''' <summary>
    ''' Linked by name to dataSource. It is the only thing that decides whether the attribute is
    ''' written.
    ''' </summary>
    Private dataSourceFieldSpecified As Boolean

    Private valueField As EducationLevels_simple

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set(ByVal value As DataSource)
            ' Storing a source here leaves dataSourceSpecified unchanged, so the attribute can
            ' still be omitted.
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
    Public Property Value() As EducationLevels_simple
        Get
            ' Maps to the element's text through XmlText, so the element has no child element for
            ' the value.
            Return Me.valueField
        End Get
        Set(ByVal value As EducationLevels_simple)
            Me.valueField = value
        End Set
    End Property
End Class
