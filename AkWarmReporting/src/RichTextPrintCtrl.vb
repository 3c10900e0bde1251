Imports System.Drawing.Printing

Namespace RichTextPrintCtrl

    ''' <summary>
    ''' A RichTextBox that prints its own text page by page. Print lays the text out itself, run by
    ''' run with each run's font, indent and alignment, so no Windows messages are needed.
    ''' </summary>
    Public Class RichTextPrintCtrl
        Inherits RichTextBox

        Private Class Piece
            Public Text As String
            Public Font As Font
            Public X As Single
            Public Width As Single
        End Class

        ''' <summary>
        ''' Draws characters charFrom up to charTo inside the page's margins and returns the index of
        ''' the first character that did not fit (charTo when all did).
        ''' </summary>
        Public Overloads Function Print(ByVal charFrom As Integer, ByVal charTo As Integer, ByVal e As PrintPageEventArgs) As Integer
            ' Laid out in inches; the text goes through PageText, which draws it where the inches
            ' name on every surface.
            Dim g As Graphics = e.Graphics
            Dim savedUnit As GraphicsUnit = g.PageUnit
            g.PageUnit = GraphicsUnit.Inch
            Try
                Return PrintInches(charFrom, charTo, e, g)
            Finally
                g.PageUnit = savedUnit
            End Try
        End Function

        Private Function PrintInches(ByVal charFrom As Integer, ByVal charTo As Integer, ByVal e As PrintPageEventArgs, ByVal g As Graphics) As Integer
            ' Margins are in hundredths of an inch, indents in screen pixels (96 an inch).
            Dim unitsPerHundredth As Single = 0.01F
            Dim m As Rectangle = e.MarginBounds
            Dim left As Single = m.Left * unitsPerHundredth, right As Single = m.Right * unitsPerHundredth
            Dim y As Single = m.Top * unitsPerHundredth, bottom As Single = m.Bottom * unitsPerHundredth
            Dim sf As StringFormat = StringFormat.GenericTypographic
            sf.FormatFlags = sf.FormatFlags Or StringFormatFlags.MeasureTrailingSpaces
            Dim pixelsToUnits As Single = 1 / 96.0F
            Dim allText As String = Text
            charTo = Math.Min(charTo, allText.Length)

            Dim pos As Integer = charFrom
            While pos < charTo
                Dim eol As Integer = allText.IndexOf(vbLf, pos)
                If eol < 0 OrElse eol > charTo Then eol = charTo
                [Select](pos, 0)
                Dim indent As Single = SelectionIndent * pixelsToUnits
                Dim hanging As Single = SelectionHangingIndent * pixelsToUnits
                Dim align As HorizontalAlignment = SelectionAlignment

                ' Runs of one font, split into words that keep their trailing spaces.
                Dim words As New List(Of KeyValuePair(Of Integer, Font))
                Dim i As Integer = pos
                While i < eol
                    [Select](i, 1)
                    Dim f As Font = If(SelectionFont, Font)
                    Dim j As Integer = i + 1
                    While j < eol AndAlso Not (allText(j - 1) = " "c AndAlso allText(j) <> " "c) AndAlso allText(j) <> vbTab AndAlso allText(j - 1) <> vbTab
                        j += 1
                    End While
                    ' A word may hold several fonts; cut it where the font changes.
                    Dim k As Integer = i + 1
                    While k < j
                        [Select](k, 1)
                        If Not If(SelectionFont, Font).Equals(f) Then Exit While
                        k += 1
                    End While
                    words.Add(New KeyValuePair(Of Integer, Font)(i, f))
                    i = k
                End While
                words.Add(New KeyValuePair(Of Integer, Font)(eol, Nothing))

                ' Lines: fill each with words, then draw it if it fits on the page.
                Dim w As Integer = 0
                Dim firstLine As Boolean = True
                Do
                    Dim lineStart As Integer = words(w).Key
                    Dim x As Single = left + indent + If(firstLine, 0, hanging)
                    Dim lineX As Single = x
                    Dim pieces As New List(Of Piece)
                    Dim height As Single = LineHeight(g, Font)
                    While w < words.Count - 1
                        Dim s As String = allText.Substring(words(w).Key, words(w + 1).Key - words(w).Key)
                        Dim f As Font = words(w).Value
                        Dim width As Single
                        If s = vbTab Then
                            Dim tabStop As Single = 0.5F
                            width = tabStop - ((x - left) Mod tabStop)
                            s = ""
                        Else
                            width = g.MeasurePageString(s, f, SizeF.Empty, sf).Width
                        End If
                        If x + width > right AndAlso pieces.Count > 0 Then Exit While
                        pieces.Add(New Piece With {.Text = s, .Font = f, .X = x, .Width = width})
                        height = Math.Max(height, LineHeight(g, f))
                        x += width
                        w += 1
                    End While
                    If y + height > bottom AndAlso y > m.Top * unitsPerHundredth Then Return lineStart
                    Dim shift As Single = 0
                    If align <> HorizontalAlignment.Left AndAlso pieces.Count > 0 Then
                        Dim spare As Single = right - (x - lineX) - lineX
                        shift = If(align = HorizontalAlignment.Center, spare / 2, spare)
                    End If
                    For Each p As Piece In pieces
                        If p.Text <> "" Then g.DrawPageString(p.Text, p.Font, Brushes.Black, p.X + shift, y + height - LineHeight(g, p.Font), sf)
                    Next
                    y += height
                    firstLine = False
                Loop While w < words.Count - 1
                pos = eol + 1
            End While
            Return charTo
        End Function

        Private Shared Function LineHeight(ByVal g As Graphics, ByVal f As Font) As Single
            Return g.MeasurePageString("X", f).Height
        End Function

    End Class

End Namespace
