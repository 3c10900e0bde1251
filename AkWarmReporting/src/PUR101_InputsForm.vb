Imports System.Reflection
Imports AkWarmCalc
Imports DataAttributes.Utilities

Public Class PUR101_InputsForm
    Private _Inputs As HomeInputs
    Public Sub New(ByVal HomeInputs As HomeInputs)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        With HomeInputs
            If Not .DateBeginConstruction.HasValue Then
                If .YearBuilt <> "" Then
                    ' The start date defaults to mid-year of YearBuilt. A YearBuilt of "1985"
                    ' gives 1 July 1985.
                    .DateBeginConstruction = New DateTime(.YearBuilt, 7, 1)
                Else
                    .DateBeginConstruction = Now
                End If
            End If

            '2011.07.09 - added form components for certifier data
            If .BEESThermalComplianceCertifier.Name = "" Then
                ' These defaults are filled only when no certifier name is stored, so existing
                ' certifier data is never overwritten.
                .BEESThermalComplianceCertifier.Name = .Rater.FirstLastName
                ' The expiry defaults to 1 February of the year after the current one.
                .BEESThermalComplianceCertifier.BEESCertExpiration = New DateTime(Now.Year + 1, 2, 1)
            End If
        End With
        _Inputs = HomeInputs
        ' Defaults are written before binding so the controls show them. From here on, edits go
        ' straight into the caller's HomeInputs object.
        BindingSourceHomeInputs.DataSource = _Inputs
    End Sub

    Private Sub PUR101_InputsForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '2011.07.16 - started this as a shortened list, using only status and certifier types which appear to matter for BEES reporting
        '             return to the bigger list (by removing the parameter) if users want more
        ListControl_SetEnumDatasource(ComboBoxPropertyIs, GetType(HomeInputs.BEESType), "")
        ListControl_SetEnumDatasource(ComboBoxThermalCertifierType, GetType(HomeInputs.BEESComplianceCertifier.BEESCertifierType), "")
        ' The form sizes itself to its controls (AutoSize), which Mono leaves short once it has
        ' scaled them to its font, so the height is made to hold the Done button.
        ClientSize = New Size(ClientSize.Width, Math.Max(ClientSize.Height, ButtonDone.Bottom + ButtonDone.Margin.Bottom))
    End Sub

    Private Sub ButtonDone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDone.Click
        'Bindingsource should take care of data now
        Me.Close()
    End Sub


