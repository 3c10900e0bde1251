' Holds a VerticalSurroundings_simple value as element text, with an optional dataSource
' attribute. XmlSerializer maps Value to the text and writes the attribute only while
' dataSourceSpecified is True. On read, it fills Value and raises the flag if the attribute is
' present.
Imports System.Xml.Serialization

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class VerticalSurroundings

    Private dataSourceField As DataSource

    ''' <summary>
    ''' Matched to dataSource by the serializer's Specified convention. It is False on a new
    ''' instance, so no attribute is written.
    ''' </summary>
    Private dataSourceFieldSpecified As Boolean

    Private valueField As VerticalSurroundings_simple

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set(ByVal value As DataSource)
            ' Stores the source without checks and without setting the flag.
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
    Public Property Value() As VerticalSurroundings_simple
        Get
            ' Returned as stored; Value has no Specified flag, so it is always part of the written
            ' element.
            Return Me.valueField
        End Get
        Set(ByVal value As VerticalSurroundings_simple)
            Me.valueField = value
        End Set
    End Property
End Class
