Namespace Global.GALRARIX.Common
    ''' <summary>
    ''' Gives a group of labels one font size, the largest at which every label's text fits inside
    ''' its own label.
    ''' </summary>
    Public Class TextAutoSize

        Private m_Wrap As Boolean
        Private m_Labels() As Label

        ''' <summary>
        ''' Wrap True lets the text run over more than one line, broken between words. The labels
        ''' are fitted once here.
        ''' </summary>
        Public Sub New(ByVal Wrap As Boolean, ByVal ParamArray Labels() As Label)
            m_Wrap = Wrap
            m_Labels = Labels
            RefreshFont()
        End Sub

        ''' <summary>
        ''' Finds the size by halving the range between 1 and the tallest label's height, which no
        ''' font fits into, and sets it on every label, keeping each label's family and style.
        ''' </summary>
        Public Sub RefreshFont()
            Dim Low As Single = 1
            Dim High As Single = m_Labels.Max(Function(Item) Item.ClientSize.Height)
            Do While High - Low > 0.25
                Dim Middle As Single = (Low + High) / 2
                If m_Labels.All(Function(Item) Fits(Item, Middle)) Then Low = Middle Else High = Middle
            Loop
            For Each Item As Label In m_Labels
                Item.Font = New Font(Item.Font.FontFamily, Low, Item.Font.Style, Item.Font.Unit)
            Next
        End Sub

        Private Function Fits(ByVal Item As Label, ByVal Size As Single) As Boolean
            Dim Needed As Size
            Using Trial As New Font(Item.Font.FontFamily, Size, Item.Font.Style, Item.Font.Unit)
                If m_Wrap Then
                    Needed = TextRenderer.MeasureText(Item.Text, Trial, New Size(Item.ClientSize.Width, Integer.MaxValue), TextFormatFlags.WordBreak)
                Else
                    Needed = TextRenderer.MeasureText(Item.Text, Trial)
                End If
            End Using
            Return Needed.Width <= Item.ClientSize.Width AndAlso Needed.Height <= Item.ClientSize.Height
        End Function

    End Class
End Namespace
