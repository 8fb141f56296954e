Namespace Global.GALRARIX.LED

    ''' <summary>
    ''' An LED display that shows a whole number right-aligned in as many digit places as MaxValue
    ''' has, without leading zeros. An empty Text shows a blank display.
    ''' </summary>
    Public Class LEDNumber
        Inherits Control

        ' Lit segments a to g (bits 0 to 6) of the digits 0 to 9.
        Private Shared ReadOnly SegmentsOf() As Integer = {&H3F, &H6, &H5B, &H4F, &H66, &H6D, &H7D, &H7, &H7F, &H6F}
        ' Ends of the segments a to g, four indices each: X (left, right), Y (top, middle, bottom), X, Y.
        Private Const Ends As String = "0010101111120212010200010111"
        Private Shared ReadOnly Centered As New StringFormat With {.Alignment = StringAlignment.Center, .LineAlignment = StringAlignment.Center}

        Private m_DigitType As LEDTypeEnum

        Public Sub New()
            SetStyle(ControlStyles.OptimizedDoubleBuffer Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint Or
                     ControlStyles.ResizeRedraw Or ControlStyles.Selectable Or ControlStyles.UserMouse, True)
        End Sub

        ''' <summary>Seven segments or digits written in FontDigitFont.</summary>
        Public Property DigitType As LEDTypeEnum
            Get
                Return m_DigitType
            End Get
            Set(ByVal value As LEDTypeEnum)
                m_DigitType = value
                Invalidate()
            End Set
        End Property

        Public Property FontDigitFont As Font = Control.DefaultFont

        ''' <summary>Height of the font digits in percent of the control's height.</summary>
        Public Property FontSize As Integer = 50

        ''' <summary>The largest value; its number of digits gives the number of places.</summary>
        Public Property MaxValue As Long = 99

        ''' <summary>Pixels between the border and the digits, left and right.</summary>
        Public Property PaddingHoriz As Integer

        ''' <summary>Pixels between the border and the digits, top and bottom.</summary>
        Public Property PaddingVertical As Integer

        ''' <summary>Pixels between two places.</summary>
        Public Property Spacing As Integer

        ''' <summary>
        ''' What is shown, e.g. "99". It is kept within 0 and the maximum; "" is a blank display.
        ''' </summary>
        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(ByVal value As String)
                MyBase.Text = If(value = "", "", Normalize(value))
            End Set
        End Property

        ''' <summary>
        ''' The number shown, 0 for a blank display. Setting it keeps it within 0 and MaxValue.
        ''' </summary>
        Public Property Value As Long
            Get
                Return CLng(Val(Text))
            End Get
            Set(ByVal value As Long)
                Text = CStr(value)
            End Set
        End Property

        ''' <summary>Returns Number kept within 0 and Max.</summary>
        Protected Shared Function Clamp(ByVal Number As Double, ByVal Max As Long) As Long
            Return CLng(Math.Max(0, Math.Min(Max, Number)))
        End Function

        ''' <summary>Returns the non-empty Text as it is shown.</summary>
        Protected Overridable Function Normalize(ByVal Text As String) As String
            Return CStr(Clamp(Val(Text), MaxValue))
        End Function

        ''' <summary>The places: "0" for a digit, ":" for a separator.</summary>
        Protected Overridable Function Template() As String
            Return New String("0"c, CStr(MaxValue).Length)
        End Function

        ''' <summary>Width of a separator place; a number has none.</summary>
        Protected Overridable Function SeparatorWidth() As Integer
            Return 0
        End Function

        ''' <summary>Draws a separator in its place; a number has none.</summary>
        Protected Overridable Sub DrawSeparator(ByVal G As Graphics, ByVal Place As RectangleF)
        End Sub

        ''' <summary>
        ''' The boards use the arrow keys to change and move the selected number, so they do not
        ''' move the focus away from a display.
        ''' </summary>
        Protected Overrides Function IsInputKey(ByVal KeyData As Keys) As Boolean
            Select Case KeyData
                Case Keys.Left, Keys.Right, Keys.Up, Keys.Down
                    Return True
            End Select
            Return MyBase.IsInputKey(KeyData)
        End Function

        Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
            MyBase.OnTextChanged(e)
            Invalidate()
        End Sub

        ''' <summary>
        ''' Shares the width left by paddings, spacing and separators among the digit places and
        ''' draws the right-aligned text into them.
        ''' </summary>
        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            Dim Layout As String = Template()
            Dim Shown As String = Text.PadLeft(Layout.Length)
            Dim Separators As Integer = Layout.Count(Function(c) c = ":"c)
            Dim DigitWidth As Single = (Width - 2 * PaddingHoriz - Separators * SeparatorWidth() - (Layout.Length - 1) * Spacing) / (Layout.Length - Separators)
            Dim Place As New RectangleF(PaddingHoriz, PaddingVertical, 0, Height - 2 * PaddingVertical)
            e.Graphics.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
            Using Lit As New SolidBrush(ForeColor), DigitFont As New Font(FontDigitFont.FontFamily, Math.Max(1, Height * FontSize / 100.0F), FontDigitFont.Style, GraphicsUnit.Pixel)
                For i As Integer = 0 To Layout.Length - 1
                    Place.Width = If(Layout(i) = ":"c, SeparatorWidth(), DigitWidth)
                    If Shown(i) = ":"c Then
                        DrawSeparator(e.Graphics, Place)
                    ElseIf Shown(i) = " "c Then
                        ' an unused place stays dark
                    ElseIf DigitType = LEDTypeEnum.Font Then
                        e.Graphics.DrawString(Shown(i), DigitFont, Lit, Place.X + Place.Width / 2, Place.Y + Place.Height / 2, Centered)
                    Else
                        DrawSegments(e.Graphics, SegmentsOf(CInt(Val(Shown(i)))), Place, Lit)
                    End If
                    Place.X += Place.Width + Spacing
                Next
            End Using
        End Sub

        Private Shared Sub DrawSegments(ByVal G As Graphics, ByVal Segments As Integer, ByVal Place As RectangleF, ByVal Lit As Brush)
            Dim T As Single = Math.Min(Place.Width / 4, Place.Height / 8)
            Dim X() As Single = {Place.Left + T / 2, Place.Right - T / 2}
            Dim Y() As Single = {Place.Top + T / 2, Place.Top + Place.Height / 2, Place.Bottom - T / 2}
            For s As Integer = 0 To 6
                If (Segments And 1 << s) <> 0 Then
                    Dim i As String = Ends.Substring(4 * s, 4)
                    G.FillPolygon(Lit, Segment(New PointF(X(Val(i(0))), Y(Val(i(1)))), New PointF(X(Val(i(2))), Y(Val(i(3)))), T))
                End If
            Next
        End Sub

        ''' <summary>
        ''' A horizontal or vertical segment of thickness T from A to B, pointed at both ends and a
        ''' little shorter, so that neighbouring segments keep a gap.
        ''' </summary>
        Private Shared Function Segment(ByVal A As PointF, ByVal B As PointF, ByVal T As Single) As PointF()
            Dim Dx As Integer = Math.Sign(B.X - A.X), Dy As Integer = Math.Sign(B.Y - A.Y)
            Dim P = Function(From As PointF, Along As Single, Across As Single) New PointF(From.X + Dx * Along - Dy * Across, From.Y + Dy * Along + Dx * Across)
            Dim Gap As Single = T / 6, Half As Single = T / 2
            Return {P(A, Gap, 0), P(A, Gap + Half, Half), P(B, -Gap - Half, Half), P(B, -Gap, 0), P(B, -Gap - Half, -Half), P(A, Gap + Half, -Half)}
        End Function

    End Class

End Namespace
