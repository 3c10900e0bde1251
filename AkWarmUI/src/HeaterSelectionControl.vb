' Lets the user pick a space-heating or hot-water heater from the energy library and shows the
' chosen equipment's name. The stored heater type, fuel type and current ID go to
' DialogSelectHeater when the button is clicked. An OK result is written back through Value, which
' refreshes the name box and raises SelectionChanged.
Imports AkWarmCalc.EnergyUtil
Imports AkWarmEnergyLibraryEntities
Imports System.ComponentModel
Imports System.Windows.Forms

Public Class HeaterSelectionControl
    Inherits UserControl

    Private mHeaterType As DialogSelectHeater.HeaterType = DialogSelectHeater.HeaterType.Space
    ''' <summary>
    ''' Changing the type alone does not refresh the displayed name. The new type only takes effect
    ''' the next time Value is assigned.
    ''' </summary>
    Public Property HeaterType As DialogSelectHeater.HeaterType
        Get
            Return mHeaterType
        End Get
        Set(value As DialogSelectHeater.HeaterType)
            mHeaterType = value
        End Set
    End Property

    Private mFuelType As FuelType = CType(-9, FuelType)
    Public WriteOnly Property FuelType As FuelType
        Set(value As FuelType)
            mFuelType = value

            Dim currentValue As Short = Me.Value
        End Set
    End Property

    Private mValue As Short
    <Browsable(False)>
    <DefaultValue(CShort(-99))>
    <Bindable(True)>
    Public Property Value() As Short
        Get
            Return mValue
        End Get
        Set(ByVal Value As Short)
            ' The values -9, -99 and 0 all mean no selection and show None, while any other ID is
            ' looked up by name. Every assignment, even of an unchanged ID, rewrites the name box
            ' and raises SelectionChanged.
            mValue = Value

            'Set equip name
            If mValue = -9 Or mValue = -99 Or mValue = 0 Then
                TextBoxEquipName.Text = "None"
            Else
                TextBoxEquipName.Text = GetEquipmentName()
            End If

            'Raise Changed Event
            RaiseEvent SelectionChanged()
        End Set
    End Property

    'Defines the Changed Event
    Public Event SelectionChanged()

    Private Sub ButtonSelectHeaterType_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSelectHeaterType.Click
        Dim D As New DialogSelectHeater(mHeaterType, mFuelType, mValue)
        If D.ShowDialog = DialogResult.OK Then Value = D.SelectedEquipmentID
    End Sub

    Private Function GetEquipmentName() As String
        If mValue = -9 Or mValue = -99 Or mValue = 0 Then
            GetEquipmentName = "None"
        Else
            Dim EL = AkWarmCalc.EnergyUtil.EnergyLibrary()
            Select Case mHeaterType
                Case DialogSelectHeater.HeaterType.Space
                    ' The null-conditional call yields Nothing when the library itself is
                    ' unavailable, so a missing library and an unknown ID both give a name such as
                    ' Unknown Equipment #42.
                    Dim She = EL?.GetEnergyLibraryObject(Of SpaceHeatingEquipment)(mValue)
                    If She IsNot Nothing Then
                        GetEquipmentName = She.Name
                    Else
                        GetEquipmentName = "Unknown Equipment #" & mValue
                    End If
                Case DialogSelectHeater.HeaterType.DHW
                    Dim De = EL?.GetEnergyLibraryObject(Of DHWEquipment)(mValue)
                    If De IsNot Nothing Then
                        GetEquipmentName = De.Name
                    Else
                        GetEquipmentName = "Unknown Equipment #" & mValue
                    End If
                Case Else
                    GetEquipmentName = "Unknown Equipment Type and #" & mValue
            End Select
        End If
    End Function

End Class
