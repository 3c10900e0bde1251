Imports System.Text.RegularExpressions
Imports System.Xml.Serialization

''' -----------------------------------------------------------------------------
''' Project	 : AkWarmCalc
''' Class	 : ArithExpression
''' 
''' -----------------------------------------------------------------------------
<Serializable()> Public Class ArithExpression
    Inherits SmartObject

    ''' <summary>
    ''' Holds no data; only its Compute method is used, as the evaluator for each piece.
    ''' </summary>
    Private mDataTbl As New DataTable
    Private mExpression As String
    Private mSubtotals As String
    Private mValue As Double

    ''' <summary>
    ''' Raised at the end of every set, including from the constructors, before any handler can
    ''' be attached.
    ''' </summary>
    Public Event ExpressionChanged()

    Sub New()
        Expression = ""
    End Sub
    Sub New(ByVal expression As String)
        Me.Expression = expression
    End Sub

    Property Expression() As String
        Get
            Return mExpression
        End Get
        Set(ByVal value As String)
            Dim expn As String
            Dim stExpns() As String
            Dim thisExpn As String
            Dim quoteIndex As Integer
            Dim readVal As Integer
            Dim TmpStr As String
            Dim endSlice As Integer
            Dim duration As Double


            ' Value and Subtotals are rebuilt from scratch on every set, so they always match
            ' the current text.
            mExpression = value
            mValue = 0
            mSubtotals = ""

            expn = value

            ' remove from the string anthing that may interfere with a successful evaluation
            If expn = "" Then
            Else
                ' Feet marks become spaces, so a feet number stays bare beside its inches: 5'
                ' 6" becomes "5  6" plus the inch mark.
                expn = Replace(expn, "'", " ")
                expn = Replace(expn, "foot", " ")
                expn = Replace(expn, "feet", " ")
                ' "inches" has to be replaced before "inch", or a stray "es" would be left in
                ' the text.
                expn = Replace(expn, "inches", Chr(34))
                expn = Replace(expn, "inch", Chr(34))
            End If

            ' =============================================================================================================
            ' break the expression string into separate expressions
            ' each separate expression is delimited (separated in the partially evaluayted string) by the tilde symbol
            ' =============================================================================================================
            stExpns = expn.Split("~")

            ' =======================================================
            ' Look at each expression contained in expn string
            ' =======================================================
            For Each thisExpn In stExpns

                ' if the expression contains a colon character then reduce the string so that all characters prior to the colon character are not present
                If thisExpn.Contains(":") Then
                    ' Only text after the first colon is evaluated, so a label such as "Wall
                    ' A: 10*8" contributes 10*8.
                    thisExpn = Trim(Mid(thisExpn, InStr(thisExpn, ":") + 1))
                End If

                ' A blank piece counts as 0, so it still gets a "0" subtotal and keeps its
                ' place in the list.
                If Trim(thisExpn) = "" Then thisExpn = "0"

                ' =============================================================================================================
                ' look for expressions containing a " character - this character always follows an inches value and represents inches
                ' whenever this character is discovered in thr expression string, the value that immediately precedes it is a
                ' value that represents a number of inches to be converted to feet for evaluation purposes
                ' =============================================================================================================
                Do Until thisExpn.Contains(Chr(34)) = False

                    ' locate the " character because that is the character that immediately follows the number of inches that
                    ' needs to be converted to feet for evaluation purposes
                    quoteIndex = thisExpn.IndexOf(Chr(34))

                    ' conversion from Inches to Feet requires that the Inches value be broken into a number of separate characters
                    ' to be contacentated back into a new string prior to insertion into the partially evaluated string
                    endSlice = 0
                    tmpStr = ""
                    readVal = quoteIndex + 1

                    ' remove the " character to prevent the do until loop from cycling forever
                    thisExpn = thisExpn.Remove(quoteIndex, 1)

                    ' there may not be a one to one correspondence of numeric characters to the inches value therefore the search
                    ' for the start of the inches vlaue must be made expicitly until a numeric character is no longer found
                    Do While (readVal - endSlice) > 1

                        endSlice = endSlice + 1
                        ' The slice grows leftward one character at a time. Leading blanks
                        ' still test numeric after Trim, so the spaces between feet and inches
                        ' are taken in and removed with it, which leaves the feet digit next
                        ' to the insert point.
                        tmpStr = Mid(thisExpn, readVal - endSlice, endSlice)

                        ' once the start of the inches vlaue has been found we have to be sure that we weren't doing a traspose
                        If Trim(tmpStr) = "" Then
                        Else
                            ' the search for only the inches value terminates when a non-numeric value or
                            ' a '-' or '+' character is encountered; that last character is not part of the value
                            If IsNumeric(Trim(tmpStr)) = False OrElse tmpStr.First = "-" OrElse tmpStr.First = "+" Then
                                ' Back off to the last slice that held only the inches value.
                                endSlice = endSlice - 1
                                tmpStr = Mid(thisExpn, readVal - endSlice, endSlice)
                                Exit Do
                            End If
                        End If
                    Loop

                    ' if an Inches value has been found then the value needs to be converted to be expressed in feet
                    If Trim(tmpStr) = "" Then
                    Else
                        ' now that the start of the inches value has been found then the inches value can be removed prior
                        ' to the search for the replacement feet value
                        thisExpn = thisExpn.Remove(readVal - endSlice - 1, endSlice)

                        ' now with an actual inches value in hand the feet equivalent for evaluation purposes can be determined
                        ' by dividing the inches value by 12
                        tmpStr = Trim(tmpStr) / 12 & " "

                        ' When digits sit right before the inches, the inches fraction is
                        ' glued on as decimals of the feet. For 5' 6", 6/12 = 0.5 is inserted
                        ' as ".5" after the 5, giving 5.5, and 5' 0" gives 5.0. Inches of 12
                        ' or more cannot be glued, so the [ERROR] marker goes in, Compute
                        ' fails and this piece reads Error.
                        If (readVal - endSlice) <> 1 Then
                            If IsNumeric(Mid(thisExpn, readVal - endSlice - 1, 1)) = True Then
                                If tmpStr = 0 Then
                                    tmpStr = ".0 "
                                ElseIf Trim(tmpStr) < 1 Then
                                    tmpStr = tmpStr.Replace("0.", ".")
                                Else
                                    tmpStr = " + " & tmpStr & " " & "[ERROR] "
                                End If
                            End If
                        End If

                        ' place the Inches converted to Feet value into its original place in the string
                        thisExpn = thisExpn.Insert(readVal - endSlice - 1, tmpStr)

                    End If
                Loop

                ' A number the pattern accepts but CDbl cannot read, such as "1.2.3", ends the
                ' trig step for this piece, and the rest is left unconverted.
                Try
                    ' Angles are in degrees and must be a plain unsigned number, so sin(30)
                    ' becomes 0.5 while sin(-30) or sin(x+1) is left unconverted.
                    Dim r As New Regex("sin\(([0-9.]+)\)", RegexOptions.IgnoreCase)
                    Dim m As Match

                    Dim c = r.Matches(thisExpn)
                    For Each m In c
                        ' Replace swaps every copy of the matched text, so repeats of the same
                        ' call are converted together.
                        thisExpn = thisExpn.Replace(m.Groups(0).ToString, Math.Sin(Math.PI / 180 * CDbl(m.Groups(1).ToString)))

                    Next

                    r = New Regex("cos\(([0-9.]+)\)", RegexOptions.IgnoreCase)

                    c = r.Matches(thisExpn)
                    For Each m In c
                        thisExpn = thisExpn.Replace(m.Groups(0).ToString, Math.Cos(Math.PI / 180 * CDbl(m.Groups(1).ToString)))
                    Next

                    r = New Regex("tan\(([0-9.]+)\)", RegexOptions.IgnoreCase)

                    c = r.Matches(thisExpn)
                    For Each m In c
                        thisExpn = thisExpn.Replace(m.Groups(0).ToString, Math.Tan(Math.PI / 180 * CDbl(m.Groups(1).ToString)))
                    Next
                Catch

                End Try


                ' The separator goes in before every piece but the first, so Subtotals holds
                ' one entry per ~ piece in the same order.
                If mSubtotals <> "" Then mSubtotals &= "~"

                Try
                    ' The empty filter means no rows are involved, so Compute only evaluates
                    ' the arithmetic. A piece that fails adds nothing to Value and shows Error
                    ' as its subtotal.
                    duration = mDataTbl.Compute(thisExpn, "")
                    mValue += duration
                    If Trim(thisExpn) <> "" Then mSubtotals &= duration
                Catch ex As Exception
                    mSubtotals &= "Error"
                End Try


            Next

            ' notify listeners that the calculated data has changed
            RaiseEvent ExpressionChanged()

        End Set
    End Property

    ReadOnly Property Subtotals() As String
        Get
            Return mSubtotals
        End Get
    End Property

    ReadOnly Property Value() As Double
        Get
            Return mValue
        End Get
    End Property

    ''' <summary>
    ''' Wraps each non-empty piece after its label in parentheses and multiplies it: "Wall:
    ''' 10*8" with 2 gives "Wall:( 10*8) * 2". The multiplier is rounded to three decimals, so
    ''' 1.23456 is written as 1.235. This object is left unchanged.
    ''' </summary>
    Function GetMultipliedExpressionText(ByVal MultiplierValue As Double) As String

        Dim strExpressions() As String
        Dim i As Int16
        Dim lastIndex As Int16

        strExpressions = Expression.Split("~")

        If strExpressions.Count = 0 Then
            Return Expression
        End If

        lastIndex = strExpressions.Count - 1

        For i = 0 To lastIndex

            ' Without a colon IndexOf gives -1, so the whole piece is checked and the
            ' parenthesis goes at its start.
            If Trim(Mid(strExpressions(i), strExpressions(i).IndexOf(":") + 2)) <> "" Then
                strExpressions(i) = strExpressions(i).Insert(strExpressions(i).IndexOf(":") + 1, "(") & ") * " & MultiplierValue.ToString("0.###")
            End If


        Next

        Return String.Join("~", strExpressions)

    End Function

#Region " Conversion, Equating, and Comparison Operators "

    Overloads Shared Widening Operator CType(ByVal ae As ArithExpression) As Double
        Return ae.Value
    End Operator
    Overloads Shared Narrowing Operator CType(ByVal ae As ArithExpression) As Integer
        ' CInt rounds half to even, so 2.5 gives 2 and 3.5 gives 4.
        Return CInt(ae.Value)
    End Operator
    ''' <summary>
    ''' Lets a string be assigned where an ArithExpression is expected; the text is parsed at
    ''' once.
    ''' </summary>
    Overloads Shared Widening Operator CType(ByVal expression As String) As ArithExpression
        Return New ArithExpression(expression)
    End Operator
    Overloads Shared Widening Operator CType(ByVal newVal As Double) As ArithExpression
        Return New ArithExpression(CStr(newVal))
    End Operator

    ''' <summary>
    ''' Arithmetic works on the expressions' values; a number on either side widens to an
    ''' expression.
    ''' </summary>
    Overloads Shared Operator +(ByVal a As ArithExpression, ByVal b As ArithExpression) As Double
        Return a.Value + b.Value
    End Operator
    Overloads Shared Operator -(ByVal a As ArithExpression, ByVal b As ArithExpression) As Double
        Return a.Value - b.Value
    End Operator
    Overloads Shared Operator *(ByVal a As ArithExpression, ByVal b As ArithExpression) As Double
        Return a.Value * b.Value
    End Operator
    Overloads Shared Operator /(ByVal a As ArithExpression, ByVal b As ArithExpression) As Double
        Return a.Value / b.Value
    End Operator

    Overloads Shared Operator =(ByVal ae As ArithExpression, ByVal num As Double) As Boolean
        ' Object.Equals on the boxed Double treats NaN as equal to NaN, unlike the = operator
        ' on Double.
        Return Object.Equals(ae.Value, num)
    End Operator
    Overloads Shared Operator <>(ByVal ae As ArithExpression, ByVal num As Double) As Boolean
        Return Not Object.Equals(ae.Value, num)
    End Operator
    Overloads Shared Operator >(ByVal ae As ArithExpression, ByVal num As Double) As Boolean
        If ae.Value > num Then Return True Else Return False
    End Operator
    Overloads Shared Operator <(ByVal ae As ArithExpression, ByVal num As Double) As Boolean
        If ae.Value < num Then Return True Else Return False
    End Operator
    Overloads Shared Operator >=(ByVal ae As ArithExpression, ByVal num As Double) As Boolean
        If ae.Value >= num Then Return True Else Return False
    End Operator
    Overloads Shared Operator <=(ByVal ae As ArithExpression, ByVal num As Double) As Boolean
        If ae.Value <= num Then Return True Else Return False
    End Operator

#End Region

End Class
