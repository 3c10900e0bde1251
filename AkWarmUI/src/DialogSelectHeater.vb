' Shows a tree of energy-library heating equipment for the user to pick from. Space heaters are
' grouped by distribution type and DHW units by tank or tankless, and only equipment whose
' EquipTypeID matches the category of the fuel given to the constructor is listed. The constructor
' stores the heater type, fuel and starting ID. Load then fills the tree, expands it and reselects
' the node whose Tag matches that ID. Each selection writes a description with weather-adjusted
' efficiency and updates SelectedEquipmentID, which the caller reads after OK; -9 stands for the
' "None" entry throughout.
Imports AkWarmCalc

Public Class DialogSelectHeater

#Region "Enumerations"

    Public Enum HeaterType
        Space
        DHW
    End Enum

#End Region

#Region " Private Variables "

    Private mHeaterType As DialogSelectHeater.HeaterType
    ''' <summary>
    ''' The constructor always overwrites this initializer with its own argument, whose default is
    ''' -1 rather than -9.
    ''' </summary>
    Private mSelectedEquipmentID As Short = -9 'Null equivalent
    Private mFuelType As EnergyUtil.FuelType

#End Region

#Region " Public Properties "

    Public Property SelectedEquipmentID() As Short
        Get
            Return mSelectedEquipmentID
        End Get
        Set(value As Short)
            mSelectedEquipmentID = value
        End Set
    End Property

    ''' <summary>
    ''' Both loaders splice this value into the EquipTypeID filter, so the fuel passed to the
    ''' constructor decides which equipment appears.
    ''' </summary>
    Private ReadOnly Property FuelCategory() As Short
        Get
            Return EnergyUtil.FuelData(mFuelType).Category
        End Get
    End Property

#End Region

#Region " Form Events "
    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' The tree must be filled before FindTreeNodeByTag runs, because the lookup walks the nodes
    ''' just added. Assigning SelectedNode raises AfterSelect, which fills the description, enables
    ''' OK and copies the node's Tag back into mSelectedEquipmentID.
    ''' </summary>
    Private Sub DialogSelectHeater_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Select Case mHeaterType
            Case HeaterType.Space
                Me.Text = "Select Space Heating Equipment"
                Me.LoadSpaceHeatersTree()
            Case HeaterType.DHW
                Me.Text = "Select DHW Equipment"
                Me.LoadDHWHeatersTree()
        End Select

        Me.TreeViewHeaters.ExpandAll()
        Me.TreeViewHeaters.SelectedNode = FindTreeNodeByTag(Me.TreeViewHeaters.Nodes, mSelectedEquipmentID)
        Me.TreeViewHeaters.Focus()
    End Sub

    ''' <summary>
    ''' Group header nodes carry no Tag, so the ID here is Nothing, which VB compares equal to "".
    ''' Clicking a header therefore takes the Else branch, which clears the selection and disables
    ''' OK.
    ''' </summary>
    Private Sub TreeViewHeaters_AfterSelect(sender As Object, e As TreeViewEventArgs) Handles TreeViewHeaters.AfterSelect
        Dim theSelectedHeaterID As String = e.Node.Tag
        Dim theHDD As Single
        Dim theGroundT As Single

        ' A CityID of -99 means no location is set, so fixed fallback values replace the weather
        ' lookup. LoadSpaceHeatersTree uses the same two constants, so tooltips and this
        ' description agree only while both copies match.
        If EnergyUtil.Location.CityID <> -99 Then
            Dim theWeather As New Weather(EnergyUtil.Location.CityID)
            theHDD = theWeather.HtDesignTemp
            theGroundT = theWeather.GroundTemperature
        Else
            theHDD = -10
            theGroundT = 39
        End If

        If theSelectedHeaterID <> "" Then
            ' The "None" node skips the library lookup but still counts as a valid choice, so OK
            ' is enabled and the ID becomes -9.
            If theSelectedHeaterID <> -9 Then
                Select Case mHeaterType
                    Case HeaterType.Space
                        Dim theHeater As AkWarmEnergyLibraryEntities.SpaceHeatingEquipment = EnergyUtil.EnergyLibrary.GetEnergyLibraryObject(Of AkWarmEnergyLibraryEntities.SpaceHeatingEquipment)(theSelectedHeaterID)

                        Me.RichTextBoxSelectedDescription.Text = theHeater.Description
                        ' The efficiency is adjusted for the location's design temperature, ground
                        ' temperature and library version, then shown with one decimal, so 82.36
                        ' appears as "82.4%".
                        Me.RichTextBoxSelectedDescription.Text &= "; AFUE: " & Format(theHeater.AdjustedEfficiency(theHDD, theGroundT, EnergyUtil.EnergyLibraryVersion), "0.0") & "%"
                    Case HeaterType.DHW
                        Dim theHeater As AkWarmEnergyLibraryEntities.DHWEquipment = EnergyUtil.EnergyLibrary.GetEnergyLibraryObject(Of AkWarmEnergyLibraryEntities.DHWEquipment)(theSelectedHeaterID)

                        Me.RichTextBoxSelectedDescription.Text = theHeater.Description & "; Energy Factor: "
                        ' Combination space/DHW units show a placeholder relative to the heating
                        ' AFUE instead of their own EnergyFactor.
                        If theHeater.IsComboSpaceDHW = True Then
                            Me.RichTextBoxSelectedDescription.Text &= "[Heating System AFUE - 5%]"
                        Else
                            Me.RichTextBoxSelectedDescription.Text &= theHeater.EnergyFactor
                        End If
                End Select
            End If

            Me.OK_Button.Enabled = True
            ' The string Tag is converted back to Short here, so tags must stay numeric.
            mSelectedEquipmentID = theSelectedHeaterID
        Else
            Me.RichTextBoxSelectedDescription.Text = ""
            Me.TreeViewHeaters.SelectedNode = Nothing
            Me.OK_Button.Enabled = False
            mSelectedEquipmentID = -9
        End If
    End Sub

