' Stores contact details for one party as plain text properties and reports missing required
' fields to a message list. SetValidationParameters chooses which fields are required and the
' subject text used in the messages. It must be called before ValidateData, or every flag is False
' and no message is added.
Imports DataAttributes

<Serializable()>
Public Class NameAddress
    Inherits SmartObject

    ''' <summary>
    ''' Every text field starts as an empty string, so a new instance fails each required-field
    ''' check that is switched on.
    ''' </summary>
    Private _FullName As String = ""
    Private _Title As String = ""
    Private _Organization As String = ""
    Private _Address As String = ""
    Private _Phone1 As String = ""
    Private _Phone1type As String = ""
    Private _Phone2 As String = ""
    Private _Phone2type As String = ""
    Private _FAX As String = ""
    Private _Email As String = ""
    Private _Notes As String = ""

    ''' <summary>
    ''' Inserted into each message: a Subject of "Owner" gives "Please Enter a Name for Owner."
    ''' </summary>
    Private _Subject As String = ""

#Region "Data Validation Parameters"
    ''' <summary>
    ''' These flags persist across ValidateData calls and change only through
    ''' SetValidationParameters.
    ''' </summary>
    Private _NameReqd As Boolean = False
    Private _OrgReqd As Boolean = False
    Private _Phone1Reqd As Boolean = False
    Private _EmailReqd As Boolean = False
#End Region

    Public Property FullName() As String
        Get
            Return _FullName
        End Get
        Set(ByVal value As String)
            _FullName = value
        End Set
    End Property

    Public Property Title() As String
        Get
            Return _Title
        End Get
        Set(ByVal value As String)
            _Title = value
        End Set
    End Property

    Public Property Organization() As String
        Get
            Return _Organization
        End Get
        Set(ByVal value As String)
            _Organization = value
        End Set
    End Property

    Public Property Address() As String
        Get
            Return _Address
        End Get
        Set(ByVal value As String)
            _Address = value
        End Set
    End Property

    Public Property Phone1() As String
        Get
            Return _Phone1
        End Get
        Set(ByVal value As String)
            _Phone1 = value
        End Set
    End Property

    Public Property Phone1type() As String
        Get
            Return _Phone1type
        End Get
        Set(ByVal value As String)
            _Phone1type = value
        End Set
    End Property

    Public Property Phone2() As String
        Get
            Return _Phone2
        End Get
        Set(ByVal value As String)
            _Phone2 = value
        End Set
    End Property

    Public Property Phone2type() As String
        Get
            Return _Phone2type
        End Get
        Set(ByVal value As String)
            _Phone2type = value
        End Set
    End Property

    Public Property FAX() As String
        Get
            Return _FAX
        End Get
        Set(ByVal value As String)
            _FAX = value
        End Set
    End Property

    Public Property Email() As String
        Get
            Return _Email
        End Get
        Set(ByVal value As String)
            _Email = value
        End Set
    End Property

    Public Property Notes() As String
        Get
            Return _Notes
        End Get
        Set(ByVal value As String)
            _Notes = value
        End Set
    End Property

    ''' <summary>
    ''' Overwrites all four flags on every call, so an omitted optional argument turns that
    ''' requirement off even if an earlier call turned it on.
    ''' </summary>
    Public Sub SetValidationParameters(Subject As String, Optional NameReqd As Boolean = False, _
                                       Optional OrgReqd As Boolean = False, Optional Phone1Reqd As Boolean = False, _
                                       Optional EmailReqd As Boolean = False)
        _Subject = Subject
        _NameReqd = NameReqd
        _OrgReqd = OrgReqd
        _Phone1Reqd = Phone1Reqd
        _EmailReqd = EmailReqd
    End Sub

    ''' <summary>
    ''' Adds one error-severity message for each required field that is empty, keyed by the property
    ''' name, so a call adds at most four messages. Title, Address, the second phone, FAX and Notes
    ''' are never checked.
    ''' </summary>
    <CheckData()>
    Public Sub ValidateData(ByVal msgs As DataAttributes.MessageList)
        ' AndAlso short-circuits, so Length is read only when the field is required.
        ' A required field must not be Nothing.
        If _NameReqd AndAlso FullName.Length = 0 Then msgs.AddMessage("FullName", _
          String.Format("Please Enter a Name for {0}.", _Subject), True, ValidationMessage.SeverityLevel.Error)
        If _OrgReqd AndAlso Organization.Length = 0 Then msgs.AddMessage("Organization", _
          String.Format("Please Enter a Organization for {0}.", _Subject), True, ValidationMessage.SeverityLevel.Error)
        If _Phone1Reqd AndAlso Phone1.Length = 0 Then msgs.AddMessage("Phone1", _
          String.Format("Please Enter a Phone 1 for {0}.", _Subject), True, ValidationMessage.SeverityLevel.Error)
        If _EmailReqd AndAlso Email.Length = 0 Then msgs.AddMessage("Email", _
          String.Format("Please Enter a Email for {0}.", _Subject), True, ValidationMessage.SeverityLevel.Error)
    End Sub

End Class
