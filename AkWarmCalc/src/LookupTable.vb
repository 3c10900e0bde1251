Public Class LookupTable
    Inherits Dictionary(Of String, Single)

    Public Sub New(TableString As String)
        ' parse lookup table values from parameter passed in
        ' table is a set of zones and temperatures

        Dim lines() As String = TableString.Split(Chr(13))
        Dim index As Integer
        For Each line As String In lines
            ' Splits at the last space so names may contain spaces. For example, "Zone A 12.5"
            ' gives key "Zone A" with value 12.5. A line with no space makes index -1, and
            ' Substring throws. A repeated name keeps the later value.
            index = line.LastIndexOf(" "c)
            Me(line.Substring(0, index).Trim) = CType(line.Substring(index + 1), Single)
        Next

    End Sub

End Class
