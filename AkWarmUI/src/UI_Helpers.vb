Imports System.ComponentModel
Imports AkWarmCalc
Imports BoilerplateLib
Imports DataAttributes

''' <summary>
''' Routines we think we're going to want across multiple UI objects
''' </summary>
Friend Module UI_Helpers

    ''' <summary>
    ''' Set the DataSource of a UI drop-down or list control to the values of an AkWarm library enumeration.
    ''' </summary>
    ''' <param name="theEnumType">Enumeration that should be used to set the listcontrol's datasource (e.g. Type.GetType("AkWarmLibrary.HeatingTypeEnum"))</param>
    ''' <param name="IncludeNoneChoice">Text of item to add for None option "" if no item</param>
    ''' <param name="InitialValue">Value to include even if it is deprecated</param>
    ''' <param name="IncludeDeprecated">Whether deprecated enumeration items should be added to the list.</param>
    ''' <param name="ValidChoices">If specified, only the values listed here will be added to the list.</param>
    ''' <param name="InvalidChoices">If speicified, none of these values will be added to the list.</param>
    ''' <remarks>The listControl's value member is set to the enumeration value.</remarks>
    Public Sub ListControl_SetEnumDatasource(ByRef theListControl As Object, ByRef theEnumType As Type,
                                             Optional IncludeNoneChoice As String = "", Optional InitialValue As Object = Nothing,
                                             Optional IncludeDeprecated As Boolean = True, Optional ValidChoices As Object = Nothing,
                                             Optional InvalidChoices As Object = Nothing)
        Dim LibraryList As New List(Of AkWarmListboxValue)
        Dim libraryItem As Object
        Dim libraryName As String

        'Add a "None" choice as the first option (-9 value)
        If IncludeNoneChoice <> "" Then
            ' Enum.Parse accepts the numeric text "-9", so the None entry gets the value -9 even
            ' when the enumeration defines no member for it.
            LibraryList.Add(New AkWarmListboxValue(IncludeNoneChoice, System.Enum.Parse(theEnumType, -9)))
        End If

        For Each libraryItem In System.Enum.GetValues(theEnumType)
            libraryName = Utilities.GetEnumDescription(libraryItem)

            ' Or is not short-circuited, so all three tests run. Names in square brackets and the
            ' name "Missing" are never listed, even when they equal InitialValue, because the And
            ' part after AndAlso applies to every item.
            If (IncludeDeprecated Or Not Utilities.IsEnumDeprecated(libraryItem) Or libraryItem = InitialValue) _
                AndAlso Not libraryName Like "[[]*[]]" And Not libraryName = "Missing" _
                Then

                ' Array.IndexOf compares with Equals, so ValidChoices and InvalidChoices must hold
                ' values of the enumeration type itself. A boxed Integer never equals a boxed
                ' enumeration value.
                If ValidChoices Is Nothing OrElse Array.IndexOf(ValidChoices, libraryItem) >= 0 Then
                    If InvalidChoices Is Nothing OrElse Array.IndexOf(InvalidChoices, libraryItem) < 0 Then
                        LibraryList.Add(New AkWarmListboxValue(libraryName, libraryItem))
                    End If
                End If
            End If
        Next

        'If listcontrol is data-bound, maintain the current value even though it is not in the list
        With theListControl
            .DisplayMember = "Name"
            .ValueMember = "Value"
            If .DataBindings("SelectedValue") IsNot Nothing Then
                ' While the list is swapped in, every item reports Nothing as its value. The bound
                ' value is then read straight from the data source, because assigning DataSource
                ' moves the selection. The selection is restored by matching that value before the
                ' real ValueMember is put back.
                .ValueMember = "ValueNothing"
                .DataSource = LibraryList
                ListControl_SetSelectedValue(theListControl, GetBoundValue(theListControl, "SelectedValue"))
                .ValueMember = "Value"
            Else
                .DataSource = LibraryList
            End If
        End With

        'This calls the control's OnChange routine if there's only one list item (for example) so it can be populated
        If LibraryList.Count = 1 AndAlso theListControl.SelectedIndex <> 0 Then
            theListControl.SelectedIndex = 0

            'Update bindings
            If theListControl.DataBindings.Count > 0 Then theListControl.DataBindings(0).WriteValue()
        End If

    End Sub
    Public Function GetEnumDescription(theValue As System.Enum) As String
        Return Utilities.GetEnumDescription(theValue)
    End Function

    ''' <summary>
    ''' Set a UI drop-down or list control's datasource to a list from the AkWarm energy library
    ''' </summary>
    ''' <param name="theListControl">The control whose datasource needs to be set</param>
    ''' <param name="LibraryClassName">The class name from the AkWarm energy library (such as "HeatingTypeEnum")</param>
    ''' <param name="match">A value used to identify the currently selected item in the list, if any</param>
    ''' <param name="ValueMember">Which property to use as the control's value (e.g. "ValueShort" - default)</param>
    ''' <remarks>
    ''' See {ListControl_SetListDatasource} if you already have the list object.
    ''' </remarks>
    Public Sub ListControl_SetLibraryDatasource(ByRef theListControl As Object, ByRef theEnergyLibrary As AkWarmEnergyLibrary.EnergyLibrary, LibraryClassName As String, Optional match As Object = Nothing, Optional ValueMember As String = "ValueShort", Optional IncludeNoneChoice As String = "")
        Dim theList As Object = theEnergyLibrary.GetEnergyLibraryObjectAllByName(LibraryClassName, AkWarmEnergyLibrary.LibraryEnumerations.IncludeTestObjectsOption.ExcludeTestObjects)
        ListControl_SetListDatasource(theListControl, theList, match, ValueMember, IncludeNoneChoice)
    End Sub

    ''' <summary>
    ''' Set a control's datasource to a library LIST from the energy library
    ''' </summary>
    ''' <param name="theWhereClause">Filter applied to the list</param>
    ''' <param name="theOrderByClause">Sort order applied to the list</param>
    ''' <param name="ValueMember">Which value member to set as the control's value</param>
    ''' <param name="CurrentValue">Identification value of the UI control's current value; ensures that it is included as "OLD: ..." if the filter removes it</param>
    Public Sub ListControl_SetLibraryDatasource(ByRef theListControl As Object, theClassName As String, Optional theWhereClause As String = "",
                                                Optional theOrderByClause As String = "", Optional ValueMember As String = "ValueShort",
                                                Optional IncludeNoneChoice As String = "",
                                                Optional CurrentValue As Object = Nothing)
        Dim theLibrary As Object = AkWarmCalc.EnergyUtil.EnergyLibrary.GetEnergyLibraryObjectAllByName(theClassName, AkWarmEnergyLibrary.LibraryEnumerations.IncludeTestObjectsOption.ExcludeTestObjects)
        Dim CurrentValueObject As Object = Nothing
        ' The current record is looked up before filtering, because the filter may drop it from
        ' the list.
        If CurrentValue IsNot Nothing Then CurrentValueObject = AkWarmEnergyLibrary.EnergyLibrary.SearchListByID(theLibrary, CurrentValue)

        AkWarmCalc.EnergyUtil.EnergyLibrary.SortAndFilterList(theLibrary, theWhereClause, theOrderByClause)

        If CurrentValueObject IsNot Nothing Then
            Dim foundCurrentValue = AkWarmEnergyLibrary.EnergyLibrary.SearchListByID(theLibrary, CurrentValue)
            If foundCurrentValue Is Nothing Then 'This can ONLY happen after the user has edited a record, since we no longer automatically add record to library that don't match the search criteria.
                ' The prefix is added only once, so repeated calls do not stack "OLD: OLD: ".
                If Not CurrentValueObject.Name.ToString.Contains("OLD:") Then CurrentValueObject.Name = "OLD: " & CurrentValueObject.Name
                ' The record is added after sorting, so a kept record always appears last.
                theLibrary.Add(CurrentValueObject)
            End If
        End If

        ListControl_SetListDatasource(theListControl, theList:=theLibrary, ValueMember:=ValueMember, IncludeNoneChoice:=IncludeNoneChoice)
    End Sub

    ''' <summary>
    ''' Sets a control's datasource to a list of objects that have a name and an ID property
    ''' </summary>
    ''' <param name="match">A value used to identify the currently selected item in the list, if any</param>
    ''' <param name="ValueMember">Which value member to set as the control's value</param>
    ''' <param name="NameProperty">Property of the list objects that should be shown as the Name value</param>
    ''' <param name="IDProperty">Property of the list objects that should be the ID</param>
    Public Sub ListControl_SetListDatasource(ByRef theListControl As Object, theList As Object, Optional match As Object = Nothing, Optional ValueMember As String = "ValueShort", Optional IncludeNoneChoice As String = "", Optional NameProperty As String = "Name", Optional IDProperty As String = "ID")
        Dim LibraryList As New List(Of AkWarmListboxValue)
        Dim listItem As Object
        Dim libraryName As String
        Dim libraryID As Object

        'Add a "None" choice as the first option (-9 value)
        If IncludeNoneChoice <> "" Then
            LibraryList.Add(New AkWarmListboxValue(IncludeNoneChoice, CShort(-9)))
        End If

        'Filter the list by the match value FIRST, in case a deprecated value should be shown
        If match IsNot Nothing Then theList = theList.FindAll(match)

        'Add listed values
        For Each listItem In theList
            ' If NameProperty or IDProperty is not a property of the item, GetProperty returns
            ' Nothing and the GetValue call throws.
            libraryName = listItem.GetType.GetProperty(NameProperty).GetValue(listItem)
            libraryID = listItem.GetType.GetProperty(IDProperty).GetValue(listItem)
            LibraryList.Add(New AkWarmListboxValue(libraryName, libraryID))
        Next

        'If listcontrol is data-bound, maintain the current value even though it is not in the list
        'Note: If we're adding "OLD" items "behind the scenes" in the SelectedValue property, we need to set the ValueMember to ValueNothing.
        If LibraryList.Count = 0 Then LibraryList.Add(New AkWarmListboxValue("[None Available]", CShort(-9)))
        With theListControl
            .DisplayMember = "Name"
            If .DataBindings("SelectedValue") IsNot Nothing Then
                ' This is the same ValueNothing sequence as in the enumeration version. The real
                ' ValueMember is restored only after the bound value has been reselected.
                .ValueMember = "ValueNothing"
                .DataSource = LibraryList
                ListControl_SetSelectedValue(theListControl, GetBoundValue(theListControl, "SelectedValue"))
                .ValueMember = ValueMember
            Else
                .ValueMember = ValueMember
                .DataSource = LibraryList
            End If
        End With

        'This calls the control's OnChange routine if there's only one list item (for example) so it can be populated
        If LibraryList.Count = 1 AndAlso theListControl.SelectedIndex <> 0 Then
            theListControl.SelectedIndex = 0

            'Always update value in case any other control reacts to the change
            '(e.g., setting Panel/GroupBox Visibility property)
            If theListControl.DataBindings.Count > 0 Then theListControl.DataBindings(0).WriteValue()
        End If
    End Sub

    Public Sub ListControl_SetSelectedValue(ByRef theListControl As Object, theValue As Object)
        ' With no data source, or an empty one, the selection is cleared.
        If theListControl.DataSource Is Nothing Then
            theListControl.SelectedIndex = -1
            Exit Sub
        End If

        'If the list is empty, clear the selection
        If theListControl.DataSource.Count = 0 Then
            theListControl.SelectedIndex = -1
            Exit Sub
        End If

        'Loop through the control's list of items
        Dim idx
        For idx = 0 To theListControl.DataSource.Count - 1
            Try
                ' The late-bound = can throw when the two values cannot be compared, for example
                ' text against a number, so Equals is the fallback. If no item matches, nothing is
                ' left selected.
                If theListControl.DataSource(idx).Value = theValue Then
                    theListControl.SelectedIndex = idx
                    Exit Sub
                End If
            Catch ex As Exception
                If theListControl.DataSource(idx).Value.Equals(theValue) Then
                    theListControl.SelectedIndex = idx
                    Exit Sub
                End If
            End Try
        Next

        'If not found in list, set the value to nothing
        theListControl.SelectedIndex = -1

    End Sub

    ''' <summary>
    ''' Get the bound value from the binding source
    ''' </summary>
    ''' <param name="theControl">The bound control</param>
    ''' <param name="BoundProperty">The bound property of the control (e.g. "SelectedValue")</param>
    Public Function GetBoundValue(theControl As Control, BoundProperty As String) As Object
        Dim member As System.Reflection.MemberInfo = Nothing

        Try
            ' A BindingSource is resolved to its current item. An empty BindingSource has no
            ' current item, so Nothing is returned.
            Dim thedata As Object = theControl.DataBindings(BoundProperty).DataSource
            If TypeOf thedata Is BindingSource Then
                thedata = CType(thedata, BindingSource).Current
            End If

            If thedata Is Nothing Then
                Return Nothing
            End If

            Dim members = theControl.DataBindings(BoundProperty).BindingMemberInfo.BindingMember
            Dim currentValue = thedata

            ' BindingMember may be a dotted path such as "Address.City". Each part is read in turn
            ' from the previous value, as a property or a field.
            Dim memberList = members.Split(CChar("."))

            For dotCount = 0 To UBound(memberList)
                ' GetMember returns an empty array for an unknown name, so indexing it throws. Any
                ' failure here ends in the Catch and the function returns Nothing.
                member = currentValue.GetType.GetMember(memberList(dotCount))(0)
                If member.MemberType = Reflection.MemberTypes.Property Then
                    currentValue = CType(member, System.Reflection.PropertyInfo).GetValue(currentValue)
                ElseIf member.MemberType = Reflection.MemberTypes.Field Then
                    currentValue = CType(member, System.Reflection.FieldInfo).GetValue(currentValue)
                End If

                If dotCount = UBound(memberList) Then
                    Exit For
                End If
            Next

            Return currentValue

        Catch ex As Exception
        End Try

    End Function

    ''' <summary>
    ''' A binding's Parse handler: an empty box or a list with nothing chosen writes the input's
    ''' "no value", Nothing for a nullable input and the missing value -99 for a Short, which
    ''' Mono's binding can't make of an empty value (the write fails and the control stays invalid).
    ''' </summary>
    Public Sub ParseEmptyAsMissing(sender As Object, e As ConvertEventArgs)
        If e.Value IsNot Nothing AndAlso Not IsDBNull(e.Value) AndAlso Not "".Equals(e.Value) Then Return
        If Nullable.GetUnderlyingType(e.DesiredType) IsNot Nothing Then
            e.Value = Nothing
        ElseIf e.DesiredType Is GetType(Short) Then
            e.Value = CShort(AkWarmCalc.Constants.Missing_Int)
        End If
    End Sub

    ''' <summary>
    ''' Returns all the child controls of a parent, recursively
    ''' </summary>
    Public Function GetAllChildControls(ParentControl As Control) As List(Of Control)
        Dim lstChildControlList As New List(Of Control)
        ' This works as a queue: controls that have children are appended and handled in order.
        ' The result is therefore breadth-first and excludes ParentControl itself.
        Dim childControls As New List(Of Control)
        childControls.Add(ParentControl)
        While childControls.Count > 0
            For Each theControl As Control In childControls(0).Controls
                lstChildControlList.Add(theControl)
                If theControl.Controls.Count > 0 Then
                    childControls.Add(theControl)
                End If
            Next
            childControls.RemoveAt(0)
        End While
        Return lstChildControlList
    End Function

    ''' <summary>
    ''' Takes every child control off the container and disposes it; Controls.Clear alone leaves
    ''' the removed controls undisposed.
    ''' </summary>
    Public Sub ClearAndDisposeControls(Container As Control)
        Dim oldControls(Container.Controls.Count - 1) As Control
        Container.Controls.CopyTo(oldControls, 0)
        Container.Controls.Clear()
        For Each oldControl As Control In oldControls
            oldControl.Dispose()
        Next
    End Sub

    ''' <summary>
    ''' A generic way to auto-size a control vs. its container Left/Right boundaries
    ''' </summary>
    ''' <param name="theControl">The control that needs its position adjusted.</param>
    ''' <param name="LeftControl">If not null, the auto-sizing calculation is done from the Right property of the the Left control</param>
    '''  <param name="FitToContainer">If True, expand the control width to the full width of the container</param>
    Public Sub AutoSizeControl(theControl As Control, LeftControl As Control, FitToContainer As Boolean, ErrorProvider As ErrorProvider)
        theControl.SuspendLayout()
        If LeftControl IsNot Nothing Then

            'Shift the left
            If ErrorProvider IsNot Nothing AndAlso ErrorProvider.GetError(LeftControl) <> "" Then
                ' The extra 15 pixels leave room for the ErrorProvider icon shown beside
                ' LeftControl.
                theControl.Left = LeftControl.Right + LeftControl.Margin.Right + theControl.Margin.Left + 15
            Else
                theControl.Left = LeftControl.Right + LeftControl.Margin.Right + theControl.Margin.Left
            End If
        End If


        'After moving the left edge, set the width, if necessary
        Dim maxWidth As Int16 = theControl.Parent.Width - theControl.Left - theControl.Parent.Padding.Right - theControl.Margin.Right
        If ErrorProvider IsNot Nothing AndAlso ErrorProvider.GetError(theControl) <> "" Then maxWidth -= 15 'Leave some room for the ErrorProvider, if needed
        If FitToContainer Then theControl.Width = maxWidth
        theControl.ResumeLayout()
    End Sub

    ''' <summary>
    ''' Lets the user add rows to a grid bound to a BindingSource. Mono's DataGridView fails when its own
    ''' new row adds an item to the bound list, so the grid has no new row: a click on its top-left
    ''' corner, marked +, adds the item through the BindingSource and moves to the item's first cell.
    ''' </summary>
    Public Sub AddRowsThroughBindingSource(theGrid As DataGridView)
        theGrid.AllowUserToAddRows = False
        theGrid.TopLeftHeaderCell.Value = "+"
        theGrid.TopLeftHeaderCell.ToolTipText = "Add a row"
        AddHandler theGrid.MouseClick,
            Sub(sender As Object, e As MouseEventArgs)
                If theGrid.HitTest(e.X, e.Y).Type = DataGridViewHitTestType.TopLeftHeader AndAlso theGrid.EndEdit() Then
                    With CType(theGrid.DataSource, BindingSource)
                        .AddNew()
                        .EndEdit()
                    End With
                    theGrid.CurrentCell = theGrid.Rows(theGrid.RowCount - 1).Cells(0)
                End If
            End Sub
        ' Mono's list cells write the text shown; the value of the item showing that text is kept.
        AddHandler theGrid.CellValueChanged,
            Sub(sender As Object, e As DataGridViewCellEventArgs)
                If e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Return
                Dim col = TryCast(theGrid.Columns(e.ColumnIndex), DataGridViewComboBoxColumn)
                If col Is Nothing OrElse col.ValueMember = "" OrElse col.DataSource Is Nothing Then Return
                Dim cell = theGrid.Rows(e.RowIndex).Cells(e.ColumnIndex)
                Dim items = CType(col.DataSource, IEnumerable).Cast(Of Object)()
                Dim member = Function(item As Object, name As String) TypeDescriptor.GetProperties(item)(name).GetValue(item)
                If items.Any(Function(i) Equals(member(i, col.ValueMember), cell.Value)) Then Return
                Dim shown = items.FirstOrDefault(Function(i) CStr(member(i, col.DisplayMember)) = CStr(cell.Value))
                If shown IsNot Nothing Then cell.Value = member(shown, col.ValueMember)
            End Sub
        ' Mono's list cells open on the first or last picked item; the item holding the cell's value is selected.
        AddHandler theGrid.EditingControlShowing,
            Sub(sender As Object, e As DataGridViewEditingControlShowingEventArgs)
                Dim col = TryCast(theGrid.CurrentCell.OwningColumn, DataGridViewComboBoxColumn)
                If col IsNot Nothing AndAlso col.ValueMember <> "" AndAlso theGrid.CurrentCell.Value IsNot Nothing Then CType(e.Control, ComboBox).SelectedValue = theGrid.CurrentCell.Value
            End Sub
        ' Mono's list cells show their value; the text of the item holding that value is shown.
        AddHandler theGrid.CellFormatting,
            Sub(sender As Object, e As DataGridViewCellFormattingEventArgs)
                If e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Return
                Dim col = TryCast(theGrid.Columns(e.ColumnIndex), DataGridViewComboBoxColumn)
                If col Is Nothing OrElse col.ValueMember = "" OrElse col.DataSource Is Nothing Then Return
                Dim member = Function(item As Object, name As String) TypeDescriptor.GetProperties(item)(name).GetValue(item)
                Dim shown = CType(col.DataSource, IEnumerable).Cast(Of Object)().FirstOrDefault(Function(i) Equals(member(i, col.ValueMember), e.Value))
                If shown IsNot Nothing Then e.Value = member(shown, col.DisplayMember) : e.FormattingApplied = True
            End Sub
    End Sub

    Public Sub ShowAkWarmHelp(sender As Object, hlpevent As HelpEventArgs, hp As HelpProvider)
        Dim helpKeyword As String = ""

        ' Find the deepest active control
        Dim ActiveControl As Control = GetDeepestActiveControl(sender)

        ' Try to get the HelpKeyword of the currently active control
        If ActiveControl IsNot Nothing Then helpKeyword = hp.GetHelpKeyword(ActiveControl)

        ' Show the topic
        ShowAkWarmHelp(helpKeyword)

        ' Set HelpEventArgs.Handled to 'true' to prevent the originating control to show its own help topic.
        hlpevent.Handled = True
    End Sub

    Public Sub ShowAkWarmHelp(Optional helpKeyword As String = "")
        ' An empty keyword opens the documentation root. The keyword is appended as is, without
        ' escaping.
        Process.Start(New ProcessStartInfo With {.FileName = "https://help.example/documentation/" & helpKeyword, .UseShellExecute = True})
    End Sub

    Private Function GetDeepestActiveControl(control As Control) As Control
        Dim container = TryCast(control, ContainerControl)
        If container IsNot Nothing AndAlso container.ActiveControl IsNot Nothing Then
            Return GetDeepestActiveControl(container.ActiveControl)
        Else
            Return control
        End If
    End Function

#Region " Installer Code and Routines"
    ''' <summary>
    ''' Use the msi.dll functions to list the installed products in the upgrade code family
    ''' </summary>
    ''' <param name="upgradeCode">The UpgradeCode from the current installer</param>
    ''' <returns>A list of the product codes in the upgrade code family</returns>
    Public Function OldVersionsInstalled(upgradeCode As String) As List(Of String)
        Dim relatedProducts As New List(Of String)
        ' Indexes start at 0 and rise by one per call. The loop ends through the 259 result, not
        ' through its upper bound.
        For productIndex As Integer = 0 To Integer.MaxValue
            ' 39 characters hold a 38-character product code GUID in braces plus the terminating
            ' null.
            Dim productBuf As New Text.StringBuilder(39)
            Dim result = MsiEnumRelatedProducts(upgradeCode, 0, productIndex, productBuf)
            ' 259 is ERROR_NO_MORE_ITEMS, the normal end of the enumeration. Any other non-zero
            ' result throws.
            If result = 259 Then Exit For
            If result <> 0 Then Throw New Exception("Windows Installer error: " & result)
            relatedProducts.Add(productBuf.ToString())
        Next
        Return relatedProducts
    End Function
    Private Declare Unicode Function MsiEnumRelatedProducts Lib "msi.dll" Alias "MsiEnumRelatedProductsW" (lpUpgradeCode As String, dwReserved As Integer, iProductIndex As Integer, lpProductBuf As Text.StringBuilder) As Integer
