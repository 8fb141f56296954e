Imports GALRARIX.LED

Public Class LEDTests

    ''' <summary>Counts the pixels of the given colour in the columns FromX to ToX - 1 of the drawn control.</summary>
    Private Shared Function Pixels(ByVal Led As Control, ByVal Wanted As Color, ByVal FromX As Integer, ByVal ToX As Integer) As Integer
        ' Drawing into a bitmap of the control's own size captures what the control paints,
        ' without it having to be shown on a form.
        Using Image As New Bitmap(Led.Width, Led.Height)
            Led.DrawToBitmap(Image, New Rectangle(0, 0, Led.Width, Led.Height))
            ' Enumerable.Range(FromX, ToX - FromX) yields the columns FromX to ToX - 1, so (30,
            ' 60) covers columns 30 to 59, the right half of a 60-pixel control. Comparing ToArgb
            ' values matches by colour alone, whereas Color equality would also compare whether
            ' the colour is a named one.
            Return Aggregate x In Enumerable.Range(FromX, ToX - FromX), y In Enumerable.Range(0, Led.Height)
                   Where Image.GetPixel(x, y).ToArgb() = Wanted.ToArgb() Into Count()
        End Using
    End Function

    <Fact>
    Public Sub ValueIsKeptWithinZeroAndMaxValue()
        UI.Run(Sub()
                   ' The test expects clamping both ways: Value 250 shows "199", -3 gives 0, and
                   ' text over the maximum reads back as 199. Empty text reads as Value 0 yet
                   ' stays blank, while setting Value to 0 writes "0".
                   Dim Led As New LEDNumber With {.MaxValue = 199, .Text = "99"}
                   Assert.Equal(99L, Led.Value)
                   Led.Value = 250
                   Assert.Equal("199", Led.Text)
                   Led.Value = -3
                   Assert.Equal(0L, Led.Value)
                   Led.Text = "500"
                   Assert.Equal(199L, Led.Value)
                   Led.Text = ""
                   Assert.Equal(0L, Led.Value)
                   Assert.Equal("", Led.Text)
                   Led.Value = 0
                   Assert.Equal("0", Led.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub TimeIsReadFromTextAndCapped()
        UI.Run(Sub()
                   ' With Parts {19, 99} the minutes are expected to be capped at 19: "25:5" shows
                   ' "19:05", and 2 h 5 min 30 s shows "19:30", keeping the seconds. Seconds are
                   ' padded to two digits but minutes are not, and a negative time shows "0:00".
                   Dim Led As New LEDTime With {.Parts = {19, 99}, .Text = "9:23"}
                   Assert.Equal(New TimeSpan(0, 9, 23), Led.Time)
                   Led.Text = "25:5"
                   Assert.Equal("19:05", Led.Text)
                   Led.Time = New TimeSpan(0, 0, 5)
                   Assert.Equal("0:05", Led.Text)
                   Assert.Equal(New TimeSpan(0, 0, 5), Led.Time)
                   Led.Time = New TimeSpan(2, 5, 30)
                   Assert.Equal("19:30", Led.Text)
                   Led.Time = New TimeSpan(0, -1, -5)
                   Assert.Equal("0:00", Led.Text)
                   Led.Text = ""
                   Assert.Equal(TimeSpan.Zero, Led.Time)
               End Sub)
    End Sub

    <Fact>
    Public Sub DigitsAreDrawnRightAlignedInBothTypes()
        UI.Run(Sub()
                   ' A width of 60 with MaxValue 99 gives two digit places, so a single 8 must
                   ' appear only in columns 30 to 59. More than 20 red pixels there shows that a
                   ' whole digit was drawn. The loop checks the segment drawing and the font
                   ' drawing alike.
                   Dim Led As New LEDNumber With {.MaxValue = 99, .Size = New Size(60, 40), .ForeColor = Color.Red, .BackColor = Color.Black, .PaddingHoriz = 4, .Spacing = 4, .FontSize = 80}
                   For Each Type As LEDTypeEnum In {LEDTypeEnum.Segments, LEDTypeEnum.Font}
                       Led.DigitType = Type
                       Led.Value = 8
                       Assert.Equal(0, Pixels(Led, Color.Red, 0, 30))
                       Assert.True(Pixels(Led, Color.Red, 30, 60) > 20, Type.ToString())
                       Led.Text = ""
                       Assert.Equal(0, Pixels(Led, Color.Red, 0, 60))
                   Next
                   ' With MaxValue 9 only one place remains, so the same 8 now reaches into the
                   ' left half.
                   Led.MaxValue = 9
                   Led.Value = 8
                   Assert.True(Pixels(Led, Color.Red, 0, 30) > 20)
               End Sub)
    End Sub

    <Fact>
    Public Sub SeparatorsAreDrawnUnlessBlank()
        UI.Run(Sub()
                   Dim Led As New LEDTime With {.Size = New Size(120, 40), .ForeColor = Color.Red, .SeparatorColor = Color.White, .Text = "0:05"}
                   Assert.True(Pixels(Led, Color.White, 0, 120) > 0)
                   Led.Text = ""
                   ' With empty text, neither the white separator nor any red part of a digit may
                   ' be drawn.
                   Assert.Equal(0, Pixels(Led, Color.White, 0, 120) + Pixels(Led, Color.Red, 0, 120))
               End Sub)
    End Sub

    <Fact>
    Public Sub ClickingGivesFocusAndArrowsStayWithTheBoard()
        UI.Run(Sub()
                   Using Owner As New Form
                       Dim Led As New LEDNumber With {.Size = New Size(60, 40)}
                       ' The button gives the form a control other than the display, so focus on
                       ' the display afterwards comes from the click.
                       Owner.Controls.Add(New Button)
                       Owner.Controls.Add(Led)
                       Owner.Show()
                       Dim Entered As Boolean
                       AddHandler Led.Enter, Sub() Entered = True
                       ' &H201 is the Windows left-button-down message. wParam 1 marks the left
                       ' button as held, and lParam packs y in the high word and x in the low
                       ' word: (10 << 16) Or 10 = 655370, the point (10, 10).
                       Dim Click As Message = Message.Create(Led.Handle, &H201, New IntPtr(1), New IntPtr(10 << 16 Or 10))
                       ' WndProc is protected, so reflection hands it the message directly, as if
                       ' Windows had sent it, without moving the real mouse.
                       GetType(Control).GetMethod("WndProc", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(Led, {Click})
                       UI.Pump()
                       Assert.True(Led.Focused)
                       Assert.True(Entered)
                       ' With a display focused, the arrows still reach the boards' number entry.
                       Dim IsInputKey = GetType(Control).GetMethod("IsInputKey", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
                       ' IsInputKey is protected as well. True for Right and Up means those keys
                       ' reach the display's key events instead of moving the focus to another
                       ' control.
                       Assert.True(CBool(IsInputKey.Invoke(Led, {Keys.Right})) AndAlso CBool(IsInputKey.Invoke(Led, {Keys.Up})))
                   End Using
               End Sub)
    End Sub

End Class
