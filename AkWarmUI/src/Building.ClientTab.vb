' Supports the client tab of the Building form, covering the building's zip code, reference city,
' city name and utility choices, and importing client inputs. ImportClientInfo fills
' ThisAkWarmProject.Bldg.BldgInputs from an XML template by matching element names to members,
' then rebinds, clears stale errors and revalidates. The zip handler looks the zip up in the
' energy library and picks a reference city. Setting that city fires
' cboReferenceCity_SelectedValueChanged, which updates BldgCity and rebuilds the utility lists
' through SetUtilityComboBoxLists. _ZipLookedUp is shared state that stops the same zip from being
' processed twice. ObjectReferenceCount separately walks an object graph by reflection to count
' how often one instance is reachable.
Option Explicit On
Imports AkWarmCalc
Imports AkWarmEnergyLibraryEntities
Imports System.Linq

Partial Public Class Building
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The match test uses reference identity, not equality. Otherwise the result is the sum of
    ''' recursive counts over the parent's public instance properties and fields. For example, a
    ''' parent whose list member holds the target twice returns 2.
    ''' </summary>
    Public Function ObjectReferenceCount(ByRef SearchObj As Object, ByRef ParentObj As Object) As Long
        'Counts the number of references to the given object anywhere in the project
        'Call with the given object and the main project data object "ThisAkWarmProject"
        Dim Count As Long, objTypeParent As Type
        Dim propInfo As System.Reflection.PropertyInfo
        Dim fieldInfo As System.Reflection.FieldInfo
        Dim objSub As Object, FieldType As Type
        If ParentObj Is SearchObj Then Return 1
        If ParentObj Is Nothing Or SearchObj Is Nothing Then Return 0
        ' An object of the same type as the target, but not the target itself, adds nothing and is
        ' not walked, even if it holds the target.
        If ParentObj.GetType Is SearchObj.GetType Then Return 0
        ' Primitives and Type objects end the recursion, so the walk does not descend into values
        ' or reflection metadata.
        If ParentObj.GetType.IsPrimitive Then Return 0
        If ParentObj.GetType.Name = "RuntimeType" Then Return 0
        Count = 0
        objTypeParent = ParentObj.GetType
        Dim members() As System.Reflection.MemberInfo = objTypeParent.GetMembers(Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public)
        For Each member As System.Reflection.MemberInfo In members
            If member.MemberType = System.Reflection.MemberTypes.Property Then
                propInfo = member
                ' Only non-indexed properties that can be both read and written are followed;
                ' indexers would need arguments to read.
                If Not propInfo.CanRead Then Continue For
                If Not propInfo.CanWrite Then Continue For
                If propInfo.GetIndexParameters.Count > 0 Then Continue For
                FieldType = propInfo.PropertyType
                Try
                    ' A getter that throws only skips this member, so one failing property does
                    ' not abort the whole count.
                    objSub = propInfo.GetValue(ParentObj, Nothing)
                Catch ex As Exception
                    Continue For
                End Try
            ElseIf member.MemberType = System.Reflection.MemberTypes.Field Then
                fieldInfo = member
                FieldType = fieldInfo.FieldType
                Try
                    objSub = fieldInfo.GetValue(ParentObj)
                Catch ex As Exception
                    Continue For
                End Try
            Else
                Continue For     'No property or field
            End If
            ' The walk descends only into members whose declared type shares the parent type's
            ' namespace, which keeps it out of framework types.
            If FieldType.Namespace = objTypeParent.Namespace And Not objSub Is Nothing Then
                Count = Count + ObjectReferenceCount(SearchObj, objSub)
            End If
            ' String is excluded because it enumerates as characters. Elements of any other
            ' enumerable are walked whatever their namespace, and each element that is the target
            ' adds 1.
            If GetType(IEnumerable).IsAssignableFrom(FieldType) And
                Not GetType(String).IsAssignableFrom(FieldType) And Not objSub Is Nothing Then
                Dim enum1 As IEnumerable = objSub
                For Each subsub In enum1
                    Count = Count + ObjectReferenceCount(SearchObj, subsub)
                Next
            End If
        Next
        Return Count
    End Function
    ''' <summary>
    ''' Clears the ErrorProvider1 message on the control and, recursively, on every nested control.
    ''' </summary>
    Private Sub ClearAllErrors(ByVal theControl As Control)
        ErrorProvider1.SetError(theControl, "")
        For Each ctl As Control In theControl.Controls
            ClearAllErrors(ctl)
        Next
    End Sub
    ''' <summary>
    ''' Only .hmt files are offered, starting in the saved home file directory; cancelling the
    ''' dialog imports nothing.
    ''' </summary>
    Private Sub ImportClientTemplateToolStripMenuItem_Click(sender As Object, e As EventArgs)
        Dim d As New OpenFileDialog
        d.Title = "File to Import:"
        d.Multiselect = False
        d.InitialDirectory = My.Settings.AkWarmHomeFileDirectory
        d.DefaultExt = ".hmt"
        d.Filter = "AkWarm Client Template Files (*.hmt)|*.hmt"
        If d.ShowDialog = Windows.Forms.DialogResult.OK Then
            ImportClientInfo(d.FileName)
        End If
    End Sub
    ''' <summary>
    ''' The root element must be BuildingInputs. Each child element's name is looked up as a member
    ''' of BldgInputs and its text is converted to that member's type. Failed conversions set Worry
    ''' so that one warning is shown at the end instead of stopping the import.
    ''' </summary>
    Public Sub ImportClientInfo(ByVal FileName As String)
        Dim reader As Xml.XmlTextReader, member As System.Reflection.MemberInfo = Nothing, memberType As Type, Worry As Boolean = False
        Try
            reader = New Xml.XmlTextReader(FileName)
            ' With no resolver, the reader does not fetch external resources referenced by the
            ' document.
            reader.XmlResolver = Nothing
            reader.WhitespaceHandling = Xml.WhitespaceHandling.Significant
            ' MoveToContent skips the declaration and comments, so reader.Name at the check below
            ' is the root element's name.
            reader.MoveToContent()
        Catch ex As Exception
            MsgBox("Error reading file: " & ex.Message)
            If reader IsNot Nothing Then reader.Close()
            Return
        End Try
        If reader.Name = "BuildingInputs" Then
            ' Steps from the root start tag onto its first child node.
            reader.Read()
            Do Until reader.EOF
                Try
                    If reader.NodeType = Xml.XmlNodeType.Element Then
                        Try
                            ' GetMember returns an array; an unknown element name gives an empty
                            ' array, and indexing it throws. Reading past the start tag then
                            ' leaves the element's text and end tag to the non-element branch.
                            member = ThisAkWarmProject.Bldg.BldgInputs.GetType().GetMember(reader.Name)(0)
                        Catch ex As Exception
                            reader.Read()   'Expected for older templates missing fields. Leave value unchanged.
                            Continue Do
                        End Try
                        If member Is Nothing Then
                            reader.Read()
                            Continue Do     'What is this element supposed to be?
                        End If
                        If member.MemberType = System.Reflection.MemberTypes.Property Then
                            memberType = CType(member, System.Reflection.PropertyInfo).PropertyType
                            ' Enum members are parsed by name or numeric text with Enum.Parse,
                            ' which is case-sensitive here. A failure is caught locally, and the
                            ' reader has already moved past the element.
                            If memberType.BaseType.Name = "Enum" Then
                                Try
                                    ' ReadElementContentAsString consumes the whole element
                                    ' through its end tag, so no extra Read is needed before the
                                    ' next loop pass.
                                    CType(member, System.Reflection.PropertyInfo).SetValue(ThisAkWarmProject.Bldg.BldgInputs, System.Enum.Parse(memberType, reader.ReadElementContentAsString), Nothing)
                                Catch ex As Exception
                                    Worry = True
                                End Try
                            Else
                                ' A failed ChangeType is caught by the outer handler. The element
                                ' has already been read, so the loop carries on with the next
                                ' node. For example, <BldgZip>99501</BldgZip> stores the string
                                ' "99501".
                                CType(member, System.Reflection.PropertyInfo).SetValue(ThisAkWarmProject.Bldg.BldgInputs, System.Convert.ChangeType(reader.ReadElementContentAsString, memberType), Nothing)
                            End If
                        ElseIf member.MemberType = System.Reflection.MemberTypes.Field Then
                            memberType = CType(member, System.Reflection.FieldInfo).FieldType
                            If memberType.BaseType.Name = "Enum" Then
                                Try
                                    CType(member, System.Reflection.FieldInfo).SetValue(ThisAkWarmProject.Bldg.BldgInputs, System.Enum.Parse(memberType, reader.ReadElementContentAsString))
                                Catch ex As Exception
                                    Worry = True
                                End Try
                            Else
                                CType(member, System.Reflection.FieldInfo).SetValue(ThisAkWarmProject.Bldg.BldgInputs, System.Convert.ChangeType(reader.ReadElementContentAsString, memberType))
                            End If
                        Else
                            ' Other member kinds, such as methods, are passed over together with
                            ' any child nodes.
                            reader.Skip()
                        End If
                    Else
                        ' End tags, text left by skipped elements and significant whitespace are
                        ' advanced one node at a time.
                        reader.Read()    'ignore anything else (Our node types are element and whitespace)
                    End If
                Catch ex As Exception
                    Worry = True
                    ' After malformed XML the reader cannot move on, so the loop stops here rather
                    ' than retrying the same node.
                    If reader.ReadState = Xml.ReadState.Error Then Exit Do
                End Try
            Loop
            ' Bound controls are refreshed from the changed object first, so the error clearing
            ' and validation that follow see the imported values.
            BindingToHome.ResetBindings(False)
            ClearAllErrors(tabClient)
            ValidateAllHomeInputs(False)
            If Worry Then MsgBox("Not all of the client info was imported. Please check the values.")
        Else
            ' A file with another root changes nothing.
            MsgBox("Invalid file. Unexpected input type: " & reader.Name)
        End If
        reader.Close()
    End Sub

    Private Sub txtHomeZip_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles txtBldgZip.Validating
        ' A zip code is looked up once each time it changes (the binding may already hold it).
        If txtBldgZip.MaskCompleted And txtBldgZip.Text <> _ZipLookedUp Then
            ' The text is recorded before the lookup, so an unrecognized zip is reported only once
            ' until the text changes.
            _ZipLookedUp = txtBldgZip.Text
            ' Look for a recognized Alaska zipcode
            Dim zipCodeEntries = EnergyUtil.EnergyLibrary().GetEnergyLibraryObjectAll(Of AkWarmEnergyLibraryEntities.ZipCode) _
                .FindAll(Function(zipcode) zipcode.ZipCode = txtBldgZip.Text)
            If zipCodeEntries.Count = 0 Then
                MsgBox(txtBldgZip.Text & " is not a recognized Alaska zipcode.")
            Else
                ' look for valid reference city
                ThisAkWarmProject.Bldg.BldgInputs.BldgZip = txtBldgZip.Text
                ' BldgZip is stored only once the zip is recognized. The join then keeps active,
                ' non-fuel-only cities whose ID matches any zip entry's CityID.
                Dim cities = EnergyUtil.EnergyLibrary().GetEnergyLibraryObjectAll(Of AkWarmEnergyLibraryEntities.City)() _
                .FindAll(Function(city) city.Active And Not city.FuelOnly)
                Dim matchingCities = (From zipcode In zipCodeEntries, city In cities
                    Where city.ID = zipcode.CityID
                    Select city).ToList

                ' None clears the reference city, one match is selected directly, and several are
                ' offered in a dialog. A change of selection fires
                ' cboReferenceCity_SelectedValueChanged.
                Select Case matchingCities.Count
                    Case 0
                        cboReferenceCity.SelectedIndex = -1
                    Case 1
                        ' seletedIndex = 0 only works if there is only one item to populate the selects.... 
                        ' since values are tied to listselectedIndex there could always be a different ID....
                        UI_Helpers.ListControl_SetSelectedValue(cboReferenceCity, matchingCities(0).ID)
                    Case Else
                        Dim f As New ReferenceCityDialog
                        UI_Helpers.ListControl_SetListDatasource(f.ListBoxReferenceCity, matchingCities, Nothing,
                                                      "ValueShort", "", "Name", "ID")
                        f.ShowDialog()
                        ' The dialog result is not checked; whatever the list box holds as
                        ' selected is applied.
                        UI_Helpers.ListControl_SetSelectedValue(cboReferenceCity, f.ListBoxReferenceCity.SelectedValue)
                End Select

                'for each city associated with zipcode add the entries that have the same city name
                '   to our list of city names
                Dim cities2 As New List(Of UI_Helpers.AkWarmListboxValue)
                For Each city In matchingCities
                    ' Cities are keyed by the text before the first comma, so names "X, north" and
                    ' "X, south" become one entry "X" carrying the first city's ID.
                    Dim firstPartOfName As String = Split(city.Name, ",").First
                    If Not cities2.Any(Function(x) x.Name.Equals(firstPartOfName, StringComparison.CurrentCultureIgnoreCase)) Then
                        ' do not add a duplicate to the list
                        cities2.Add(New UI_Helpers.AkWarmListboxValue(firstPartOfName, city.ID))
                    End If
                Next

                UI_Helpers.ListControl_SetListDatasource(ComboBoxBldgCity, cities2, Nothing, "Name", "", "Name", "ID")
                ' BldgCity may just have been set by the reference city handler fired above.
                ComboBoxBldgCity.Text = ThisAkWarmProject.Bldg.BldgInputs.BldgCity
                ComboBoxBldgCity.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Holds the last zip text processed. It starts as Nothing, so the first complete zip is always
    ''' looked up.
    ''' </summary>
    Private _ZipLookedUp As String

    Private Sub cboReferenceCity_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
       Handles cboReferenceCity.SelectedValueChanged
        ' When program first begins selected value property is nothing - clearing data sets property to "".
        If sender.SelectedValue Is Nothing Then
            cboElectricUtility.Enabled = False
            cboGasUtility.Enabled = False
        Else
            ' At times, this event incorrectly fires when the program is about to exit. At that moment the form is no longer
            ' bound to the data source. Therefore, the following checks (DataBindings.Count> 0) resolves the error.
            If sender.DataBindings.Count > 0 Then
                ' Nothing is done when the selection equals the stored ReferenceCity, so a binding
                ' pushing the same value does not reset the zip, city or utilities.
                If ThisAkWarmProject.Bldg.BldgInputs.ReferenceCity <> sender.SelectedValue Then
                    'this gets the databinding to  commit the control value to the object data
                    cboReferenceCity.DataBindings(0).WriteValue()
                    ' Loads the zip entries of the newly chosen city. If the current zip is not
                    ' among them, the zip is cleared in both the data and the text box.
                    Dim zipCode = CType(EnergyUtil.EnergyLibrary().GetEnergyLibraryObjects("ZipCode", "CityID = " & CInt(sender.SelectedValue), ""), List(Of AkWarmEnergyLibraryEntities.ZipCode)) _
                    .Find(Function(x) x.ZipCode = txtBldgZip.Text)
                    If zipCode Is Nothing Then
                        ThisAkWarmProject.Bldg.BldgInputs.BldgZip = ""
                        txtBldgZip.Text = ""
                    End If

                    ' The same comma rule as in the zip handler gives the building city name.
                    ThisAkWarmProject.Bldg.BldgInputs.BldgCity = Split(EnergyUtil.EnergyLibrary().GetEnergyLibraryObject(Of AkWarmEnergyLibraryEntities.City)(sender.SelectedValue).Name, ",").First
                    ComboBoxBldgCity.Text = ThisAkWarmProject.Bldg.BldgInputs.BldgCity
                    ComboBoxBldgCity.Focus()

                    ' The selected ID is converted to Short for the utility lookup.
                    SetUtilityComboBoxLists(sender.SelectedValue)
                End If
            Else
                cboElectricUtility.Enabled = False
                cboGasUtility.Enabled = False
            End If
        End If
    End Sub

    Private Sub ButtonFuelCosts_Click(sender As System.Object, e As System.EventArgs) _
        Handles ButtonFuelCosts.Click

        Dim f As New FuelPrices
        ' Only prices for fuels the building uses are shown. The edited prices are written back
        ' through UpdateUserPrices only when the dialog returns OK.
        Dim priceList = ThisAkWarmProject.Bldg.BldgInputs.FuelPrices.Matching(ThisAkWarmProject.Bldg.BldgInputs.UsedFuels())
        f.FuelPriceList = priceList

        If f.ShowDialog = Windows.Forms.DialogResult.OK Then
            ThisAkWarmProject.Bldg.BldgInputs.FuelPrices.UpdateUserPrices(priceList)
            ' array validation does not work via underlying data binding so clear any errors...
            ErrorProvider1.SetError(ButtonFuelCosts, "")
        End If
    End Sub
    ''' <summary>
    ''' Utility type 1 fills the electric list and type 2 the gas list, each limited to active
    ''' utilities of the city. A missing city ID disables both lists instead.
    ''' </summary>
    Private Sub SetUtilityComboBoxLists(ByVal theCityID As Short)

        If Constants.NoneOrMissing(theCityID) Then
            cboElectricUtility.Enabled = False
            cboGasUtility.Enabled = False
            Exit Sub
        End If

        Dim utilitiesInCity = EnergyUtil.GetUtilitiesInCity(theCityID)

        'load up the electric utility selection combo list
        UI_Helpers.ListControl_SetListDatasource(cboElectricUtility, utilitiesInCity,
                                        New Predicate(Of AkWarmEnergyLibraryEntities.Utility)(Function(x) x.Type = 1 AndAlso CBool(x.Active)),
                                        "ValueShort", "", "NameForCommercial", "ID")

        ' try to set to previous value but it may not belong to new city
        UI_Helpers.ListControl_SetSelectedValue(cboElectricUtility, ThisAkWarmProject.Bldg.BldgInputs.ElectricUtility)
        With cboElectricUtility
            ' If the stored utility is not offered for the new city, selection does not take. The
            ' combo is then cleared and the stored value reset to -99. For example, a stored 12
            ' against a list of 5 and 7 ends as index -1 and -99.
            If Not .SelectedValue = ThisAkWarmProject.Bldg.BldgInputs.ElectricUtility Then
                .SelectedIndex = -1
                ThisAkWarmProject.Bldg.BldgInputs.ElectricUtility = -99
            End If
        End With
        cboElectricUtility.Enabled = True

        UI_Helpers.ListControl_SetListDatasource(cboGasUtility, utilitiesInCity,
                                        New Predicate(Of AkWarmEnergyLibraryEntities.Utility)(Function(x) x.Type = 2 AndAlso CBool(x.Active)),
                                        "ValueShort", "", "NameForCommercial", "ID")

        ' try to set to previous value but it may not belong to new city
        UI_Helpers.ListControl_SetSelectedValue(cboGasUtility, ThisAkWarmProject.Bldg.BldgInputs.GasUtility)
        With cboGasUtility
            ' Applies the same keep-or-reset rule as the electric list to the gas utility.
            If Not .SelectedValue = ThisAkWarmProject.Bldg.BldgInputs.GasUtility Then
                .SelectedIndex = -1
                ThisAkWarmProject.Bldg.BldgInputs.GasUtility = -99
            End If
        End With
        cboGasUtility.Enabled = True

    End Sub

    Private Sub ButtonSaveRaterToDefaults_Click(sender As System.Object, e As System.EventArgs) Handles ButtonSaveRaterToDefaults.Click
        ' Copies the current auditor entries into user settings so they can serve as defaults.
        With My.Settings
            .AuditorFirstLastName = ctlAuditor.txtName.Text
            .AuditorTitle = ctlAuditor.txtTitle.Text
            .AuditorOrganization = ctlAuditor.txtOrganization.Text
            .AuditorAddress = ctlAuditor.txtAddress.Text
            .AuditorPhone1 = ctlAuditor.txtPhone1.Text
            .AuditorPhone1Type = ctlAuditor.PhoneType1ComboBox.Text
            .AuditorPhone2 = ctlAuditor.txtPhone2.Text
            .AuditorPhone2Type = ctlAuditor.PhoneType2ComboBox.Text
            .AuditorFax = ctlAuditor.txtFAX.Text
            .AuditorEmail = ctlAuditor.txtEmail.Text
            .AuditorNotes = ctlAuditor.txtNotes.Text
            .AuditorCEMNumber = txtAuditorNumber.Text
        End With
    End Sub

    Private Sub cmdShieldHelp_Click(sender As System.Object, e As System.EventArgs)
        UI_Helpers.ShowAkWarmHelp("wind-shielding")
    End Sub

    Private Sub BuildingTypeComboBox_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) _
    Handles BuildingTypeComboBox.SelectedIndexChanged
        ' Choosing Other shows the description box and narrows the combo from 320 to 141 to make
        ' room for it.
        Dim IsOther As Boolean = BuildingTypeComboBox.SelectedValue = BuildingInputs.CommercialBuildingTypes.Other
        DescribeBuildingTypeLabel.Visible = IsOther
        DescribBuildingTypeTextBox.Visible = IsOther
        If IsOther Then
            BuildingTypeComboBox.Width = 141
        Else
            BuildingTypeComboBox.Width = 320
        End If
    End Sub

    Private Sub TabControlHomeInputs_Selecting(sender As System.Object, e As System.Windows.Forms.TabControlCancelEventArgs) _
        Handles TabControlHomeInputs.Selecting
        ' The shell grid is rebuilt each time its tab is about to be shown, so it reflects edits
        ' made elsewhere.
        If e.TabPage Is TabShell Then
            ShellComponentsGridRefresh()
        End If

    End Sub

End Class
