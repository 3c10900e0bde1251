Imports System.Reflection

''' <summary>
''' Printed list of a building's inputs: every readable input of the building, its parts and its
''' lists, indented by depth, followed by version and file details.
''' </summary>
Public Class BuildingInputsReport
    Inherits RtfReport

    ''' <summary>
    ''' Objects at this depth still print their simple values, but their parts and lists are not
    ''' opened. This bounds the recursion, even when parts refer back to one another.
    ''' </summary>
    Private Const MaxDepth As Short = 3
    Private ReadOnly mProj As AkWarmCalc.ProjectComm

    Public Sub New(ByVal Project As AkWarmCalc.ProjectComm)
        MyBase.New("Building Inputs Report", "Lists all user inputs for the building.", "")
        mProj = Project
    End Sub

    Public Overrides ReadOnly Property HelpTopic() As String
        Get
            Return "print-inputs"
        End Get
    End Property

    Protected Overrides Sub BeginPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs)
        MyBase.BeginPrint(sender, e)
        Dim inputs As AkWarmCalc.BuildingInputs = mProj.Bldg.BldgInputs

        With RichTextControl
            .SelectionAlignment = HorizontalAlignment.Center
            .SelectionFont = TitleFont
            .SelectedText = "Building Inputs" & vbCrLf
            .SelectionAlignment = HorizontalAlignment.Left
            .SelectionFont = NormalFont
        End With

        ' The whole input tree is written before the version section, so that section ends the
        ' report.
        AppendObject(inputs, 0)

        AppendHeading("AkWarm Version Info", 0)
        Dim oVersionInfo As New AkWarmCalc.VersionInfo
        AppendPropertyText("Calculation Engine", oVersionInfo.AkWarmCalcVersion, "", 1, True)
        AppendPropertyText("Energy Library", oVersionInfo.LibraryVersion, "M/d/yyyy", 1, True)
        ' An unsaved project has an empty FileName, so this row is skipped and the header below
        ' falls back to the building's name.
        If mProj.FileName <> "" Then AppendPropertyText("Filename", mProj.FileName, "", 1, True)
        AppendPropertyText("Report Date", Now, "M/d/yyyy", 1, True)

        PrintPageNumbers = True
        HeaderText = "Building Inputs: " & If(mProj.FileName <> "", IO.Path.GetFileName(mProj.FileName), inputs.BldgName)
        ' The header is printed on every page except the first, which already carries the centered
        ' title.
        PrintFirstPageHeader = False
        PrintHeader = True
    End Sub

    ''' <summary>
    ''' Only these values print as a single line: strings, enums, dates, booleans and primitive
    ''' numbers or chars, but not IntPtr. Other values, Decimal included, go to the second pass.
    ''' </summary>
    Private Shared Function IsSimple(ByVal value As Object) As Boolean
        Return TypeOf value Is String OrElse TypeOf value Is [Enum] OrElse TypeOf value Is Date OrElse TypeOf value Is Boolean OrElse
            (value.GetType().IsPrimitive AndAlso Not TypeOf value Is IntPtr)
    End Function

    ''' <summary>
    ''' "BldgSpaceList" becomes "Bldg Space List".
    ''' </summary>
    Private Shared Function Caption(ByVal name As String) As String
        ' Underscores become spaces, and a space is inserted wherever a lowercase letter or digit
        ' meets a capital. For example, "HeatLoss_Factor" becomes "Heat Loss Factor", while runs
        ' of capitals such as "UValue" stay joined.
        Return System.Text.RegularExpressions.Regex.Replace(name.Replace("_", " "), "(?<=[a-z0-9])(?=[A-Z])", " ")
    End Function

    Private Function ValueText(ByVal value As Object) As Object
        ' Enums show their description text. Every other value passes through unchanged for
        ' AppendPropertyText to format.
        Return If(TypeOf value Is [Enum], GetEnumDescription(CType(value, [Enum])), value)
    End Function

    ''' <summary>
    ''' Simple values first, then the parts and lists under their own headings.
    ''' </summary>
    Private Sub AppendObject(ByVal obj As Object, ByVal level As Short)
        Dim members As New List(Of KeyValuePair(Of String, Object))
        For Each p As PropertyInfo In obj.GetType().GetProperties(BindingFlags.Public Or BindingFlags.Instance)
            ' Write-only properties, indexers and properties marked XmlIgnore are skipped, since
            ' none can be read as a plain input value.
            If Not p.CanRead OrElse p.GetIndexParameters().Length > 0 OrElse p.GetCustomAttributes(GetType(Xml.Serialization.XmlIgnoreAttribute), True).Length > 0 Then Continue For
            ' A getter that throws just drops that property, so one failing input does not stop
            ' the report.
            Try
                members.Add(New KeyValuePair(Of String, Object)(p.Name, p.GetValue(obj, Nothing)))
            Catch ex As Exception
            End Try
        Next

        For Each m In members.Where(Function(x) x.Value IsNot Nothing AndAlso IsSimple(x.Value))
            AppendPropertyText(Caption(m.Key), ValueText(m.Value), "", level, True)
        Next
        ' The depth check comes after the simple values, so the deepest level still shows them.
        If level >= MaxDepth Then Return
        For Each m In members.Where(Function(x) x.Value IsNot Nothing AndAlso Not IsSimple(x.Value))
            If TypeOf m.Value Is IEnumerable Then
                ' The items are copied into a list so they can be counted and walked more than
                ' once.
                Dim items As List(Of Object) = CType(m.Value, IEnumerable).Cast(Of Object)().ToList()
                If items.Count = 0 Then Continue For
                ' A list of simple items prints on one line, so the items 1, 2 and 3 give "1, 2,
                ' 3". One Nothing or complex item switches the whole list to numbered headings.
                If items.All(Function(x) x IsNot Nothing AndAlso IsSimple(x)) Then
                    AppendPropertyText(Caption(m.Key), String.Join(", ", items.Select(Function(x) ValueText(x).ToString())), "", level, True)
                Else
                    For n As Integer = 0 To items.Count - 1
                        ' Headings count from 1. A Nothing item still gets its heading, but
                        ' nothing is listed under it.
                        AppendHeading(Caption(m.Key) & " " & (n + 1), level)
                        If items(n) IsNot Nothing Then AppendObject(items(n), CShort(level + 1))
                    Next
                End If
            ElseIf m.Value.GetType().Namespace = GetType(AkWarmCalc.BuildingInputs).Namespace Then
                AppendHeading(Caption(m.Key), level)
                AppendObject(m.Value, CShort(level + 1))
            End If
        Next
    End Sub

End Class