#End Region

    ''' <summary>
    ''' A value used to populate a ListControl.DataSource.
    ''' </summary>
    ''' <remarks>
    ''' Wraps a name and an ID so that a list shows the name and binds to the ID.
    ''' </remarks>
    <TypeConverter(GetType(AkWarmListboxValueConverter)), Serializable()>
    Public Class AkWarmListboxValue
        Private LibraryName As String
        Private LibraryID As Object
        Public ReadOnly Property Name As String
            Get
                Return LibraryName
            End Get
        End Property
        Public ReadOnly Property ID As Object
            Get
                Return LibraryID
            End Get
        End Property
        Public ReadOnly Property Value As Object
            Get
                Return LibraryID
            End Get
        End Property
        Public ReadOnly Property ValueShort As Short
            Get
                ' This is an implicit narrowing. An ID that does not fit a Short throws
                ' OverflowException, and a Nothing ID becomes 0.
                Return LibraryID
            End Get
        End Property
        Public ReadOnly Property ValueInteger As Integer
            Get
                Return LibraryID
            End Get
        End Property
        Public ReadOnly Property ValueBoolean As Boolean
            Get
                ' Any non-zero ID is True, so UI_YesNo.Yes (-1) maps to True and No (0) to False.
                If LibraryID = 0 Then Return False Else Return True
            End Get
        End Property
        Public ReadOnly Property ValueSingle As Single
            Get
                Return LibraryID
            End Get
        End Property
        Public ReadOnly Property ValueNothing As Object
            Get
                ' This always returns Nothing. The list helpers use it as a temporary ValueMember
                ' while a bound control's list is replaced.
                Return Nothing
            End Get
        End Property
        Public Sub New(ByRef newName As String, ByRef newValue As Object)
            LibraryName = newName
            LibraryID = newValue
        End Sub
        Public Overrides Function ToString() As String
            ' Both item display and the String conversion use the name.
            Return LibraryName
        End Function
    End Class

    ''' <summary>
    ''' Converts a listbox value to Integer, Short, Boolean or String
    ''' </summary>
    Public Class AkWarmListboxValueConverter
        Inherits TypeConverter
        Public Overrides Function CanConvertTo(context As ITypeDescriptorContext, destinationType As Type) As Boolean
            Select Case destinationType.Name
                Case "Int32", "Int16", "String", "Boolean"
                    Return True
                Case Else
                    Return MyBase.CanConvertTo(context, destinationType)
            End Select
        End Function

        Public Overrides Function ConvertTo(context As ITypeDescriptorContext, culture As Globalization.CultureInfo, value As Object, destinationType As Type) As Object
            Select Case destinationType.Name
                Case "Int32"
                    Return CType(value, AkWarmListboxValue).ValueInteger
                Case "Int16"
                    Return CType(value, AkWarmListboxValue).ValueShort
                Case "Boolean" 'This treats the list as an Enum.YesNo type and returns boolean as specified there
                    ' Any non-zero value is True, matching UI_YesNo where Yes is -1.
                    If CType(value, AkWarmListboxValue).Value = 0 Then
                        Return False
                    Else
                        Return True
                    End If
                Case "String"
                    Return CType(value, AkWarmListboxValue).ToString
                Case Else
                    Return MyBase.ConvertTo(context, culture, value, destinationType)
            End Select
        End Function
    End Class

    ''' <summary>
    ''' A list of AkWarmListboxValue for populating comboboxes, listboxes, radio button lists, etc.
    ''' </summary>
    ''' <typeparam name="T">Object class to be converted into a proper list for binding to AkWarm UI objects (comboboxes, listboxes, radio lists, etc.)</typeparam>
    ''' <remarks>
    ''' If T is an enumeration, then a list of the enumeration is created that can exclude <seealso cref="DataAttributes.Deprecated"/> values.
    ''' </remarks>
    Public Class AkWarmListboxValueList(Of T)
        Inherits List(Of AkWarmListboxValue)
        ''' <summary>
        ''' Creates a listbox value collection from any (Library)EnergyObject, with the id property being used to bind the selected one
        ''' </summary>
        ''' <param name="theList">The list of class(T) objects</param>
        ''' <param name="match">Optional value to use to find the currently highlighted/selected item</param>
        ''' <param name="NameProperty">The property of the class(T) to be displayed as the name (e.g., "Name")</param>
        ''' <param name="IDProperty">The property of the class(T) to be used as the ID (e.g., "ID")</param>
        ''' <remarks>
        ''' Generic lists are not covariant, so the items are copied into this new list.
        ''' See http://stackoverflow.com/questions/11760329/covariance-generics-and-conversion-of-t-of-base-class-to-t-of-subclass
        ''' </remarks>
        Public Sub New(theList As List(Of T), Optional match As Predicate(Of T) = Nothing, Optional IncludeNoneChoice As String = "", Optional NameProperty As String = "Name", Optional IDProperty As String = "ID")
            'Add a "None" choice as the first option (-9 value)
            If IncludeNoneChoice <> "" Then Add(New AkWarmListboxValue(IncludeNoneChoice, CShort(-9)))

            'Filter the list by the match value FIRST, in case a deprecated value should be shown
            If theList IsNot Nothing Then
                ' A Nothing list yields only the None choice, if one was asked for.
                If match IsNot Nothing Then theList = theList.FindAll(match)

                For Each listItem In theList
                    Me.Add(New AkWarmListboxValue(listItem.GetType.GetProperty(NameProperty).GetValue(listItem), listItem.GetType.GetProperty(IDProperty).GetValue(listItem)))
                Next
            End If
        End Sub

        ''' <summary>
        ''' If (Of T) is an enumeration, then a list of the enumeration is created that can exclude Deprecated values, except for IncludeValue.
        ''' </summary>
        ''' <param name="IncludeAllDeprecated">If true, include all listed objects, even if they are <seealso cref="Deprecated"></seealso>.
        ''' If false, do not include <seealso cref="Deprecated"></seealso> objects except for the one equal to IncludeValue.
        ''' Items described as "Missing" or in square brackets are never included.
        ''' </param>
        ''' <param name="IncludeValue">Ensures this is included as a list item, even if it is <seealso cref="Deprecated"></seealso>. 
        ''' Use <seealso cref="DataAttributes.Utilities.GetEnumDescription(System.[Enum])"></seealso> to get the name of deprecated objects.</param>
        ''' <param name="ValidChoices">If provided, ONLY the listed values will be included in the list</param>
        ''' <param name="InvalidChoices">If provided, the listed values will never be included in the list</param>
        Public Sub New(Optional IncludeNoneChoice As String = "", Optional IncludeValue As Object = Nothing, Optional IncludeAllDeprecated As Boolean = True, Optional ValidChoices As Object = Nothing, Optional InvalidChoices As Object = Nothing)
            ' T must be an enumeration, because Enum.GetValues throws ArgumentException for any
            ' other type.
            Dim theType = GetType(T)

            'Add a "None" choice as the first option
            Dim libraryItem As Object
            Dim libraryName As String

            If IncludeNoneChoice <> "" Then
                ' As in ListControl_SetEnumDatasource, the numeric text "-9" parses even when no
                ' member has that value.
                libraryItem = System.[Enum].Parse(theType, -9)
                Add(New AkWarmListboxValue(IncludeNoneChoice, libraryItem))
            End If

            'Add dropdown listed values
            For Each libraryItem In System.[Enum].GetValues(theType)
                libraryName = Utilities.GetEnumDescription(libraryItem)

                If (IncludeAllDeprecated Or Not Utilities.IsEnumDeprecated(libraryItem) Or libraryItem = IncludeValue) _
                    AndAlso Not libraryName Like "[[]*[]]" And Not libraryName = "Missing" _
                    Then
                    If ValidChoices Is Nothing OrElse Array.IndexOf(ValidChoices, libraryItem) >= 0 Then
                        If InvalidChoices Is Nothing OrElse Array.IndexOf(InvalidChoices, libraryItem) < 0 Then
                            Add(New AkWarmListboxValue(libraryName, libraryItem))
                        End If
                    End If
                End If
            Next
        End Sub
    End Class

    ''' <summary>
    ''' Always exhaustive choice between Yes and No
    ''' </summary>
    ''' <remarks>
    ''' Use as AkWarmListboxValueList(Of UI_YesNo) to bind a Yes/No choice (-1=Yes, 0=No) to a list control.
    ''' Typically reserved for places where RadioButton controls might otherwise be used.
    ''' </remarks>
    Public Enum UI_YesNo As Integer
        ''' <summary>
        ''' -1 is the value of True when converted to Integer in Visual Basic, so Yes lines up with
        ''' Boolean True.
        ''' </summary>
        Yes = -1
        No = 0
    End Enum

End Module