#End Region

#Region " Constructor "

    ''' <summary>
    ''' The default fuel of -99 and selected ID of -1 apply when the caller gives no arguments.
    ''' InitializeComponent must run before the fields are used, because Load reads the
    ''' designer-created controls.
    ''' </summary>
    Public Sub New(Optional ByVal theHeaterType As HeaterType = HeaterType.Space, Optional ByVal theFuelType As EnergyUtil.FuelType = CType(-99, EnergyUtil.FuelType), Optional ByVal theSelectedID As Short = -1)
        MyBase.New()

        Me.InitializeComponent()

        mHeaterType = theHeaterType
        mFuelType = theFuelType
        mSelectedEquipmentID = theSelectedID
    End Sub

#End Region

#Region " Loading Methods "

    ''' <summary>
    ''' The query sorts by DistribType and then Order, so each distribution type arrives as one
    ''' contiguous run. A parent node is created when the type changes and is added to the tree only
    ''' when the next run starts or the loop ends. For types 1, 1, 2, the first parent is added when
    ''' the 2 arrives and the second after the loop; the starting value of -1 makes the first item
    ''' open a group.
    ''' </summary>
    Private Sub LoadSpaceHeatersTree()
        Dim theCurrentDistribType As Short = -1
        Dim theTreeNodeParent As TreeNode = Nothing
        Dim theTreeNodeChild As TreeNode
        Dim theHDD As Single
        Dim theGroundT As Single

        If EnergyUtil.Location.CityID <> -99 Then
            Dim theWeather As New Weather(EnergyUtil.Location.CityID)
            theHDD = theWeather.HtDesignTemp
            theGroundT = theWeather.GroundTemperature
        Else
            theHDD = -10
            theGroundT = 39
        End If

        'Add none blank entry
        theTreeNodeChild = New TreeNode
        theTreeNodeChild.Text = "None"
        theTreeNodeChild.ToolTipText = ""
        theTreeNodeChild.Tag = CShort(-9)
        Me.TreeViewHeaters.Nodes.Add(theTreeNodeChild)

        ' The filter and sort are passed as expression strings; the cast to List assumes the
        ' library returns that concrete type.
        For Each theEquipment As AkWarmEnergyLibraryEntities.SpaceHeatingEquipment In CType(EnergyUtil.EnergyLibrary.GetEnergyLibraryObjects("SpaceHeatingEquipment", "Active = True And EquipTypeID = " & Me.FuelCategory, "DistribType, Order"), List(Of AkWarmEnergyLibraryEntities.SpaceHeatingEquipment))
            If theEquipment.DistribType <> theCurrentDistribType Then
                If Not theTreeNodeParent Is Nothing Then
                    Me.TreeViewHeaters.Nodes.Add(theTreeNodeParent)
                End If

                ' Underscores in the enum member name become spaces, so a name like A_B produces
                ' the header "A B Distribution".
                theTreeNodeParent = New TreeNode(Replace(System.Enum.GetName(GetType(HtrDistribution.DistributionType), theEquipment.DistribType), "_", " ") & " Distribution")
                theCurrentDistribType = theEquipment.DistribType
            End If

            theTreeNodeChild = New TreeNode
            theTreeNodeChild.Text = theEquipment.Name
            theTreeNodeChild.ToolTipText = theEquipment.Description & "; AFUE = " & Format(theEquipment.AdjustedEfficiency(theHDD, theGroundT, EnergyUtil.EnergyLibraryVersion), "0.0") & "%"
            theTreeNodeChild.Tag = theEquipment.ID
            theTreeNodeParent.Nodes.Add(theTreeNodeChild)
        Next

        ' The final group is never followed by a change of type, so it has to be added here.
        If Not theTreeNodeParent Is Nothing Then
            Me.TreeViewHeaters.Nodes.Add(theTreeNodeParent)
        End If
    End Sub

    Private Sub LoadDHWHeatersTree()
        ' HasTank is Boolean and converts to -1 (True) or 0 (False) in this comparison. The -99
        ' starting value therefore differs from both, which forces the first item to open a group.
        Dim theCurrentHasTank As Short = -99
        Dim theTreeNodeParent As TreeNode = Nothing
        Dim theTreeNodeChild As TreeNode

        'Add none blank entry
        theTreeNodeChild = New TreeNode
        theTreeNodeChild.Text = "None"
        theTreeNodeChild.ToolTipText = ""
        theTreeNodeChild.Tag = CShort(-9)
        Me.TreeViewHeaters.Nodes.Add(theTreeNodeChild)

        For Each theEquipment As AkWarmEnergyLibraryEntities.DHWEquipment In CType(EnergyUtil.EnergyLibrary.GetEnergyLibraryObjects("DHWEquipment", "Active = True And EquipTypeID = " & Me.FuelCategory, "HasTank, Order"), List(Of AkWarmEnergyLibraryEntities.DHWEquipment))
            If theCurrentHasTank <> theEquipment.HasTank Then
                If Not theTreeNodeParent Is Nothing Then
                    Me.TreeViewHeaters.Nodes.Add(theTreeNodeParent)
                End If

                theTreeNodeParent = New TreeNode(GetDHWTankText(theEquipment.HasTank))
                theCurrentHasTank = theEquipment.HasTank
            End If

            theTreeNodeChild = New TreeNode
            With theTreeNodeChild
                .Text = theEquipment.Name
                If theEquipment.IsComboSpaceDHW = True Then
                    ' Combination units get the same placeholder used in the AfterSelect
                    ' description in place of a numeric energy factor.
                    .ToolTipText = theEquipment.Description & "; E.F. = " & "[AFUE - 5%]"
                Else
                    .ToolTipText = theEquipment.Description & "; E.F. = " & theEquipment.EnergyFactor
                End If
                .Tag = theEquipment.ID
            End With
            theTreeNodeParent.Nodes.Add(theTreeNodeChild)
        Next

        If Not theTreeNodeParent Is Nothing Then
            Me.TreeViewHeaters.Nodes.Add(theTreeNodeParent)
        End If
    End Sub

    Private Function GetDHWTankText(HasTank As Boolean) As String
        If HasTank = True Then
            Return "Tank Type"
        Else
            Return "Tankless"
        End If
    End Function

    ''' <summary>
    ''' Searches depth-first, testing each node before its children, and returns the first match or
    ''' Nothing. A requested value of -99 is also mapped to the "None" node tagged -9. The
    ''' comparisons run on Object values, so they rely on late-bound VB equality between the Short
    ''' tags and the searched value.
    ''' </summary>
    Private Function FindTreeNodeByTag(ByVal theNodes As TreeNodeCollection, ByVal theValue As Object) As TreeNode
        For Each item As TreeNode In theNodes
            If item.Tag = theValue OrElse theValue = CShort(-99) AndAlso item.Tag = CShort(-9) Then
                Return item
            Else
                Dim theChild As TreeNode = Me.FindTreeNodeByTag(item.Nodes, theValue)
                If Not theChild Is Nothing Then
                    Return theChild
                End If
            End If
        Next

        Return Nothing
    End Function

#End Region

End Class
