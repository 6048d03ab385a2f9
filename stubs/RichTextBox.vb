' Stand-in for two parts of the WinForms RichTextBox that Mono leaves out: under Mono, Find does
' not select the text it finds and SelectionBackColor colours nothing. Written for this project
' from its callers in src/ (the download panel, which marks search matches and repeated bins):
' Find selects what it finds, SelectionBackColor marks the selected text in that colour, and new
' Text clears the marks.

Namespace MonoGaps

    Public Class MarkedRichTextBox
        Inherits RichTextBox
        Private ReadOnly marks As New List(Of Tuple(Of Integer, Integer, Color))

        Public Overloads Function Find(str As String, start As Integer, [end] As Integer, options As RichTextBoxFinds) As Integer
            Dim at As Integer = MyBase.Find(str, start, [end], options)
            If at >= 0 Then [Select](at, str.Length)
            Return at
        End Function

        ''' <summary>The colour of the last mark at the selection's start (else the box's own); setting it marks the selection.</summary>
        Public Shadows Property SelectionBackColor As Color
            Get
                Dim mark = marks.LastOrDefault(Function(m) SelectionStart >= m.Item1 AndAlso SelectionStart < m.Item1 + m.Item2)
                Return If(mark Is Nothing, BackColor, mark.Item3)
            End Get
            Set(value As Color)
                If SelectionLength > 0 Then marks.Add(Tuple.Create(SelectionStart, SelectionLength, value))
                Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            marks.Clear()
            MyBase.OnTextChanged(e)
        End Sub

        ' The marks are drawn over the text, half transparent, after the box has painted itself.
        Protected Overrides Sub WndProc(ByRef m As Message)
            MyBase.WndProc(m)
            If m.Msg <> &HF OrElse marks.Count = 0 Then Return
            Using g As Graphics = CreateGraphics()
                For Each mark In marks.Where(Function(x) x.Item1 + x.Item2 <= TextLength)
                    Dim at As Point = GetPositionFromCharIndex(mark.Item1)
                    Dim width As Integer = TextRenderer.MeasureText(g, Text.Substring(mark.Item1, mark.Item2), Font, Size.Empty, TextFormatFlags.NoPadding).Width
                    Using fill As New SolidBrush(Color.FromArgb(128, mark.Item3))
                        g.FillRectangle(fill, at.X, at.Y, width, Font.Height)
                    End Using
                Next
            End Using
        End Sub
    End Class

End Namespace
