''' <summary>
''' Builds a printable rich-text summary of the lights and appliances entered in a project. All
''' content is written in BeginPrint, which runs when printing starts. After the base setup it adds
''' a title, then lists the project's items grouped under each active library category in its
''' configured order. It then adds version information, the file name and the report date, and
''' finally sets the page header and page-number flags. Each existing or proposed load is described
''' by AppendLightOrApplianceEquipmentDescription, which writes the description, quantity, usage
''' pattern and one line per consumption record.
''' </summary>
Public Class LightsAndAppliancesSummaryReport
    Inherits RtfReport

    Private AkWarmProject As AkWarmCalc.Project

    ''' <summary>
    ''' Only the project is stored here. The content is built at print time, so it reflects the
    ''' project as it stands when printing starts.
    ''' </summary>
    Public Sub New(ByVal Project As AkWarmCalc.Project)
        MyBase.New("Lights and Appliances Summary Report", "Lists all user inputs for lights and appliances.", "")
        AkWarmProject = Project
    End Sub

    Public Overrides ReadOnly Property HelpTopic() As String
        Get
            Return "lighting-appliances-report"
        End Get
    End Property

    Protected Overrides Sub BeginPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs)
        ' The base call runs first. Text is then inserted at the current selection of
        ' RichTextControl, so the order of the calls below is the order on the page.
        MyBase.BeginPrint(sender, e)

        Dim objHomeInputs As AkWarmCalc.HomeInputs = AkWarmProject.Hm.HmInputs

        ' Alignment and font are set before SelectedText so they apply to the inserted title. They
        ' are reset afterwards so that later text is left-aligned in the normal font.
        With RichTextControl
            .SelectionAlignment = HorizontalAlignment.Center
            .SelectionFont = TitleFont
            .SelectedText = "Lights and Appliances" & vbCrLf
            .SelectionAlignment = HorizontalAlignment.Left
            .SelectionFont = NormalFont
        End With

        If objHomeInputs.LightsAndAppliances.Count > 0 Then

            ' Categories come from the energy library, keep only active entries, and are sorted by
            ' Order. An item whose CategoryID matches no active category is not printed, and a
            ' category with no items gets no heading.
            Dim oCategories As List(Of AkWarmEnergyLibraryEntities.LightsAndAppliancesCategories) = AkWarmCalc.EnergyUtil.EnergyLibrary.GetEnergyLibraryObjectAll(Of AkWarmEnergyLibraryEntities.LightsAndAppliancesCategories)()
            AkWarmEnergyLibrary.EnergyLibrary.SortAndFilterList(oCategories, "Active = True", "Order")

            For Each oCategory As AkWarmEnergyLibraryEntities.LightsAndAppliancesCategories In oCategories
                Dim oItems As List(Of AkWarmCalc.LightOrAppliancePrePost) = objHomeInputs.LightsAndAppliances.ToList.FindAll(Function(s) s.CategoryID = oCategory.ID)
                If oItems.Count > 0 Then

                    AppendHeading(oCategory.CategoryName, 0)

                    For Each oItem As AkWarmCalc.LightOrAppliancePrePost In oItems

                        AppendPropertyText("", oItem.Name & " (" & GetEnumDescription(oItem.Location) & ")", "", 1, True)

                        ' When the existing and proposed loads are the same, only the existing
                        ' load is described. Otherwise both are listed, with the proposed cost and
                        ' lifetime placed before the proposed equipment.
                        If oItem.ExistingAndProposedSame Then
                            AppendLightOrApplianceEquipmentDescription(oItem.ExistingLoad)
                        Else
                            AppendPropertyText("", "Existing Load:", "", 2, True)
                            AppendLightOrApplianceEquipmentDescription(oItem.ExistingLoad)

                            AppendPropertyText("", "Proposed Retrofit:", "", 2, True)
                            AppendPropertyText("Installed Cost", oItem.ProposedCost, "C", 2, True)
                            AppendPropertyText("Lifetime (years)", oItem.Life, "", 2, True)
                            AppendLightOrApplianceEquipmentDescription(oItem.ProposedLoad)
                        End If

                    Next

                End If
            Next
        Else
            AppendHeading(" -- No Lights or Appliances Entered --", 0)
        End If
        ' This section is printed whether or not any items exist.
        AppendHeading("AkWarm Version Info", 0)
        Dim oVersionInfo As New AkWarmCalc.VersionInfo
        AppendPropertyText("Application", oVersionInfo.AppName & ", Version " & oVersionInfo.AppVersion, "", 1, True)
        AppendPropertyText("Calculation Engine", oVersionInfo.AkWarmCalcVersion, "", 1, True)
        AppendPropertyText("Energy Library", oVersionInfo.LibraryVersion, "M/d/yyyy", 1, True)

        RichTextControl.SelectedText = vbCrLf

        ' The Filename line appears only when the project has a file name.
        If AkWarmProject.FileName <> "" Then AppendPropertyText("Filename", AkWarmProject.FileName, "", 1, True)
        AppendPropertyText("Report Date", Now, "M/d/yyyy", 1, True)
        PrintPageNumbers = True

        ' The header gets the file name without its folder when one is set, for example "Lights
        ' and Appliances: house.ahp". Otherwise it gets the client's first and last name when a
        ' last name exists, or stays plain.
        HeaderText = "Lights and Appliances"

        If AkWarmProject.FileName <> "" Then
            HeaderText &= ": " & IO.Path.GetFileName(AkWarmProject.FileName)
        ElseIf objHomeInputs.ClientLast <> "" Then
            HeaderText &= ": " & objHomeInputs.ClientFirst & " " & objHomeInputs.ClientLast
        End If
        ' The header prints on pages after the first, since the first page already carries the
        ' title.
        PrintFirstPageHeader = False
        PrintHeader = True

    End Sub

    Private Sub AppendLightOrApplianceEquipmentDescription(ByVal theEquipement As AkWarmCalc.LightOrAppliance)
        With theEquipement
            AppendPropertyText("Description", .Description, "", 2, True)
            AppendPropertyText("Quantity", .Quantity, "", 2, True)

            ' Only the first consumption record sets the usage-pattern line: a time period, uses
            ' per period, or hours on per period. An Unknown first record prints no pattern line.
            ' An empty Consumption list prints only the description and quantity.
            If .Consumption.Count > 0 Then
                Select Case .Consumption.Item(0).GetConsumptionType()
                    Case AkWarmCalc.LightOrApplianceConsumption.ConsumptionType.Per_TimePeriod
                        AppendPropertyText("Time Period", GetEnumDescription(CType(.Consumption.Item(0), AkWarmCalc.LightOrApplianceConsumptionPerTimePeriod).TimePeriod), "", 2, True)
                    Case AkWarmCalc.LightOrApplianceConsumption.ConsumptionType.Per_Use
                        AppendPropertyText("Uses Per " & _
                                            GetEnumDescription(CType(.Consumption.Item(0), AkWarmCalc.LightOrApplianceConsumptionPerUse).TimePeriod), _
                                            CType(.Consumption.Item(0), AkWarmCalc.LightOrApplianceConsumptionPerUse).UsesPerTimePeriod, "", 2, True)
                    Case AkWarmCalc.LightOrApplianceConsumption.ConsumptionType.Rate_and_HoursOn
                        AppendPropertyText("Hours 'On' Per " & GetEnumDescription(CType(.Consumption.Item(0), AkWarmCalc.LightOrApplianceConsumptionByRate).TimePeriod), _
                                            CType(.Consumption.Item(0), AkWarmCalc.LightOrApplianceConsumptionByRate).HoursOnPerTimePeriod, "", 2, True)
                End Select

                ' Each consumption record adds one line labeled with its commodity. The stored
                ' commodity code is swapped for its display key from ValidCommodityTypes, and if
                ' that lookup throws, the raw CommodityType value stays as the label.
                For Each oConsumption As AkWarmCalc.LightOrApplianceConsumption In .Consumption
                    Dim oCommodity As String = oConsumption.CommodityType
                    Try
                        oCommodity = AkWarmCalc.LightOrApplianceConsumption.ValidCommodityTypes.Find(Function(x) x.Value = oCommodity).Key
                    Catch ex As Exception ' ignore - for Legacy data that may be commodity 2 (fuel Oil).

                    End Try

                    Select Case oConsumption.GetConsumptionType()
                        Case AkWarmCalc.LightOrApplianceConsumption.ConsumptionType.Per_TimePeriod
                            AppendPropertyText(oCommodity & " Consumption Per Time Period", CType(oConsumption, AkWarmCalc.LightOrApplianceConsumptionPerTimePeriod).ConsumptionPerTimePeriod, "", 2, True)
                        Case AkWarmCalc.LightOrApplianceConsumption.ConsumptionType.Per_Use
                            AppendPropertyText(oCommodity & " Consumption Per Use", CType(oConsumption, AkWarmCalc.LightOrApplianceConsumptionPerUse).ConsumptionPerUse, "", 2, True)
                        Case AkWarmCalc.LightOrApplianceConsumption.ConsumptionType.Rate_and_HoursOn
                            ' The rate type puts both figures in one value, for example "1.5 when
                            ' on, 0.1 when off".
                            AppendPropertyText(oCommodity & " Consumption Per Hour", CStr(CType(oConsumption, AkWarmCalc.LightOrApplianceConsumptionByRate).ConsumptionWhenOn) & " when on, " & CType(oConsumption, AkWarmCalc.LightOrApplianceConsumptionByRate).ConsumptionWhenOff & " when off", "", 2, True)
                        Case AkWarmCalc.LightOrApplianceConsumption.ConsumptionType.Unknown
                            AppendPropertyText(oCommodity & " Consumption", "[Not Specified]", "", 2, True)
                    End Select
                Next
            End If
        End With
    End Sub

End Class
