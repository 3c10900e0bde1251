' Wraps an OccupantIncomeRangeUnits_simple value as the text of an HPXML element, with an optional
' dataSource attribute. XmlSerializer writes Value as text and writes the attribute only when
' dataSourceSpecified is True. Both are filled on read.
Imports System.Xml.Serialization

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class OccupantIncomeRangeUnits

    Private dataSourceField As DataSource

    ''' <summary>
    ''' Linked to dataSource by name. It starts False, so a new instance writes no attribute until a
    ''' caller sets it.
    ''' </summary>
    Private dataSourceFieldSpecified As Boolean

    Private valueField As OccupantIncomeRangeUnits_simple

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set(ByVal value As DataSource)
            ' Accepts any value without checks.
            Me.dataSourceField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property dataSourceSpecified() As Boolean
        Get
            ' XmlIgnore keeps this flag out of the XML; it only decides whether dataSource is
            ' written.
            Return Me.dataSourceFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.dataSourceFieldSpecified = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlTextAttribute()>
    Public Property Value() As OccupantIncomeRangeUnits_simple
        Get
            ' Mapped through XmlText, so the value is the element's content rather than a child
            ' element.
            Return Me.valueField
        End Get
        Set(ByVal value As OccupantIncomeRangeUnits_simple)
            Me.valueField = value
        End Set
    End Property
End Class
