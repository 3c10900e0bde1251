' Edits a contact's name, title, organization, address, phone types and notes in a Windows Forms
' user control. The constructor binds the address and notes boxes to the Address and Notes fields
' of BindingSource, fills both phone-type lists from PhoneType, then calls SetupHandlers. A shared
' Format handler normalizes line breaks for those two bindings.
Imports AkWarmCalc

Public Class NameAddrControl

#Region " Win Form Control "

    ''' <summary>
    ''' Declared WithEvents so that multiLine_Format can handle the Format event of this binding and
    ''' of notesBinding.
    ''' </summary>
    Private WithEvents addrBinding As Binding
    Private WithEvents notesBinding As Binding

    Public Sub New()
        InitializeComponent()

        addrBinding = New Binding("Text", BindingSource, "Address")
        txtAddress.DataBindings.Add(addrBinding)

        notesBinding = New Binding("Text", BindingSource, "Notes")
        txtNotes.DataBindings.Add(notesBinding)

        UI_Helpers.ListControl_SetEnumDatasource(PhoneType1ComboBox, GetType(PhoneType), "", Nothing, True, Nothing, Nothing)
        UI_Helpers.ListControl_SetEnumDatasource(PhoneType2ComboBox, GetType(PhoneType), "", Nothing, True, Nothing, Nothing)

        SetupHandlers()

    End Sub

    Private Sub multiLine_Format(ByVal sender As Object, ByVal e As System.Windows.Forms.ConvertEventArgs) _
                                        Handles addrBinding.Format, notesBinding.Format
        'Ensure getting proper carriage returns into Multi-line textbox.
        If TypeOf e.Value Is String Then _
            e.Value = CStr(e.Value).Replace(vbCrLf, vbLf).Replace(vbLf, System.Environment.NewLine)
    End Sub

#End Region

#Region " Properties "

#Region " NameEnabled "
    Public Enum PhoneType
        Mobile
        Work
        Home
    End Enum

    Private _NameEnabled As Boolean = True
    Public Property NameEnabled() As Boolean
        Get
            Return _NameEnabled
        End Get
        Set(ByVal value As Boolean)
            ' The backing field is set before the four controls, so the getter always matches
            ' their Enabled state.
            _NameEnabled = value
            txtName.Enabled = _NameEnabled
            txtTitle.Enabled = _NameEnabled
            NameLabel.Enabled = _NameEnabled
            TitleLabel.Enabled = _NameEnabled
        End Set
    End Property
#End Region

#Region " NameRequired "
    Private _NameRequired As Boolean = False
    Public Property NameRequired() As Boolean
        Get
            Return _NameRequired
        End Get
        Set(ByVal value As Boolean)
            _NameRequired = value
        End Set
    End Property

#End Region

#End Region

    Private Sub NameAddrControl_Layout(ByVal sender As Object, ByVal e As System.Windows.Forms.LayoutEventArgs) Handles Me.Layout
        ' This runs on every layout pass, so the organization box is resized again after each size
        ' change.
        UI_Helpers.AutoSizeControl(Me.txtOrganization, Me.LabelOrganization, True, Me.ErrorProviderBase)
    End Sub

End Class
