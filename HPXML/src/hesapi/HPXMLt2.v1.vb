' Defines XML-serializable data classes for a web service exchange: two request shapes that ask
' for label results over a date range, a two-field reply, and a wide record of per-label figures.
' Each class keeps its values in private fields behind properties. Every setter stores the field
' and then raises PropertyChanged with the property's own name, so bound views or listeners see
' each assignment as it happens. XmlElement Order numbers fix the element sequence that
' XmlSerializer writes, and date-typed members travel as calendar dates only. The classes share no
' state and never call each other; callers fill one in, and the serializer turns it into XML or
' builds it from XML.
Option Strict Off
Option Explicit On

Imports System
Imports System.Diagnostics
Imports System.Xml.Serialization

Namespace hesapi
	
	'''<remarks/>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
	 System.SerializableAttribute(),  _
	 System.Diagnostics.DebuggerStepThroughAttribute(),  _
	 System.ComponentModel.DesignerCategoryAttribute("code"),  _
	 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
	Public Class export_partner_label_results
		Inherits Object
		Implements System.ComponentModel.INotifyPropertyChanged
		
		''' <summary>
		''' Backs session_token, the first element written. A Nothing value leaves the element out
		''' of the output, because this attribute does not set IsNullable.
		''' </summary>
		Private session_tokenField As String
		
		''' <summary>
		''' Backs user_key, which follows session_token in element order. Like the token, it is
		''' omitted from the XML when it is Nothing.
		''' </summary>
		Private user_keyField As String
		
		''' <summary>
		''' Value-type field whose default is Date.MinValue. XmlSerializer still writes value types
		''' that were never assigned, so an unset start date goes out as the minimum date rather
		''' than being left out.
		''' </summary>
		Private start_dateField As Date
		
		''' <summary>
		''' Pairs with start_dateField to bound the requested range. Nothing here checks that the
		''' end falls on or after the start; the two are stored independently.
		''' </summary>
		Private end_dateField As Date
		
		''' <summary>
		''' Defaults to False, so a request built without touching is_async is serialized with false
		''' rather than with no element.
		''' </summary>
		Private is_asyncField As Boolean
		
		'''<remarks/>
		<System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
		Public Property session_token() As String
			Get
				Return Me.session_tokenField
			End Get
			Set
				' The field is stored before the event is raised so that any handler reading the
				' property sees the new value. The event fires on every assignment, even when the
				' value equals the old one.
				Me.session_tokenField = value
				Me.RaisePropertyChanged("session_token")
			End Set
		End Property
		
		'''<remarks/>
		<System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
		Public Property user_key() As String
			Get
				Return Me.user_keyField
			End Get
			Set
				' Same store-then-notify order as session_token. The name passed to
				' RaisePropertyChanged must match the property name, or listeners that filter by
				' name will miss the change.
				Me.user_keyField = value
				Me.RaisePropertyChanged("user_key")
			End Set
		End Property
		
		'''<remarks/>
		<System.Xml.Serialization.XmlElementAttribute(Order:=2, DataType:="date")>  _
		Public Property start_date() As Date
			Get
				Return Me.start_dateField
			End Get
			Set
				' Because of DataType date, only the day is serialized. A value whose time is
				' 14:30 is written without the time and comes back at midnight of that same day.
				Me.start_dateField = value
				Me.RaisePropertyChanged("start_date")
			End Set
		End Property
		
		'''<remarks/>
		<System.Xml.Serialization.XmlElementAttribute(Order:=3, DataType:="date")>  _
		Public Property end_date() As Date
			Get
				Return Me.end_dateField
			End Get
			Set
				' Truncated to the day just like start_date, so a range ending late in a day is
				' still sent as that day only.
				Me.end_dateField = value
				Me.RaisePropertyChanged("end_date")
			End Set
		End Property
		
		'''<remarks/>
		<System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
		Public Property is_async() As Boolean
			Get
				Return Me.is_asyncField
			End Get
			Set
				' Setting False on a new object still raises PropertyChanged, although the stored
				' value does not change.
				Me.is_asyncField = value
				Me.RaisePropertyChanged("is_async")
			End Set
		End Property
		
		''' <summary>
		''' The single change event for this object. If no handlers are attached, RaiseEvent in
		''' Visual Basic does nothing, so no null check is needed before raising it.
		''' </summary>
		Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
		
		''' <summary>
		''' Protected so that a subclass can announce changes to properties it adds. Handlers run
		''' synchronously on the caller's thread, before the setter returns.
		''' </summary>
		Protected Sub RaisePropertyChanged(ByVal propertyName As String)
			RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
		End Sub
	End Class
	
	'''<remarks/>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
	 System.SerializableAttribute(),  _
	 System.Diagnostics.DebuggerStepThroughAttribute(),  _
	 System.ComponentModel.DesignerCategoryAttribute("code"),  _
	 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
	Public Class export_label_results
		Inherits Object
		Implements System.ComponentModel.INotifyPropertyChanged
		
		''' <summary>
		''' Starts a request shape that shares its first four elements with
		''' export_partner_label_results. It then adds two exclusion strings and a fork flag where
		''' the partner shape has is_async.
		''' </summary>
		Private session_tokenField As String
		
		Private user_keyField As String
		
		Private start_dateField As Date
		
		Private end_dateField As Date
		
		''' <summary>
		''' Stored as one plain string. This class does not split, trim or validate it, so whatever
		''' text is assigned is written as-is inside the element.
		''' </summary>
		Private exclude_user_idsField As String
		
		''' <summary>
		''' Handled the same way as exclude_user_ids: a Nothing value omits the element, and an
		''' empty string writes an empty element.
		''' </summary>
		Private exclude_assessment_idsField As String
		
		''' <summary>
		''' Defaults to False, and like every value-type member it is always emitted, at position
		''' six in the element order.
		''' </summary>
		Private forkField As Boolean
		
		'''<remarks/>
		<System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
		Public Property session_token() As String
			Get
				Return Me.session_tokenField
			End Get
			Set
				Me.session_tokenField = value
				Me.RaisePropertyChanged("session_token")
			End Set
		End Property
		
		'''<remarks/>
		<System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
		Public Property user_key() As String
			Get
				Return Me.user_keyField
			End Get
			Set
				Me.user_keyField = value
				Me.RaisePropertyChanged("user_key")
			End Set
		End Property
		
		'''<remarks/>
		<System.Xml.Serialization.XmlElementAttribute(Order:=2, DataType:="date")>  _
		Public Property start_date() As Date
			Get
				Return Me.start_dateField
			End Get
			Set
				' Only the calendar day survives serialization here too, so time-of-day components
				' are lost in a round trip.
				Me.start_dateField = value
				Me.RaisePropertyChanged("start_date")
			End Set
		End Property
		
		'''<remarks/>
		<System.Xml.Serialization.XmlElementAttribute(Order:=3, DataType:="date")>  _
		Public Property end_date() As Date
			Get
				Return Me.end_dateField
			End Get
			Set
				Me.end_dateField = value
				Me.RaisePropertyChanged("end_date")
			End Set
		End Property
		
		'''<remarks/>
		<System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
		Public Property exclude_user_ids() As String
			Get
				Return Me.exclude_user_idsField
			End Get
			Set
				' Assignments are not checked for format, so any string, including a malformed
				' list, is accepted and raised as a change.
				Me.exclude_user_idsField = value
				Me.RaisePropertyChanged("exclude_user_ids")
			End Set
		End Property
		
		'''<remarks/>
		<System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
		Public Property exclude_assessment_ids() As String
			Get
				Return Me.exclude_assessment_idsField
			End Get
			Set
				' Notifies with the exact property name exclude_assessment_ids, keeping it
				' consistent for name-based listeners.
				Me.exclude_assessment_idsField = value
				Me.RaisePropertyChanged("exclude_assessment_ids")
			End Set
		End Property
		
		'''<remarks/>
		<System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
		Public Property fork() As Boolean
			Get
				Return Me.forkField
			End Get
			Set
				' Writes the flag and then notifies. A listener that sets fork again from inside
				' its handler would re-enter this setter.
				Me.forkField = value
				Me.RaisePropertyChanged("fork")
			End Set
		End Property
		
		''' <summary>
		''' Declared separately in each class because the classes share no base type beyond Object.
		''' </summary>
		Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
		
		''' <summary>
		''' Builds a new PropertyChangedEventArgs on each call, so one assignment produces exactly
		''' one event object.
		''' </summary>
		Protected Sub RaisePropertyChanged(ByVal propertyName As String)
			RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
		End Sub
	End Class
	
	'''<remarks/>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
	 System.SerializableAttribute(),  _
	 System.Diagnostics.DebuggerStepThroughAttribute(),  _
	 System.ComponentModel.DesignerCategoryAttribute("code"),  _
	 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
	Public Class export_label_results_result
		Inherits Object
		Implements System.ComponentModel.INotifyPropertyChanged
		
		''' <summary>
		''' Defaults to False. When the status element is missing from incoming XML, the
		''' deserialized object therefore reports False.
		''' </summary>
		Private statusField As Boolean
		
		''' <summary>
		''' Holds the reply's second element. Unlike the other strings in this namespace, its
		''' element is marked nullable.
		''' </summary>
		Private urlField As String
		
		'''<remarks/>
		<System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
		Public Property status() As Boolean
			Get
				Return Me.statusField
			End Get
			Set
				Me.statusField = value
				Me.RaisePropertyChanged("status")
			End Set
		End Property
		
		'''<remarks/>
		<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=1)>  _
		Public Property url() As String
			Get
				Return Me.urlField
			End Get
			Set
				' Because IsNullable is true, a Nothing value is written as an element with
				' xsi:nil="true" instead of being dropped. Reading that nil element back sets url
				' to Nothing.
				Me.urlField = value
				Me.RaisePropertyChanged("url")
			End Set
		End Property
		
		Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
		
		Protected Sub RaisePropertyChanged(ByVal propertyName As String)
			RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
		End Sub
	End Class
	
	'''<remarks/>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
	 System.SerializableAttribute(),  _
	 System.Diagnostics.DebuggerStepThroughAttribute(),  _
	 System.ComponentModel.DesignerCategoryAttribute("code"),  _
	 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
	Public Class extended_result
		Inherits Object
		Implements System.ComponentModel.INotifyPropertyChanged
		
		''' <summary>
		''' Starts a 35-element record ordered 0 through 34. Nearly all of its members are Integer,
		''' so incoming text that is not a whole number, or that falls outside the Int32 range,
		''' makes deserialization fail instead of storing a value.
		''' </summary>
		Private label_numberField As Integer
		
		Private building_idField As Integer
		
		Private weather_station_locationField As String
		
		''' <summary>
		''' The only date member of this record. It is serialized as a day without a time, the same
		''' as the request dates.
		''' </summary>
		Private create_label_dateField As Date
		
		''' <summary>
		''' Typed Integer rather than Boolean, so any whole number is accepted and stored unchanged.
		''' </summary>
		Private cooling_presentField As Integer
		
		''' <summary>
		''' From here on, most figures come in base and package pairs that sit next to each other in
		''' element order. For example, source_energy_total_base is at 5 and
		''' source_energy_total_package is at 6.
		''' </summary>
		Private source_energy_total_baseField As Integer
		
		Private source_energy_total_packageField As Integer
		
		Private source_energy_asset_baseField As Integer
		
		Private source_energy_asset_packageField As Integer
		
		''' <summary>
		''' Cost values are whole integers. Fractional text such as 12.5 in the XML cannot be read
		''' into this field.
		''' </summary>
		Private base_costField As Integer
		
		Private package_costField As Integer
		
		Private source_eui_baseField As Integer
		
		Private source_eui_packageField As Integer
		
		''' <summary>
		''' Score pair at orders 13 and 14. The class does not compare the two or require one to
		''' exceed the other.
		''' </summary>
		Private base_scoreField As Integer
		
		Private package_scoreField As Integer
		
		Private site_energy_baseField As Integer
		
		Private site_energy_packageField As Integer
		
		Private site_eui_baseField As Integer
		
		Private site_eui_packageField As Integer
		
		Private carbon_baseField As Integer
		
		Private carbon_packageField As Integer
		
		''' <summary>
		''' Begins a block of seven fuel fields for the base case at orders 21 to 27. The matching
		''' package block at orders 28 to 34 repeats the same fuel sequence, so the base and package
		''' values for one fuel are always seven positions apart.
		''' </summary>
		Private utility_electric_baseField As Integer
		
		Private utility_natural_gas_baseField As Integer
		
		Private utility_fuel_oil_baseField As Integer
		
		Private utility_lpg_baseField As Integer
		
		Private utility_cord_wood_baseField As Integer
		
		Private utility_pellet_wood_baseField As Integer
		
		Private utility_generated_baseField As Integer
		
		''' <summary>
		''' First of the package fuel block at order 28, matching utility_electric_base at 21.
		''' </summary>
		Private utility_electric_packageField As Integer
		
		Private utility_natural_gas_packageField As Integer
		
		Private utility_fuel_oil_packageField As Integer
		
		Private utility_lpg_packageField As Integer
		
		Private utility_cord_wood_packageField As Integer
		
		Private utility_pellet_wood_packageField As Integer
		
		Private utility_generated_packageField As Integer
		
		'''<remarks/>
		<System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
		Public Property label_number() As Integer
			Get
				' Defaults to 0, which is also written out when the field is never set.
				Return Me.label_numberField
			End Get
			Set
				Me.label_numberField = value
				' Every one of the 35 setters follows this same store-then-notify pattern, with
				' the literal property name.
				Me.RaisePropertyChanged("label_number")
			End Set
		End Property
		
		'''<remarks/>
		<System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
		Public Property building_id() As Integer
			Get
				Return Me.building_idField
			End Get
			Set
				Me.building_idField = value
				Me.RaisePropertyChanged("building_id")
			End Set
		End Property
		
		'''<remarks/>
		<System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
		Public Property weather_station_location() As String
			Get
				Return Me.weather_station_locationField
			End Get
			Set
				Me.weather_station_locationField = value
				Me.RaisePropertyChanged("weather_station_location")
			End Set
		End Property
		
		'''<remarks/>
		<System.Xml.Serialization.XmlElementAttribute(Order:=3, DataType:="date")>  _
		Public Property create_label_date() As Date
			Get
				Return Me.create_label_dateField
			End Get
			Set
				Me.create_label_dateField = value
				' A time assigned here is kept in memory but dropped when the object is
				' serialized.
				Me.RaisePropertyChanged("create_label_date")
			End Set
		End Property
		
		'''<remarks/>
		<System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
		Public Property cooling_present() As Integer
			Get
				Return Me.cooling_presentField
			End Get
			Set
				Me.cooling_presentField = value
				Me.RaisePropertyChanged("cooling_present")
			End Set
		End Property
		
		'''<remarks/>
		<System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
		Public Property source_energy_total_base() As Integer
			Get
				Return Me.source_energy_total_baseField
			End Get
			Set
				Me.source_energy_total_baseField = value
				Me.RaisePropertyChanged("source_energy_total_base")
			End Set
		End Property
		
		'''<remarks/>
		<System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
		Public Property source_energy_total_package() As Integer
			Get
				Return Me.source_energy_total_packageField
			End Get
			Set
				Me.source_energy_total_packageField = value
				Me.RaisePropertyChanged("source_energy_total_package")
			End Set
		End Property
		
		'''<remarks/>
		<System.Xml.Serialization.XmlElementAttribute(Order:=7)>  _
		Public Property source_energy_asset_base() As Integer
			Get
				Return Me.source_energy_asset_baseField
			End Get
			Set
				Me.source_energy_asset_baseField = value
				Me.RaisePropertyChanged("source_energy_asset_base")
			End Set
		End Property
		
		'''<remarks/>
		<System.Xml.Serialization.XmlElementAttribute(Order:=8)>  _
		Public Property source_energy_asset_package() As Integer
			Get
				Return Me.source_energy_asset_packageField
			End Get
			Set
				Me.source_energy_asset_packageField = value
				Me.RaisePropertyChanged("source_energy_asset_package")
			End Set
		End Property
		
		'''<remarks/>
		<System.Xml.Serialization.XmlElementAttribute(Order:=9)>  _
		Public Property base_cost() As Integer
			Get
				Return Me.base_costField
			End Get
			Set
				Me.base_costField = value
				' Raised for each assignment, so filling all 35 members of a new record produces
				' 35 PropertyChanged events.
				Me.RaisePropertyChanged("base_cost")
			End Set
		End Property
		
		'''<remarks/>
		<System.Xml.Serialization.XmlElementAttribute(Order:=10)>  _
		Public Property package_cost() As Integer
			Get
				Return Me.package_costField
			End Get
			Set
				Me.package_costField = value
				Me.RaisePropertyChanged("package_cost")
			End Set
		End Property
		
		'''<remarks/>
		<System.Xml.Serialization.XmlElementAttribute(Order:=11)>  _
		Public Property source_eui_base() As Integer
			Get
				Return Me.source_eui_baseField
			End Get
			Set
				Me.source_eui_baseField = value
				Me.RaisePropertyChanged("source_eui_base")
			End Set
		End Property
		
		'''<remarks/>
		<System.Xml.Serialization.XmlElementAttribute(Order:=12)>  _
		Public Property source_eui_package() As Integer
			Get
				Return Me.source_eui_packageField
			End Get
			Set
				Me.source_eui_packageField = value
				Me.RaisePropertyChanged("source_eui_package")
			End Set
		End Property
		
		'''<remarks/>
		<System.Xml.Serialization.XmlElementAttribute(Order:=13)>  _
		Public Property base_score() As Integer
			Get
				Return Me.base_scoreField
			End Get
			Set
				Me.base_scoreField = value
				Me.RaisePropertyChanged("base_score")
			End Set
		End Property
		
		'''<remarks/>
		<System.Xml.Serialization.XmlElementAttribute(Order:=14)>  _
		Public Property package_score() As Integer
			Get
				Return Me.package_scoreField
			End Get
			Set
				Me.package_scoreField = value
				Me.RaisePropertyChanged("package_score")
			End Set
		End Property
		
		'''<remarks/>
		<System.Xml.Serialization.XmlElementAttribute(Order:=15)>  _
		Public Property site_energy_base() As Integer
			Get
				Return Me.site_energy_baseField
			End Get
			Set
				Me.site_energy_baseField = value
				Me.RaisePropertyChanged("site_energy_base")
			End Set
		End Property
		
		'''<remarks/>
		<System.Xml.Serialization.XmlElementAttribute(Order:=16)>  _
		Public Property site_energy_package() As Integer
			Get
				Return Me.site_energy_packageField
			End Get
			Set
				Me.site_energy_packageField = value
				Me.RaisePropertyChanged("site_energy_package")
			End Set
		End Property
		
		'''<remarks/>
		<System.Xml.Serialization.XmlElementAttribute(Order:=17)>  _
		Public Property site_eui_base() As Integer
			Get
				Return Me.site_eui_baseField
			End Get
			Set
				Me.site_eui_baseField = value
				Me.RaisePropertyChanged("site_eui_base")
			End Set
		End Property
		
		'''<remarks/>
		<System.Xml.Serialization.XmlElementAttribute(Order:=18)>  _
		Public Property site_eui_package() As Integer
			Get
				Return Me.site_eui_packageField
			End Get
			Set
				Me.site_eui_packageField = value
				Me.RaisePropertyChanged("site_eui_package")
			End Set
		End Property
		
		'''<remarks/>
		<System.Xml.Serialization.XmlElementAttribute(Order:=19)>  _
		Public Property carbon_base() As Integer
			Get
				Return Me.carbon_baseField
			End Get
			Set
				Me.carbon_baseField = value
				Me.RaisePropertyChanged("carbon_base")
			End Set
		End Property
		
		'''<remarks/>
		<System.Xml.Serialization.XmlElementAttribute(Order:=20)>  _
		Public Property carbon_package() As Integer
			Get
				Return Me.carbon_packageField
			End Get
			Set
				Me.carbon_packageField = value
				Me.RaisePropertyChanged("carbon_package")
			End Set
		End Property
		
		'''<remarks/>
		<System.Xml.Serialization.XmlElementAttribute(Order:=21)>  _
		Public Property utility_electric_base() As Integer
			Get
				Return Me.utility_electric_baseField
			End Get
			Set
				Me.utility_electric_baseField = value
				' Fuel setters notify independently. Changing several fuels produces one event per
				' property, not a single combined notice.
				Me.RaisePropertyChanged("utility_electric_base")
			End Set
		End Property
		
		'''<remarks/>
		<System.Xml.Serialization.XmlElementAttribute(Order:=22)>  _
		Public Property utility_natural_gas_base() As Integer
			Get
				Return Me.utility_natural_gas_baseField
			End Get
			Set
				Me.utility_natural_gas_baseField = value
				Me.RaisePropertyChanged("utility_natural_gas_base")
			End Set
		End Property
		
		'''<remarks/>
		<System.Xml.Serialization.XmlElementAttribute(Order:=23)>  _
		Public Property utility_fuel_oil_base() As Integer
			Get
				Return Me.utility_fuel_oil_baseField
			End Get
			Set
				Me.utility_fuel_oil_baseField = value
				Me.RaisePropertyChanged("utility_fuel_oil_base")
			End Set
		End Property
		
		'''<remarks/>
		<System.Xml.Serialization.XmlElementAttribute(Order:=24)>  _
		Public Property utility_lpg_base() As Integer
			Get
				Return Me.utility_lpg_baseField
			End Get
			Set
				Me.utility_lpg_baseField = value
				Me.RaisePropertyChanged("utility_lpg_base")
			End Set
		End Property
		
		'''<remarks/>
		<System.Xml.Serialization.XmlElementAttribute(Order:=25)>  _
		Public Property utility_cord_wood_base() As Integer
			Get
				Return Me.utility_cord_wood_baseField
			End Get
			Set
				Me.utility_cord_wood_baseField = value
				Me.RaisePropertyChanged("utility_cord_wood_base")
			End Set
		End Property
		
		'''<remarks/>
		<System.Xml.Serialization.XmlElementAttribute(Order:=26)>  _
		Public Property utility_pellet_wood_base() As Integer
			Get
				Return Me.utility_pellet_wood_baseField
			End Get
			Set
				Me.utility_pellet_wood_baseField = value
				Me.RaisePropertyChanged("utility_pellet_wood_base")
			End Set
		End Property
		
		'''<remarks/>
		<System.Xml.Serialization.XmlElementAttribute(Order:=27)>  _
		Public Property utility_generated_base() As Integer
			Get
				Return Me.utility_generated_baseField
			End Get
			Set
				Me.utility_generated_baseField = value
				Me.RaisePropertyChanged("utility_generated_base")
			End Set
		End Property
		
		'''<remarks/>
		<System.Xml.Serialization.XmlElementAttribute(Order:=28)>  _
		Public Property utility_electric_package() As Integer
			Get
				Return Me.utility_electric_packageField
			End Get
			Set
				Me.utility_electric_packageField = value
				Me.RaisePropertyChanged("utility_electric_package")
			End Set
		End Property
		
		'''<remarks/>
		<System.Xml.Serialization.XmlElementAttribute(Order:=29)>  _
		Public Property utility_natural_gas_package() As Integer
			Get
				Return Me.utility_natural_gas_packageField
			End Get
			Set
				Me.utility_natural_gas_packageField = value
				Me.RaisePropertyChanged("utility_natural_gas_package")
			End Set
		End Property
		
		'''<remarks/>
		<System.Xml.Serialization.XmlElementAttribute(Order:=30)>  _
		Public Property utility_fuel_oil_package() As Integer
			Get
				Return Me.utility_fuel_oil_packageField
			End Get
			Set
				Me.utility_fuel_oil_packageField = value
				Me.RaisePropertyChanged("utility_fuel_oil_package")
			End Set
		End Property
		
		'''<remarks/>
		<System.Xml.Serialization.XmlElementAttribute(Order:=31)>  _
		Public Property utility_lpg_package() As Integer
			Get
				Return Me.utility_lpg_packageField
			End Get
			Set
				Me.utility_lpg_packageField = value
				Me.RaisePropertyChanged("utility_lpg_package")
			End Set
		End Property
		
		'''<remarks/>
		<System.Xml.Serialization.XmlElementAttribute(Order:=32)>  _
		Public Property utility_cord_wood_package() As Integer
			Get
				Return Me.utility_cord_wood_packageField
			End Get
			Set
				Me.utility_cord_wood_packageField = value
				Me.RaisePropertyChanged("utility_cord_wood_package")
			End Set
		End Property
		
		'''<remarks/>
		<System.Xml.Serialization.XmlElementAttribute(Order:=33)>  _
		Public Property utility_pellet_wood_package() As Integer
			Get
				Return Me.utility_pellet_wood_packageField
			End Get
			Set
				Me.utility_pellet_wood_packageField = value
				Me.RaisePropertyChanged("utility_pellet_wood_package")
			End Set
		End Property
		
		'''<remarks/>
		<System.Xml.Serialization.XmlElementAttribute(Order:=34)>  _
		Public Property utility_generated_package() As Integer
			Get
				Return Me.utility_generated_packageField
			End Get
			Set
				Me.utility_generated_packageField = value
				' Last setter of the record, at order 34. Adding a new member after it needs order
				' 35 to keep the sequence unbroken.
				Me.RaisePropertyChanged("utility_generated_package")
			End Set
		End Property
		
		''' <summary>
		''' Handlers attached here see every change to any of the 35 properties, identified only by
		''' the name in the event arguments.
		''' </summary>
		Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
		
		''' <summary>
		''' Shared by all setters of this class. Passing a name that is not a property still raises
		''' the event, which listeners would then fail to match.
		''' </summary>
		Protected Sub RaisePropertyChanged(ByVal propertyName As String)
			RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
		End Sub
	End Class
	
End Namespace
