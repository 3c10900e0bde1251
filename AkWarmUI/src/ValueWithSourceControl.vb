' A user control for editing a ValueWithSource object, which pairs a numeric value with a choice
' of where that value came from. The constructor points a BindingSource at a default object and
' fills the combo box from the ValueSource enum. Assigning DataSource swaps in another object, and
' the BindingSource's DataSourceChanged handler adds the combo and text box bindings once.
' Choosing Not_Available disables the numeric box and hides the unit label, while each layout pass
' sizes the row's controls in order.
Imports AkWarmCalc.ValueWithSource
Public Class ValueWithSourceControl

    ''' <summary>
    ''' A default instance lets the BindingSource have a target before any caller assigns
    ''' DataSource.
    ''' </summary>
    Private _DataSource As New AkWarmCalc.ValueWithSource
    Private _RemoveNotAvailableOption As Boolean = False

    Public Sub New()

        MyBase.New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        ValueWithSourceBindingSource.DataSource = _DataSource

        ' Nothing as the last argument excludes no enum values, so Not_Available is listed until
        ' RemoveNotAvailableOption is set.
        UI_Helpers.ListControl_SetEnumDatasource(ValueSourceComboBox, GetType(AkWarmCalc.ValueWithSource.ValueSource), "", Nothing, True, Nothing, Nothing)

        SetupHandlers()

    End Sub

    <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.Bindable(True), System.ComponentModel.Browsable(False)>
    Public Property DataSource() As AkWarmCalc.ValueWithSource
        Get
            Return _DataSource
        End Get
        Set(ByVal value As AkWarmCalc.ValueWithSource)

            ' The TypeOf test is False for Nothing, so assigning Nothing keeps the current object
            ' and bindings.
            If TypeOf value Is AkWarmCalc.ValueWithSource Then
                _DataSource = value
                ValueWithSourceBindingSource.DataSource = _DataSource
            End If

        End Set
    End Property

    Public Property DescLabelText() As String
        Get
            Return DescriptionLabel.Text
        End Get
        Set(ByVal value As String)

            DescriptionLabel.Text = value

            ' Any colon anywhere stops the append: "Area" becomes "Area:", while "Ratio: A" stays
            ' as given.
            If DescriptionLabel.Text.Contains(":") = False Then
                DescriptionLabel.Text += ":"
            End If

        End Set
    End Property

    Public Property UnitLabelText() As String
        Get
            Return UnitLabel.Text

        End Get
        Set(ByVal value As String)
            UnitLabel.Text = value
        End Set
    End Property

    Public Property ValueFormatString() As String
        Get
            Return ValueNumericTextBox.FormatString
        End Get
        Set(ByVal value As String)
            ValueNumericTextBox.FormatString = value
        End Set
    End Property

    Public Property ValueAllowDecimal() As Boolean
        Get
            Return ValueNumericTextBox.AllowDecimal
        End Get
        Set(ByVal value As Boolean)
            ValueNumericTextBox.AllowDecimal = value
        End Set
    End Property

    Public Property ValueAllowNegative() As Boolean
        Get
            Return ValueNumericTextBox.AllowNegative
        End Get
        Set(ByVal value As Boolean)
            ValueNumericTextBox.AllowNegative = value
        End Set
    End Property

    Public Property RemoveNotAvailableOption As Boolean
        Get
            Return _RemoveNotAvailableOption
        End Get
        Set(value As Boolean)
            _RemoveNotAvailableOption = value

            ' True passes Not_Available in the exclusion argument, so the refilled list omits it;
            ' False restores the full list.
            If value = True Then

                UI_Helpers.ListControl_SetEnumDatasource(ValueSourceComboBox, GetType(AkWarmCalc.ValueWithSource.ValueSource), "", Nothing, True, Nothing, {AkWarmCalc.ValueWithSource.ValueSource.Not_Available})
            Else
                UI_Helpers.ListControl_SetEnumDatasource(ValueSourceComboBox, GetType(AkWarmCalc.ValueWithSource.ValueSource), "", Nothing, True, Nothing, Nothing)
            End If
        End Set
    End Property

    'If Value Source selection changes to NA, Disable numeric txtbx
    Private Sub ValueSourceComboBox_SelectedValueChanged(sender As Object, e As EventArgs) Handles ValueSourceComboBox.SelectedValueChanged

        ' Not_Available means no value applies, so the numeric entry and its unit are switched off
        ' rather than cleared.
        If ValueSourceComboBox.SelectedValue = AkWarmCalc.ValueWithSource.ValueSource.Not_Available Then
            ValueNumericTextBox.Enabled = False
            UnitLabel.Visible = False
        Else
            ValueNumericTextBox.Enabled = True
            UnitLabel.Visible = True
        End If

    End Sub

    Private Sub ValueWithSourceControl_Layout(ByVal sender As Object, ByVal e As LayoutEventArgs) Handles Me.Layout

        ' Each call pairs a control with the one placed before it in the row, so the order
        ' matters: combo after label, text box after combo, unit after text box.
        UI_Helpers.AutoSizeControl(ValueSourceComboBox, DescriptionLabel, False, ErrorProviderBase)
        UI_Helpers.AutoSizeControl(ValueNumericTextBox, ValueSourceComboBox, False, ErrorProviderBase)
        UI_Helpers.AutoSizeControl(UnitLabel, ValueNumericTextBox, False, ErrorProviderBase)

    End Sub

    '10.23.2023 - To await proper DataBinding, wait until BindingSource.DataSource is created.
    'The BindingSource could use existing object or await new object
    Private Sub ValueWithSourceBindingSource_DataSourceChanged(sender As Object, e As EventArgs) Handles ValueWithSourceBindingSource.DataSourceChanged

        ' Waiting for a real ValueWithSource keeps the bindings from being created against an
        ' empty source.
        If TypeOf ValueWithSourceBindingSource.DataSource Is AkWarmCalc.ValueWithSource Then

            'Setup DataBinding
            If ValueSourceComboBox.DataBindings.Count = 0 Then ValueSourceComboBox.DataBindings.Add(New Windows.Forms.Binding("SelectedValue", ValueWithSourceBindingSource, "Source", True))
            ' The Count checks stop duplicate bindings when DataSource is reassigned; because the
            ' bindings target the BindingSource, they follow each new object.
            If ValueNumericTextBox.DataBindings.Count = 0 Then ValueNumericTextBox.DataBindings.Add(New Windows.Forms.Binding("Value", ValueWithSourceBindingSource, "Value", True))

            ' This runs on every DataSource change, not only the first.
            SetupHandlers()

        End If

    End Sub

End Class