#Region "New listcontrol binding"
    ''' <summary>
    ''' Fills a list control with an enum's described values. The control is late-bound, so it only
    ''' needs DisplayMember, ValueMember, DataSource and DataBindings.
    ''' </summary>
    Public Sub ListControl_SetEnumDatasource(ByRef theListControl As Object, ByRef theEnumType As System.Type, Optional ByVal IncludeNoneChoice As String = "", Optional ByVal InitialValue As Object = Nothing, Optional ByVal IncludeDeprecated As Boolean = True, Optional ByVal ValidChoices As Object = Nothing, Optional ByVal InvalidChoices As Object = Nothing)
        Dim list As New List(Of AkWarmListboxValue)
        Dim theName As String
        Dim theValue As Object

        If IncludeNoneChoice <> "" Then
            ' The "none" entry carries the enum value -9, parsed from its numeric string.
            list.Add(New AkWarmListboxValue(IncludeNoneChoice, System.Enum.Parse(theEnumType, CStr(-9))))
        End If

        For Each theValue In System.Enum.GetValues(theEnumType)
            theName = GetEnumDescription(theValue)

            '2.4.0.29 - pay attention to deprecated, whether choice is in list of valid choices, 
            '               and whether choice is in list of invalid choices
            '               (we need Initial Value as well so that edit dialogs have have original value in combobox)
            If (IncludeDeprecated Or Not IsEnumDeprecated(theValue)) Or theValue = InitialValue Then
                'Technically, we don't want any PowerBuilder enumerations in AkWarm.
                '  These items are used to name most of the AkWarm enumerations in PowerBuilder
                If Not theName Like "[[]*[]]" And theName <> "Missing" Then
                    ' Nothing means no filter, so every value is allowed here.
                    If ValidChoices Is Nothing OrElse System.Array.IndexOf(ValidChoices, theValue) >= 0 Then
                        If InvalidChoices Is Nothing OrElse System.Array.IndexOf(InvalidChoices, theValue) < 0 Then
                            list.Add(New AkWarmListboxValue(theName, theValue))
                        End If
                    End If
                End If
            End If
        Next

        'Name: so controls can sort 
        'nothing: so that we can reset EnumChoice_Missing to nothing at will
        With theListControl
            .DisplayMember = "Name"
            .ValueMember = "Value"
            ' While the list is assigned, ValueMember points at ValueNothing, so every item's
            ' value reads as Nothing. The selection is then restored from the bound object's
            ' current value, and ValueMember is set back to Value afterwards.
            If .DataBindings("SelectedValue") IsNot Nothing Then
                .ValueMember = "ValueNothing"
                .DataSource = list
                ' This matches on each item's Value property, not on ValueMember, so it still
                ' finds the bound value during the swap.
                ListControl_SetSelectedValue(theListControl, GetBoundValue(theListControl, "SelectedValue"))
                .ValueMember = "Value"
            Else
                .DataSource = list
            End If
        End With

        'this section is to avoid problems due to not raising a onSelectedValueChanged event
        '  when datasource is changed to list with one element AND selectedindex already = zero
        If list.Count = 1 Then
            'temporarily change selectedindex so that selectedValueChanged event is raised
            If theListControl.SelectedIndex <> 0 Then
                theListControl.SelectedIndex = 0
            End If
            'the event is raised - write the data value to the control's databinding
            'NOTE: at this point, binding event already reset datavalue to nothing
            'NOTE: need to write value, because selectedindex is already zero (does not automatically raise event)
            If theListControl.DataBindings.Count > 0 Then
                theListControl.DataBindings(0).WriteValue()
            End If
        End If

    End Sub


    Public Sub ListControl_SetSelectedValue(ByRef theListControl As Object, ByVal theValue As Object)
        Dim i As Object

        If theListControl.DataSource Is Nothing Then
            theListControl.SelectedIndex = -1
        ElseIf theListControl.DataSource.Count = 0 Then
            theListControl.SelectedIndex = -1
        Else
            For i = 0 To theListControl.DataSource.Count - 1
                Try
                    ' The late-bound = is tried first. If it throws, Equals is used instead. When
                    ' nothing matches, the selection is cleared to -1.
                    If theListControl.DataSource(i).Value = theValue Then
                        theListControl.SelectedIndex = i
                        Exit Sub
                    End If
                Catch ex As Exception
                    If theListControl.DataSource(i).Value.Equals(theValue) Then
                        theListControl.SelectedIndex = i
                        Exit Sub
                    End If
                End Try
            Next
            theListControl.SelectedIndex = -1
        End If
    End Sub

    'I think you can create a DataBinding with different DataMember and BindingMemberInfo.BindingMember members
    Public Function GetBoundValue(ByVal theControl As Control, ByVal BoundProperty As String) As Object
        Dim mi As MemberInfo = Nothing
        Dim DataMember As String
        Dim val As Object
        Dim oval As Object
        Dim theDM() As String
        Dim i As Integer

        Try
            val = theControl.DataBindings(BoundProperty).DataSource
            If TypeOf val Is BindingSource Then
                val = DirectCast(val, BindingSource).Current
            End If

            If val Is Nothing Then Return Nothing

            DataMember = theControl.DataBindings(BoundProperty).BindingMemberInfo.BindingMember
            'Step 'over' each element of the BindingMember string
            'in case it consists of several child elements.

            oval = val
            ' A dotted member path is walked one step at a time. For example,
            ' "BEESThermalComplianceCertifier.CertifierType" reads the certifier and then its
            ' CertifierType.
            theDM = DataMember.Split(New Char() {"."c})
            For i = 0 To UBound(theDM)
                mi = oval.GetType().GetMember(theDM(i))(0)
                If mi.MemberType = MemberTypes.Property Then
                    oval = CType(mi, PropertyInfo).GetValue(oval, Nothing)
                ElseIf mi.MemberType = MemberTypes.Field Then
                    oval = CType(mi, FieldInfo).GetValue(oval)
                End If
                If i = UBound(theDM) Then
                    Exit For
                End If
            Next
            Return oval

        Catch ex As Exception
            ' Any failure, such as an unknown member or a Nothing value partway along the path,
            ' yields Nothing instead of an exception.
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Name is the display text, while ID and Value both return the same stored value.
    ''' </summary>
    Public Class AkWarmListboxValue
        Private LibraryName As String
        Private LibraryID As Object

        Public ReadOnly Property Name() As String
            Get
                Return LibraryName
            End Get
        End Property

        Public ReadOnly Property ID() As Object
            Get
                Return LibraryID
            End Get
        End Property

        Public ReadOnly Property Value() As Object
            Get
                Return LibraryID
            End Get
        End Property

        Public ReadOnly Property ValueNothing() As Object
            Get
                Return Nothing
            End Get
        End Property

        Public Sub New(ByRef newName As String, ByRef newValue As Object)
            LibraryName = newName
            LibraryID = newValue
        End Sub

        Public Overrides Function ToString() As String
            Return LibraryName
        End Function
    End Class
#End Region
End Class
