' Stand-in for Microsoft.VisualBasic.PowerPacks (Visual Basic Power Packs), which is not to be had.
' It has only what the forms use: rectangle and oval shapes drawn by a ShapeContainer, and a
' PrintForm that prints a form's client area as one page.
Namespace Global.Microsoft.VisualBasic.PowerPacks

    Public Enum FillStyle
        Transparent = 0
        Solid = 1
    End Enum

    ''' <summary>
    ''' A shape drawn by its Parent, a ShapeContainer. Changing how it looks repaints the Parent.
    ''' </summary>
    Public MustInherit Class Shape
        Inherits System.ComponentModel.Component

        Private m_Location As Point
        Private m_Size As Size
        Private m_BorderColor As Color = Color.Black

        Public Event Click As EventHandler
        Public Event Enter As EventHandler
        Public Event PreviewKeyDown As PreviewKeyDownEventHandler

        Public Property Name As String

        ''' <summary>Set by the ShapeContainer's Shapes collection.</summary>
        Public Property Parent As ShapeContainer

        ''' <summary>Kept for the designer; not drawn.</summary>
        Public Property SelectionColor As Color

        Public Property Location As Point
            Get
                Return m_Location
            End Get
            Set(ByVal Value As Point)
                m_Location = Value
                Repaint()
            End Set
        End Property

        Public Property Size As Size
            Get
                Return m_Size
            End Get
            Set(ByVal Value As Size)
                m_Size = Value
                Repaint()
            End Set
        End Property

        Public Property BorderColor As Color
            Get
                Return m_BorderColor
            End Get
            Set(ByVal Value As Color)
                m_BorderColor = Value
                Repaint()
            End Set
        End Property

        Protected Sub Repaint()
            If Parent IsNot Nothing Then Parent.Invalidate()
        End Sub

        Friend Function Bounds() As Rectangle
            Return New Rectangle(m_Location, m_Size)
        End Function

        Friend MustOverride Sub Draw(ByVal G As Graphics)

        Friend MustOverride Function Contains(ByVal P As Point) As Boolean

        Friend Sub RaiseEnter()
            RaiseEvent Enter(Me, EventArgs.Empty)
        End Sub

        Friend Sub RaiseClick()
            RaiseEvent Click(Me, EventArgs.Empty)
        End Sub

        Friend Sub RaisePreviewKeyDown(ByVal E As PreviewKeyDownEventArgs)
            RaiseEvent PreviewKeyDown(Me, E)
        End Sub

    End Class

    ''' <summary>A rectangle outline, with rounded corners when CornerRadius is above 0.</summary>
    Public Class RectangleShape
        Inherits Shape

        Private m_BorderWidth As Integer = 1
        Private m_CornerRadius As Integer

        Public Property BorderWidth As Integer
            Get
                Return m_BorderWidth
            End Get
            Set(ByVal Value As Integer)
                m_BorderWidth = Value
                Repaint()
            End Set
        End Property

        Public Property CornerRadius As Integer
            Get
                Return m_CornerRadius
            End Get
            Set(ByVal Value As Integer)
                m_CornerRadius = Value
                Repaint()
            End Set
        End Property

        Friend Overrides Sub Draw(ByVal G As Graphics)
            Dim R As Rectangle = Bounds()
            R.Width -= 1
            R.Height -= 1
            Using P As New Pen(BorderColor, BorderWidth)
                If CornerRadius <= 0 Then
                    G.DrawRectangle(P, R)
                    Exit Sub
                End If
                Dim D As Integer = Math.Min(CornerRadius * 2, Math.Min(R.Width, R.Height))
                Using Path As New Drawing2D.GraphicsPath
                    Path.AddArc(R.X, R.Y, D, D, 180, 90)
                    Path.AddArc(R.Right - D, R.Y, D, D, 270, 90)
                    Path.AddArc(R.Right - D, R.Bottom - D, D, D, 0, 90)
                    Path.AddArc(R.X, R.Bottom - D, D, D, 90, 90)
                    Path.CloseFigure()
                    G.DrawPath(P, Path)
                End Using
            End Using
        End Sub

        Friend Overrides Function Contains(ByVal P As Point) As Boolean
            Return Bounds().Contains(P)
        End Function

    End Class

    ''' <summary>An ellipse with a thin outline, filled with FillColor when FillStyle is Solid.</summary>
    Public Class OvalShape
        Inherits Shape

        Private m_FillColor As Color
        Private m_FillStyle As FillStyle

        Public Property FillColor As Color
            Get
                Return m_FillColor
            End Get
            Set(ByVal Value As Color)
                m_FillColor = Value
                Repaint()
            End Set
        End Property

        Public Property FillStyle As FillStyle
            Get
                Return m_FillStyle
            End Get
            Set(ByVal Value As FillStyle)
                m_FillStyle = Value
                Repaint()
            End Set
        End Property

        Friend Overrides Sub Draw(ByVal G As Graphics)
            Dim R As Rectangle = Bounds()
            R.Width -= 1
            R.Height -= 1
            If FillStyle = FillStyle.Solid Then
                Using B As New SolidBrush(FillColor)
                    G.FillEllipse(B, R)
                End Using
            End If
            Using P As New Pen(BorderColor)
                G.DrawEllipse(P, R)
            End Using
        End Sub

        Friend Overrides Function Contains(ByVal P As Point) As Boolean
            Dim R As Rectangle = Bounds()
            Dim X As Double = (P.X - R.X - R.Width / 2) / (R.Width / 2)
            Dim Y As Double = (P.Y - R.Y - R.Height / 2) / (R.Height / 2)
            Return X * X + Y * Y <= 1
        End Function

    End Class

    ''' <summary>The shapes of a ShapeContainer; the first one is on top.</summary>
    Public Class ShapeCollection
        Implements IEnumerable(Of Shape)

        Private ReadOnly m_Owner As ShapeContainer
        Private ReadOnly m_Items As New List(Of Shape)

        Friend Sub New(ByVal Owner As ShapeContainer)
            m_Owner = Owner
        End Sub

        Public Sub AddRange(ByVal Shapes() As Shape)
            For Each S As Shape In Shapes
                S.Parent = m_Owner
                m_Items.Add(S)
            Next
            m_Owner.Invalidate()
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return m_Items.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal Index As Integer) As Shape
            Get
                Return m_Items(Index)
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator(Of Shape) Implements IEnumerable(Of Shape).GetEnumerator
            Return m_Items.GetEnumerator()
        End Function

        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function

    End Class

    ''' <summary>
    ''' Draws its shapes and passes clicks and keys to them. It has no colour of its own: its
    ''' BackColor is the parent's.
    ''' </summary>
    Public Class ShapeContainer
        Inherits Control

        Private m_Active As Shape

        Public Sub New()
            Shapes = New ShapeCollection(Me)
            DoubleBuffered = True
        End Sub

        Public ReadOnly Property Shapes As ShapeCollection

        ''' <summary>Draws the shapes from last to first, so that the first is on top.</summary>
        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            e.Graphics.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
            For i As Integer = Shapes.Count - 1 To 0 Step -1
                Shapes(i).Draw(e.Graphics)
            Next
            MyBase.OnPaint(e)
        End Sub

        ''' <summary>
        ''' A click on a shape (the first hit in collection order) focuses the container and raises
        ''' the shape's Enter, when it is not already the active shape, then its Click.
        ''' </summary>
        Protected Overrides Sub OnMouseClick(ByVal e As MouseEventArgs)
            MyBase.OnMouseClick(e)
            Dim Hit As Shape = Shapes.FirstOrDefault(Function(S) S.Contains(e.Location))
            If Hit Is Nothing Then Exit Sub
            Focus()
            If Hit IsNot m_Active Then
                m_Active = Hit
                Hit.RaiseEnter()
            End If
            Hit.RaiseClick()
        End Sub

        Protected Overrides Sub OnLeave(ByVal e As EventArgs)
            m_Active = Nothing
            MyBase.OnLeave(e)
        End Sub

        ''' <summary>Passes the key on to the shape that was last clicked.</summary>
        Protected Overrides Sub OnPreviewKeyDown(ByVal e As PreviewKeyDownEventArgs)
            MyBase.OnPreviewKeyDown(e)
            If m_Active IsNot Nothing Then m_Active.RaisePreviewKeyDown(e)
        End Sub

    End Class

