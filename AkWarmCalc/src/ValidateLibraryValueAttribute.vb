' Provides a validation attribute for fields and properties that accepts a value only if it
' matches a record in the energy library. IsValid builds a text filter of the form "<property> =
' <value>" and, if WhereClause is set, joins it with " And <WhereClause>". It then asks
' EnergyUtil.EnergyLibrary() for objects of the configured class name and accepts the value when
' at least one comes back. Nothing, and any lookup that throws, count as invalid, while -9 is
' accepted without a lookup. Message falls back to a default text when no message has been set.
Imports System
Imports System.Linq
Imports System.ComponentModel.DataAnnotations
Imports AkWarmEnergyLibraryEntities
Imports HPXML
Imports DataAttributes

''' <summary>
''' AllowMultiple lets one member carry several of these attributes, for example to check it against
''' different library classes or filters.
''' </summary>
<AttributeUsage(AttributeTargets.Field Or AttributeTargets.Property, inherited:=True, AllowMultiple:=True)>
Public Class ValidateLibraryValueAttribute
    Inherits Attribute
    Implements IValidation
    Private _Message As String = ""

    Public Property Message As String Implements IValidation.Message
        Get
            ' An empty custom message falls back to the generic text, so assigning "" restores the
            ' default.
            If _Message.Length > 0 Then
                Return _Message
            Else
                Return "Invalid library value."
            End If
        End Get
        Set(value As String)
            _Message = value
        End Set
    End Property

    Private _EnergyLibraryClassName As String = ""
    Public Property EnergyLibraryEntityClassName As String
        Get
            Return _EnergyLibraryClassName
        End Get
        Set(value As String)
            _EnergyLibraryClassName = value
        End Set
    End Property
    ''' <summary>
    ''' The default of "ID" means a value matches against the library record's ID column unless the
    ''' attribute names another property.
    ''' </summary>
    Private _EnergyLibraryPropertyName As String = "ID"
    Public Property EnergyLibraryEntityPropertyName As String
        Get
            Return _EnergyLibraryPropertyName
        End Get
        Set(value As String)
            _EnergyLibraryPropertyName = value
        End Set
    End Property
    ''' <summary>
    ''' The optional parameters repeat the field defaults, so omitting them leaves "ID" and an empty
    ''' WhereClause in place.
    ''' </summary>
    Public Sub New(ByVal EnergyLibraryEntityClassName As String, Optional ByVal EnergyLibraryEntityPropertyName As String = "ID", Optional ByVal WhereClause As String = "")
        _EnergyLibraryClassName = EnergyLibraryEntityClassName
        _EnergyLibraryPropertyName = EnergyLibraryEntityPropertyName
        _WhereClause = WhereClause
    End Sub
    Private _WhereClause As String = ""
    Public Property WhereClause As String
        Get
            Return _WhereClause
        End Get
        Set(value As String)
            _WhereClause = value
        End Set
    End Property

    Public Function IsValid(val As Object) As Boolean Implements IValidation.IsValid
        If val Is Nothing Then
            Return False
        ElseIf val = CShort(-9) Then
            Return True
        Else
            ' For example, the property "ID", the value 12 and the WhereClause "Type = 3" give "ID
            ' = 12 And Type = 3"; the value goes in through ToString with no quoting.
            Dim filter = _EnergyLibraryPropertyName & " = " & val.ToString()
            If Me._WhereClause <> "" Then
                filter = filter & " And " & _WhereClause
            End If
            ' Any exception raised while fetching library objects is reported as a failed
            ' validation and does not propagate to the caller.
            Try
                If EnergyUtil.EnergyLibrary().GetEnergyLibraryObjects(_EnergyLibraryClassName, filter, "").Count > 0 Then
                    Return True
                Else
                    Return False
                End If
            Catch ex As Exception
                Return False
            End Try

        End If
    End Function
End Class
