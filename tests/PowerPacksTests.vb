Public Class PowerPacksTests

    <Fact>
    Public Sub PrintingTheKeyPageWritesALandscapePageOfTheClientArea()
        Dim FileName As String = IO.Path.GetTempFileName()
        Dim Client As Size
        UI.Run(Sub()
                   Using f As New frmOptions
                       f.Show()
                       UI.Pump(200)
                       Client = f.ClientSize
                       f.PrintForm1.PrinterSettings = New Printing.PrinterSettings With {.PrintToFile = True, .PrintFileName = FileName}
                       f.PrintForm1.PrinterSettings.DefaultPageSettings.Landscape = True
                       f.PrintForm1.Print(f, PowerPacks.Printing.PrintForm.PrintOption.ClientAreaOnly)
                   End Using
               End Sub)
        Dim Ps As String = IO.File.ReadAllText(FileName)
        IO.File.Delete(FileName)
        ' Mono writes PostScript: a wide page, one image of the client area fitted to the 1 inch
        ' margins, and big enough to hold the controls (a blank capture is about 5 KB).
        Dim Media = Text.RegularExpressions.Regex.Match(Ps, "%%DocumentMedia: \S+ (\d+) (\d+)")
        Assert.True(CInt(Media.Groups(1).Value) > CInt(Media.Groups(2).Value))
        Assert.Contains($"/ImageMatrix [ {Client.Width} 0 0 -{Client.Height} ", Ps)
        Dim Box = Text.RegularExpressions.Regex.Match(Ps, "%%PageBoundingBox: (\d+) \d+ (\d+) ")
        Assert.Equal(72, CInt(Box.Groups(1).Value))
        Assert.InRange(CInt(Box.Groups(2).Value), CInt(Media.Groups(1).Value) - 73, CInt(Media.Groups(1).Value) - 71)
        Assert.True(Ps.Length > 15000)
    End Sub

    <Fact>
    Public Sub AClickGoesToTheFirstShapeHitAndKeysFollowIt()
        UI.Run(Sub()
                   Dim Log As New List(Of String)
                   Dim Oval As New PowerPacks.OvalShape With {.Name = "Oval", .Location = New Point(0, 0), .Size = New Size(40, 20)}
                   Dim Box As New PowerPacks.RectangleShape With {.Name = "Box", .Location = New Point(20, 0), .Size = New Size(40, 40)}
                   Dim Container As New PowerPacks.ShapeContainer
                   Container.Shapes.AddRange(New PowerPacks.Shape() {Oval, Box})
                   For Each s As PowerPacks.Shape In Container.Shapes
                       AddHandler s.Enter, Sub(sender, e) Log.Add(sender.Name & " Enter")
                       AddHandler s.Click, Sub(sender, e) Log.Add(sender.Name & " Click")
                       AddHandler s.PreviewKeyDown, Sub(sender, e) Log.Add(sender.Name & " " & e.KeyCode.ToString)
                   Next
                   ' Inside both, in the oval's corner outside its ellipse, inside the box, outside all.
                   For Each p As Point In {New Point(30, 10), New Point(2, 2), New Point(50, 30), New Point(70, 10)}
                       UI.Raise(Container, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, p.X, p.Y, 0))
                   Next
                   UI.Raise(Container, "OnPreviewKeyDown", New PreviewKeyDownEventArgs(Keys.Left))
                   Assert.Equal({"Oval Enter", "Oval Click", "Box Enter", "Box Click", "Box Left"}, Log)
               End Sub)
    End Sub

    <Fact>
    Public Sub TheFirstShapeIsDrawnOnTopAndAFillChangeShowsAtOnce()
        UI.Run(Sub()
                   Dim Top As New PowerPacks.OvalShape With {.Location = New Point(10, 10), .Size = New Size(40, 40), .FillStyle = PowerPacks.FillStyle.Solid, .FillColor = Color.Red}
                   Dim Under As New PowerPacks.OvalShape With {.Location = New Point(20, 20), .Size = New Size(40, 40), .FillStyle = PowerPacks.FillStyle.Solid, .FillColor = Color.Blue}
                   Dim Container As New PowerPacks.ShapeContainer With {.Size = New Size(100, 100)}
                   Container.Shapes.AddRange(New PowerPacks.Shape() {Top, Under})
                   Using f As New Form With {.BackColor = Color.Lime, .FormBorderStyle = FormBorderStyle.None}
                       f.Controls.Add(Container)
                       f.Show()
                       Dim Pixel = Function(x As Integer, y As Integer)
                                       UI.Pump(200)
                                       Using b As New Bitmap(1, 1), g As Graphics = Graphics.FromImage(b)
                                           g.CopyFromScreen(Container.PointToScreen(New Point(x, y)), Point.Empty, b.Size)
                                           Return b.GetPixel(0, 0).ToArgb()
                                       End Using
                                   End Function
                       Assert.Equal(Color.Red.ToArgb(), Pixel(35, 35))
                       Assert.Equal(Color.Lime.ToArgb(), Pixel(90, 90))
                       Top.FillColor = Color.Yellow
                       Assert.Equal(Color.Yellow.ToArgb(), Pixel(35, 35))
                   End Using
               End Sub)
    End Sub

End Class