End Namespace

Namespace Global.Microsoft.VisualBasic.PowerPacks.Printing

    ''' <summary>Prints a form's client area as one page, scaled to fit within the margins.</summary>
    Public Class PrintForm
        Inherits System.ComponentModel.Component

        Public Enum PrintOption
            ClientAreaOnly = 1
        End Enum

        Public Sub New(ByVal Container As System.ComponentModel.IContainer)
            Container.Add(Me)
        End Sub

        Public Property DocumentName As String
        Public Property Form As Form
        Public Property PrintAction As System.Drawing.Printing.PrintAction

        ''' <summary>The printer and its page settings.</summary>
        Public Property PrinterSettings As System.Drawing.Printing.PrinterSettings

        Public Property PrintFileName As String

        Public Sub Print(ByVal Form As Form, ByVal Options As PrintOption)
            Using Image As Bitmap = CaptureClientArea(Form), Doc As New System.Drawing.Printing.PrintDocument
                Doc.DocumentName = DocumentName
                Doc.PrinterSettings = PrinterSettings
                Doc.DefaultPageSettings = PrinterSettings.DefaultPageSettings
                AddHandler Doc.PrintPage, Sub(sender As Object, e As System.Drawing.Printing.PrintPageEventArgs)
                                              Dim M As Rectangle = e.MarginBounds
                                              Dim Scale As Single = Math.Min(M.Width / Image.Width, M.Height / Image.Height)
                                              e.Graphics.DrawImage(Image, M.X, M.Y, Image.Width * Scale, Image.Height * Scale)
                                          End Sub
                Doc.Print()
            End Using
        End Sub

        ''' <summary>
        ''' Copies the client area from the screen, as Mono's DrawToBitmap leaves out the child
        ''' controls. The form is repainted first, in case a dialog covered it.
        ''' </summary>
        Private Shared Function CaptureClientArea(ByVal Form As Form) As Bitmap
            Dim Image As New Bitmap(Form.ClientSize.Width, Form.ClientSize.Height)
            Form.Refresh()
            Application.DoEvents()
            Using G As Graphics = Graphics.FromImage(Image)
                G.CopyFromScreen(Form.PointToScreen(Point.Empty), Point.Empty, Form.ClientSize)
            End Using
            Return Image
        End Function

    End Class

End Namespace
