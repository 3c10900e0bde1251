' Holds the outcome of a Home Energy Score exchange: who submitted it and when, one
' HPXML.HES_API.result status per step, the building id, base and package scores, source energy
' totals and a label link. Each public property only reads or writes its private backing field,
' with no checks, so any value, including Nothing, is stored as given. The status objects are
' created when the class is constructed, while the nullable numbers start without a value. Clear
' returns the instance to that starting state in place, so the same object can be reused.
Imports HPXML

<Serializable> Public Class HomeEnergyScoreResult

        ''' <summary>
        ''' A plain DateTime rather than a Nullable, so an unset date reads as DateTime.MinValue,
        ''' which is also what Clear leaves here.
        ''' </summary>
        Public Property submitted_date() As System.DateTime
            Get
                Return _submitted_date
            End Get
            Set(ByVal value As System.DateTime)
                _submitted_date = value
            End Set
        End Property
        Private _submitted_date As System.DateTime

        Public Property submitted_by() As String
            Get
                Return _submitted_by
            End Get
            Set(ByVal value As String)
                _submitted_by = value
            End Set
        End Property
        Private _submitted_by As String

        ''' <summary>
        ''' First of seven status properties, one per named step; Clear empties the object each one
        ''' holds rather than replacing it.
        ''' </summary>
        Public Property status_connect() As HPXML.HES_API.result
            Get
                Return _status_connect
            End Get
            Set(ByVal value As HPXML.HES_API.result)
                _status_connect = value
            End Set
        End Property
        ''' <summary>
        ''' Created with New so every status already holds an object right after construction; Clear
        ''' calls methods on these instances.
        ''' </summary>
        Private _status_connect As New HPXML.HES_API.result
        Public Property status_submit_hpxml_inputs() As HPXML.HES_API.result
            Get
                Return _status_submit_hpxml_inputs
            End Get
            Set(ByVal value As HPXML.HES_API.result)
                _status_submit_hpxml_inputs = value
            End Set
        End Property
        Private _status_submit_hpxml_inputs As New HPXML.HES_API.result

        Public Property status_calculate_base_building() As HPXML.HES_API.result
            Get
                Return _status_calculate_base_building
            End Get
            Set(ByVal value As HPXML.HES_API.result)
                _status_calculate_base_building = value
            End Set
        End Property
        Private _status_calculate_base_building As New HPXML.HES_API.result

        Public Property status_commit_results() As HPXML.HES_API.result
            Get
                Return _status_commit_results
            End Get
            Set(ByVal value As HPXML.HES_API.result)
                _status_commit_results = value
            End Set
        End Property
        Private _status_commit_results As New HPXML.HES_API.result

        Public Property status_calculate_package_building() As HPXML.HES_API.result
            Get
                Return _status_calculate_package_building
            End Get
            Set(ByVal value As HPXML.HES_API.result)
                _status_calculate_package_building = value
            End Set
        End Property
        Private _status_calculate_package_building As New HPXML.HES_API.result

        Public Property status_generate_label() As HPXML.HES_API.result
            Get
                Return _status_generate_label
            End Get
            Set(ByVal value As HPXML.HES_API.result)
                _status_generate_label = value
            End Set
        End Property
        Private _status_generate_label As New HPXML.HES_API.result

        Public Property status_retrieve_results() As HPXML.HES_API.result
            Get
                Return _status_retrieve_results
            End Get
            Set(ByVal value As HPXML.HES_API.result)
                _status_retrieve_results = value
            End Set
        End Property
        Private _status_retrieve_results As New HPXML.HES_API.result

        ''' <summary>
        ''' Nullable, so a building id not yet set is Nothing and stays distinct from an id of 0.
        ''' </summary>
        Public Property building_id() As System.Nullable(Of Integer)
            Get
                Return _building_id
            End Get
            Set(ByVal value As System.Nullable(Of Integer))
                _building_id = value
            End Set
        End Property
        Private _building_id As System.Nullable(Of Integer)

        Public Property assessment_type() As String
            Get
                Return _assessment_type
            End Get
            Set(ByVal value As String)
                _assessment_type = value
            End Set
        End Property
        Private _assessment_type As String

        ''' <summary>
        ''' Base and package scores are kept apart; either stays Nothing until assigned, which
        ''' differs from a score of 0.
        ''' </summary>
        Public Property base_score() As System.Nullable(Of Integer)
            Get
                Return _base_score
            End Get
            Set(ByVal value As System.Nullable(Of Integer))
                _base_score = value
            End Set
        End Property
        Private _base_score As System.Nullable(Of Integer)

        Public Property package_score() As System.Nullable(Of Integer)
            Get
                Return _package_score
            End Get
            Set(ByVal value As System.Nullable(Of Integer))
                _package_score = value
            End Set
        End Property
        Private _package_score As System.Nullable(Of Integer)

        Public Property source_energy_total_base() As System.Nullable(Of Integer)
            Get
                Return _source_energy_total_base
            End Get
            Set(ByVal value As System.Nullable(Of Integer))
                _source_energy_total_base = value
            End Set
        End Property
        Private _source_energy_total_base As System.Nullable(Of Integer)

        Public Property source_energy_asset_base() As System.Nullable(Of Integer)
            Get
                Return _source_energy_asset_base
            End Get
            Set(ByVal value As System.Nullable(Of Integer))
                _source_energy_asset_base = value
            End Set
        End Property
        Private _source_energy_asset_base As System.Nullable(Of Integer)

        ''' <summary>
        ''' Clear resets this to an empty string, not Nothing, so after Clear a caller sees "" here.
        ''' </summary>
        Public Property label_url() As String
            Get
                Return _label_url
            End Get
            Set(ByVal value As String)
                _label_url = value
            End Set
        End Property
        Private _label_url As String

        ''' <summary>
        ''' Resets every field to an empty state without creating new objects, so anything else
        ''' holding a reference to one of the status results sees it emptied too.
        ''' </summary>
        Public Sub Clear()
            ' Assigning Nothing to a DateTime stores its default value, DateTime.MinValue, not a
            ' null.
            submitted_date = Nothing
            ' Strings reset to "" while the nullable numbers reset to Nothing, so an emptied
            ' string compares equal to "" and an emptied number has HasValue False.
            submitted_by = ""
            ' Each status is cleared through its own Clear on the existing instance; this throws
            ' if a setter had stored Nothing in that property.
            status_connect.Clear()
            status_submit_hpxml_inputs.Clear()
            status_calculate_base_building.Clear()
            status_commit_results.Clear()
            status_calculate_package_building.Clear()
            status_generate_label.Clear()
            status_retrieve_results.Clear()
            ' For a Nullable(Of Integer), assigning Nothing removes the value, so HasValue becomes
            ' False.
            building_id = Nothing
            assessment_type = ""
            base_score = Nothing
            package_score = Nothing
            source_energy_total_base = Nothing
            source_energy_asset_base = Nothing
            label_url = ""
        End Sub
    End Class
