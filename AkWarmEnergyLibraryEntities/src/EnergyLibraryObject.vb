' Abstract base for every library record in this project. It gives each record an ID, name,
' description and test flag, and a Clone that deep-copies the record through binary serialization.
Option Explicit On 
Option Strict On
<Serializable>
Public MustInherit Class EnergyLibraryObject

    ''' <summary>
    ''' These fields are protected so subclasses can use them directly; RatingInfoByRegion reads and
    ''' writes _id through its RegionID property.
    ''' </summary>
    Protected _id As Integer
    Protected _name As String
    Protected _description As String
    Protected _isTestObject As Boolean

    Public Sub New()
    End Sub

    Public Property ID As Integer
        Get
            Return _id
        End Get

        Set(ByVal value As Integer)
            _id = value
        End Set
    End Property

    Public Property Name As String
        Get
            Return _name
        End Get
        Set(value As String)
            _name = value
        End Set
    End Property

    Public Property Description As String
        Get
            Return _description
        End Get
        Set(value As String)
            _description = value
        End Set
    End Property

    Public Property IsTestObject As Boolean
        Get
            Return _isTestObject
        End Get
        Set(value As Boolean)
            _isTestObject = value
        End Set
    End Property

    ''' <summary>
    ''' Returns a separate copy of the whole object graph as Object, so the caller must cast it back
    ''' to the concrete type.
    ''' </summary>
    Public Function Clone() As Object
        'Clone Object in a way that Avoids Reference Errors
        Dim ms As New IO.MemoryStream
        Dim bf As New System.Runtime.Serialization.Formatters.Binary.BinaryFormatter
        bf.Serialize(ms, Me)
        ' The stream is rewound because Deserialize reads from the current position, which is at
        ' the end after serializing.
        ms.Position = 0
        Return bf.Deserialize(ms)

    End Function

End Class
