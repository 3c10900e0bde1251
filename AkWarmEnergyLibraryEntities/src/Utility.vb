' Holds one electric or gas utility tariff and turns it into per-unit tier prices and a bill
' amount. ValidateData checks each entered rate, with the fuel surcharge and purchased energy
' adjustment added, against a range that depends on the type. CalculateBlocks reads the cumulative
' Block1–Block5 bounds and Rate1–Rate5. It folds in the surcharges, the regulatory surcharge and
' the PCE credit, and stores the result in mBlocks and mRegSurMult. Cost and BlocksToString walk
' mBlocks, so CalculateBlocks must run before either of them.
Imports DataAttributes
Imports System.ComponentModel
<Serializable()>
Public Class Utility
    Inherits EnergyLibraryObject
    Public Const UTILITY_ELECTRIC As Integer = 1
    Public Const UTILITY_GAS As Integer = 2
    <Serializable()>
    Private Class Block
        Public Quantity As Single
        Public Rate As Single
    End Class
    ''' <summary>
    ''' Multiplies both the block rates and the customer charge. It stays 1 until CalculateBlocks
    ''' sets it from the regulatory surcharge.
    ''' </summary>
    Dim mRegSurMult As Single = 1.0F
    Dim mBlocks As List(Of Block)
    <CheckDataAttribute()>
    Public Sub ValidateData(msgs As MessageList)
        ' Blank surcharges count as zero, so each check tests the total per-unit price.
        Dim FS As Double = CDbl(ChgNull(FuelSurcharge, 0.0))
        Dim PEA As Double = CDbl(ChgNull(PurchasedEnergyAdj, 0.0))

        ' Electric totals must fall between 0.04 and 1.2, and a CO2 value is required. Any other
        ' type uses 0.2 to 3. Only Rate1 is mandatory; blank Rate2–Rate5 are skipped.
        If Type = UTILITY_ELECTRIC Then
            CheckNull(CO2, "CO2", msgs)
            If Rate1 IsNot Nothing Then
                CheckBetween(Rate1 + FS + PEA, 0.04, 1.2, "Rate1 + Fuel Surcharge + Purchased Energy", msgs, True)
            Else
                msgs.AddMessage("Rate1", "Rate1 cannot be blank (Null).")
            End If
            If Rate2 IsNot Nothing Then
                CheckBetween(Rate2 + FS + PEA, 0.04, 1.2, "Rate2 + Fuel Surcharge + Purchased Energy", msgs, True)
            End If
            If Rate3 IsNot Nothing Then
                CheckBetween(Rate3 + FS + PEA, 0.04, 1.2, "Rate3 + Fuel Surcharge + Purchased Energy", msgs, True)
            End If
            If Rate4 IsNot Nothing Then
                CheckBetween(Rate4 + FS + PEA, 0.04, 1.2, "Rate4 + Fuel Surcharge + Purchased Energy", msgs, True)
            End If
            If Rate5 IsNot Nothing Then
                CheckBetween(Rate5 + FS + PEA, 0.04, 1.2, "Rate5 + Fuel Surcharge + Purchased Energy", msgs, True)
            End If
        Else
            If Rate1 IsNot Nothing Then
                CheckBetween(Rate1 + FS + PEA, 0.2, 3, "Rate1 + Fuel Surcharge + Purchased Energy", msgs, True)
            Else
                msgs.AddMessage("Rate1", "Rate1 cannot be blank (Null).")
            End If
            If Rate2 IsNot Nothing Then
                CheckBetween(Rate2 + FS + PEA, 0.2, 3, "Rate2 + Fuel Surcharge + Purchased Energy", msgs, True)
            End If
            If Rate3 IsNot Nothing Then
                CheckBetween(Rate3 + FS + PEA, 0.2, 3, "Rate3 + Fuel Surcharge + Purchased Energy", msgs, True)
            End If
            If Rate4 IsNot Nothing Then
                CheckBetween(Rate4 + FS + PEA, 0.2, 3, "Rate4 + Fuel Surcharge + Purchased Energy", msgs, True)
            End If
            If Rate5 IsNot Nothing Then
                CheckBetween(Rate5 + FS + PEA, 0.2, 3, "Rate5 + Fuel Surcharge + Purchased Energy", msgs, True)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Together with mpctRCConly, this remembers the inputs of the last calculation. A repeat call
    ''' with the same library version and flag returns early and keeps the existing mBlocks.
    ''' </summary>
    Dim mLibraryVersion As Date
    Dim mpctRCConly As Boolean
    Public Sub CalculateBlocks(miscUtilInfo As MiscellaneousInformation, Optional pctRCConly As Boolean = False)
        Dim RSAC As Single
        Dim PCEunit As Single
        Dim Donebefore As Boolean
        If mLibraryVersion = miscUtilInfo.LibraryVersion _
        And mpctRCConly = pctRCConly Then Exit Sub

        mLibraryVersion = miscUtilInfo.LibraryVersion
        mpctRCConly = pctRCConly

        RSAC = 0
        ' Gas, or electric with pctRCConly, gets the regulatory surcharge as a percentage
        ' multiplier. Electric without the flag instead gets the flat RegulatorySurchargeElectric
        ' added per unit after multiplying. When ChargesRCC is false, neither applies.
        If ChargesRCC Then
            mRegSurMult = IIf(Type = UTILITY_GAS OrElse pctRCConly, _
                              1.0F + ChgNull(miscUtilInfo.RegulatorySurcharge, 0.0F), 1.0F)
            RSAC = IIf(Type = UTILITY_ELECTRIC AndAlso Not pctRCConly, _
                       ChgNull(miscUtilInfo.RegulatorySurchargeElectric, 0.0F), 0.0F)
        Else
            mRegSurMult = 1
            RSAC = 0
        End If

        'PCE share paid by this customer (thus lowering price)
        If Type = UTILITY_ELECTRIC Then
            ' The PCE credit per unit lowers the price only of electric tiers that end at or below
            ' the limit.
            PCEunit = ChgNull(PCE, 0.0F) * miscUtilInfo.PCEFundingPercent
        Else
            PCEunit = 0
        End If

        Dim limit As Single = miscUtilInfo.PCEkWhLimit.Value
        Dim PCEdone As Boolean
        ' With no credit, PCEdone starts True, so no split tier is inserted.
        If PCEunit = 0 Then
            PCEdone = True
        Else
            PCEdone = False
        End If
        mBlocks = New List(Of Block)
        Dim b As Block
        Donebefore = False
        ' The first zero or blank bound marks the last, open-ended tier, set to Single.MaxValue
        ' and priced with the rate of the same number.
        For i As Integer = 1 To 5
            Dim xQty As Single = ChgNull(PropFromName(Me, "Block" & i), 0.0F)
            If xQty = 0 Then
                ' No more blocks
                xQty = Single.MaxValue
                Donebefore = True
            End If

            Dim xRate As Single = PropFromName(Me, "Rate" & i)

            ' The first tier whose bound passes the PCE limit is split. A tier ending exactly at
            ' the limit, with the same rate, is added before it so the credit stops there. A bound
            ' equal to the limit needs no split.
            If Not PCEdone And xQty > limit Then
                b = New Block
                b.Quantity = limit
                b.Rate = xRate
                mBlocks.Add(b)
                PCEdone = True
            End If
            If xQty = limit Then
                PCEdone = True
            End If
            b = New Block
            b.Quantity = xQty
            b.Rate = xRate
            mBlocks.Add(b)
            If Donebefore Then Exit For
        Next
        Dim FSandPEA As Single = ChgNull(FuelSurcharge, 0.0F) + ChgNull(PurchasedEnergyAdj, 0.0F)
        Dim CompRate As Single
        ' Example: Block1=500, Block2 blank, Rate1=0.20, Rate2=0.15, limit 750, PCEunit 0.10, no
        ' surcharges. The tiers end at 500, 750 and MaxValue, with rates 0.10, 0.05 and 0.15.
        For Each Blk As Block In mBlocks
            CompRate = IIf(Blk.Quantity <= limit, PCEunit, 0.0F)
            Blk.Rate = (Blk.Rate + FSandPEA - CompRate) * mRegSurMult + RSAC
        Next

        ' Turns cumulative bounds into widths, so 500, 750, MaxValue become 500, 250 and an open
        ' tail.
        Dim cumQty As Single = 0
        For Each Blk As Block In mBlocks
            Blk.Quantity -= cumQty
            cumQty += Blk.Quantity
        Next
    End Sub
    Public Function BlocksToString() As String
        Dim sb As New System.Text.StringBuilder
        For Each Blk As Block In mBlocks
            sb.AppendFormat("{0}: {1:$0.0000}" & vbCrLf, Blk.Quantity, Blk.Rate)
        Next
        Return sb.ToString
    End Function
    ''' <summary>
    ''' A negative quantity is priced at the buyback rate; otherwise the tiers are filled in order.
    ''' With the example tiers, 600 units cost 500*0.10 + 100*0.05 = 55 plus the customer charge.
    ''' </summary>
    Public Function Cost(Quantity As Single, Optional peakKW As Single = 0.0F) As Single
        Dim c As Single = ChgNull(CustomerChg, 0.0F) * mRegSurMult
        If Quantity < 0 Then
            c += Quantity * ChgNull(BuybackRate, 0.0F)
        Else
            Dim q As Single
            Dim useq As Single = Quantity
            For Each Blk As Block In mBlocks
                q = Math.Min(useq, Blk.Quantity)
                c += q * Blk.Rate
                useq -= q
                If useq <= 0 Then Exit For
            Next
        End If
        Dim FC As Single
        If Type = UTILITY_ELECTRIC _
        AndAlso DemandCharge > 0.0 Then
            ' 730.5 is the average number of hours in a month. For example, 1000 kWh gives
            ' 1000/730.5/0.4 ≈ 3.42 kW.
            If peakKW <= 0.0 Then
                ' Use average 40% load factor to calculate peak kW from usage
                peakKW = (Quantity / 730.5 / 0.4F)
            End If
            FC = peakKW * DemandCharge
            c += FC
        End If
        Return c
    End Function
    Public ReadOnly Property NameForCommercial As String
        Get
            ' Commercial utilities keep their name; others get a " - Residential" suffix.
            If IsCommercial Then Return Name Else Return Name & " - Residential"
        End Get
    End Property
    Public Property Active As Boolean
    Public Property Type As Short?
    Public Property IsCommercial As Boolean = False
    Public Property SiteSourceMultiplierOverride As Single?
    Public Property ChargesRCC As Boolean = True
    Public Property PCE As Single?
    Public Property FuelSurcharge As Single?
    Public Property PurchasedEnergyAdj As Single? = 0
    Public Property CO2 As Single?
    Public Property CustomerChg As Single?
    Public Property DemandCharge As Single? = 0
    ''' <summary>
    ''' Cumulative upper bounds of the tiers, in the units the rates are priced in.
    ''' </summary>
    Public Property Block1 As Integer?
    Public Property Block2 As Integer?
    Public Property Block3 As Integer?
    Public Property Block4 As Integer?
    Public Property Block5 As Integer?
    Public Property Rate1 As Single?
    Public Property Rate2 As Single?
    Public Property Rate3 As Single?
    Public Property Rate4 As Single?
    Public Property Rate5 As Single?
    Public Property BuybackRate As Single?
    Public Property Notes As String
End Class
