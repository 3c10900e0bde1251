Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace hesapi_v2
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Partial Public Class domestic_hot_water
        
        Private categoryField As Nullable(Of domestic_hot_waterCategory)
        
        Private categoryFieldSpecified As Boolean
        
        Private typeField As Nullable(Of domestic_hot_waterType)
        
        Private typeFieldSpecified As Boolean
        
        Private fuel_primaryField As Nullable(Of domestic_hot_waterFuel_primary)
        
        Private fuel_primaryFieldSpecified As Boolean
        
        Private efficiency_methodField As Nullable(Of domestic_hot_waterEfficiency_method)
        
        Private efficiency_methodFieldSpecified As Boolean
        
        Private yearField As Nullable(Of Integer)
        
        Private yearFieldSpecified As Boolean
        
        Private energy_factorField As Nullable(Of Single)
        
        Private energy_factorFieldSpecified As Boolean
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property category() As Nullable(Of domestic_hot_waterCategory)
            Get
                Return Me.categoryField
            End Get
            Set
                Me.categoryField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property categorySpecified() As Boolean
            Get
                Return Me.categoryFieldSpecified
            End Get
            Set
                Me.categoryFieldSpecified = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property [type]() As Nullable(Of domestic_hot_waterType)
            Get
                Return Me.typeField
            End Get
            Set
                Me.typeField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property typeSpecified() As Boolean
            Get
                Return Me.typeFieldSpecified
            End Get
            Set
                Me.typeFieldSpecified = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property fuel_primary() As Nullable(Of domestic_hot_waterFuel_primary)
            Get
                Return Me.fuel_primaryField
            End Get
            Set
                Me.fuel_primaryField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property fuel_primarySpecified() As Boolean
            Get
                Return Me.fuel_primaryFieldSpecified
            End Get
            Set
                Me.fuel_primaryFieldSpecified = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property efficiency_method() As Nullable(Of domestic_hot_waterEfficiency_method)
            Get
                Return Me.efficiency_methodField
            End Get
            Set
                Me.efficiency_methodField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property efficiency_methodSpecified() As Boolean
            Get
                Return Me.efficiency_methodFieldSpecified
            End Get
            Set
                Me.efficiency_methodFieldSpecified = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property year() As Nullable(Of Integer)
            Get
                Return Me.yearField
            End Get
            Set
                Me.yearField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property yearSpecified() As Boolean
            Get
                Return Me.yearFieldSpecified
            End Get
            Set
                Me.yearFieldSpecified = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property energy_factor() As Nullable(Of Single)
            Get
                Return Me.energy_factorField
            End Get
            Set
                Me.energy_factorField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property energy_factorSpecified() As Boolean
            Get
                Return Me.energy_factorFieldSpecified
            End Get
            Set
                Me.energy_factorFieldSpecified = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Partial Public Class generation
        
        Private solar_electricField As solar_electric
        
        Public Property solar_electric() As solar_electric
            Get
                Return Me.solar_electricField
            End Get
            Set
                Me.solar_electricField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Partial Public Class solar_electric
        
        Private capacity_knownField As Nullable(Of Integer)
        
        Private capacity_knownFieldSpecified As Boolean
        
        Private system_capacityField As Nullable(Of Single)
        
        Private system_capacityFieldSpecified As Boolean
        
        Private num_panelsField As Nullable(Of Integer)
        
        Private num_panelsFieldSpecified As Boolean
        
        Private yearField As Nullable(Of Integer)
        
        Private yearFieldSpecified As Boolean
        
        Private array_azimuthField As Nullable(Of solar_electricArray_azimuth)
        
        Private array_azimuthFieldSpecified As Boolean
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property capacity_known() As Nullable(Of Integer)
            Get
                Return Me.capacity_knownField
            End Get
            Set
                Me.capacity_knownField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property capacity_knownSpecified() As Boolean
            Get
                Return Me.capacity_knownFieldSpecified
            End Get
            Set
                Me.capacity_knownFieldSpecified = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property system_capacity() As Nullable(Of Single)
            Get
                Return Me.system_capacityField
            End Get
            Set
                Me.system_capacityField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property system_capacitySpecified() As Boolean
            Get
                Return Me.system_capacityFieldSpecified
            End Get
            Set
                Me.system_capacityFieldSpecified = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property num_panels() As Nullable(Of Integer)
            Get
                Return Me.num_panelsField
            End Get
            Set
                Me.num_panelsField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property num_panelsSpecified() As Boolean
            Get
                Return Me.num_panelsFieldSpecified
            End Get
            Set
                Me.num_panelsFieldSpecified = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property year() As Nullable(Of Integer)
            Get
                Return Me.yearField
            End Get
            Set
                Me.yearField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property yearSpecified() As Boolean
            Get
                Return Me.yearFieldSpecified
            End Get
            Set
                Me.yearFieldSpecified = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property array_azimuth() As Nullable(Of solar_electricArray_azimuth)
            Get
                Return Me.array_azimuthField
            End Get
            Set
                Me.array_azimuthField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property array_azimuthSpecified() As Boolean
            Get
                Return Me.array_azimuthFieldSpecified
            End Get
            Set
                Me.array_azimuthFieldSpecified = value
            End Set
        End Property
    End Class
    
End Namespace
