''' <summary>
''' A list of appliance test records offering lookup by UniqueID, an overall normal-condition
''' verdict, and a count of tests still missing against a required set per appliance description.
''' </summary>
<Serializable()> Public Class HealthSafetyApplianceList
    Inherits List(Of HealthSafetyAppliance)

    ''' <summary>
    '''     Search for user defined item with a specific UniqueID.
    ''' </summary>
    ''' <param name="id">UniqueID to search for.</param>
    ''' <returns>HealthSafetyAppliance found</returns>
    Public Function GetFromID(id As String) As HealthSafetyAppliance
        ' Returns the first record whose UniqueID matches, or Nothing when none does.
        Return Find(Function(fr As HealthSafetyAppliance) fr.UniqueID = id)
    End Function

    Public Function NormalPassFail() As HealthSafetyAppliance.PassFail
        ' Only Normal results count here, and an empty list yields Pass.
        If Any(Function(x) x.Normal = HealthSafetyAppliance.PassFail.Fail) Then
            Return HealthSafetyAppliance.PassFail.Fail
        Else
            Return HealthSafetyAppliance.PassFail.Pass
        End If
    End Function

    Public Function CheckForMissingTests(CombustionAppliances As Dictionary(Of HealthSafetyAppliance.ApplianceDescription, List(Of String))) As DataAttributes.MessageList
        Dim msgs As New DataAttributes.MessageList

        For Each app In CombustionAppliances.Keys
            Dim requiredCount As Integer = CombustionAppliances(app).Count
            ' For example, a key whose list holds three names, with one matching record, gives
            ' missingCount 2 and the message "2 missing DHW combustion safety tests." Surplus
            ' records clamp to zero rather than offsetting other descriptions, and the text uses
            ' the enum member name, not its EnumDescription.
            Dim actualCount As Integer = FindAll(Function(x) x.Description = app).Count
            Dim missingCount As Integer = Math.Max(requiredCount - actualCount, 0)
            If missingCount > 0 Then
                Dim msg As New DataAttributes.ValidationMessage
                msg.Message = missingCount.ToString & " missing " & app.ToString & " combustion safety test" & If(missingCount > 1, "s.", ".")
                msg.PropertyName = "HealthSafetyApplianceList"
                msgs.Add(msg)
            End If
        Next
        Return msgs
    End Function

End Class
