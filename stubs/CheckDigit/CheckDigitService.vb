' Stand-in for the Ahfc.Lib.CheckDigit library: the check-digit test of rebate-program
' application numbers. Nothing in the program names the rule, so this uses the Luhn (mod 10)
' rule: the last digit is the check digit over all the digits before it.
Namespace Ahfc.Lib.CheckDigit

    Public Class CheckDigitService

        ''' <summary>
        ''' True when s is all digits (at least two) and its Luhn sum is a multiple of 10.
        ''' </summary>
        Public Shared Function ValidateCheckDigit(ByVal s As String) As Boolean
            If s Is Nothing OrElse s.Length < 2 Then Return False
            Dim sum As Integer = 0
            Dim doubleIt As Boolean = False
            For i As Integer = s.Length - 1 To 0 Step -1
                If Not Char.IsDigit(s(i)) Then Return False
                Dim d As Integer = AscW(s(i)) - AscW("0"c)
                If doubleIt Then
                    d *= 2
                    If d > 9 Then d -= 9
                End If
                sum += d
                doubleIt = Not doubleIt
            Next
            Return sum Mod 10 = 0
        End Function

    End Class

End Namespace
