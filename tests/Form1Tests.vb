''' <summary>
''' Each test drives a Form1 built and shown as the program does, calling its Private handlers the
''' way their events would. Sizes are read from the boxes, since Mono scales the designer's.
''' </summary>
Public Class Form1Tests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance of this class for every test, so each test gets a fresh Form1
    ''' and disposes it afterwards.
    ''' </summary>
    Private ReadOnly f As New QuameRa.Form1()

    Public Sub New()
        f.Show()
        ' Lets the messages queued by Show run, so the form is laid out and visible before a test
        ' reads sizes or positions.
        Application.DoEvents()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        f.Dispose()
    End Sub

    Private Sub Llamar(ByVal nombre As String, ByVal ParamArray args() As Object)
        ' Looks the handler up by name among private instance methods and passes args as its
        ' parameters. A misspelled name makes GetMethod return Nothing, so the call throws.
        f.GetType().GetMethod(nombre, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, args)
    End Sub

    Private Sub Raton(ByVal nombre As String)
        ' Every mouse handler gets the form as sender and a left click at (0, 0). The tests set
        ' Cursor.Position beforehand because the positions they assert follow the pointer, not
        ' these coordinates.
        Llamar(nombre, f, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
    End Sub

    Private Function Hallar(Of T As Control)(ByVal nombre As String) As T
        ' Searches nested controls too, since the boxes sit inside Panel1. It takes the first
        ' match and throws when nothing has that name.
        Return CType(f.Controls.Find(nombre, True)(0), T)
    End Function

    Private Function Caja(ByVal n As Integer) As PictureBox
        ' For example, Caja(9) finds "PictureBox9", which the resize test uses as the handle.
        Return Hallar(Of PictureBox)("PictureBox" & n)
    End Function

    ''' <summary>
    ''' A PNG photo whose left half is one colour and right half another. Its name does not end in
    ''' .png, so Mono's open dialog makes no thumbnail of it: closing the dialog while it makes one
    ''' deadlocks Mono.
    ''' </summary>
    Private Function Foto(ByVal ancho As Integer, ByVal alto As Integer, ByVal izquierda As Color, ByVal derecha As Color) As String
        ' CreateDirectory returns the folder whether or not it already exists, so all calls share
        ' one folder. The Guid name keeps the files apart.
        Dim carpeta As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "QuameRa.Tests")).FullName
        Dim archivo As String = Path.Combine(carpeta, Guid.NewGuid().ToString() & ".foto")
        Using bmp As New Bitmap(ancho, alto), g As Graphics = Graphics.FromImage(bmp)
            g.Clear(derecha)
            ' Integer division picks the left half. For a width of 200 the left colour covers x 0
            ' to 99 and the right colour the rest.
            g.FillRectangle(New SolidBrush(izquierda), 0, 0, ancho \ 2, alto)
            bmp.Save(archivo, Imaging.ImageFormat.Png)
        End Using
        Return archivo
    End Function

    ''' <summary>
    ''' Presses Button1 and answers the open dialog as a user would: the file name typed into the
    ''' focused field, then Enter. Nothing for the file presses Cancel. A message shown after the
    ''' dialog is closed, and the result says whether one was.
    ''' </summary>
    Private Function Cargar(ByVal archivo As String) As Boolean
        ' dialogo remembers the dialog already answered so that later ticks skip it. aviso records
        ' whether another new form appeared after it.
        Dim dialogo As Form = Nothing, aviso As Boolean = False
        ' Button1_Click does not return while its dialog is open. The timer's ticks still arrive
        ' on this thread meanwhile, and that is how the dialog gets answered.
        Using t As New Timer With {.Interval = 50}
            AddHandler t.Tick, Sub()
                                   ' The last opened form is taken as the one in front. The test
                                   ' form and the answered dialog are ignored, so ticks wait for
                                   ' something new.
                                   Dim d As Form = Application.OpenForms(Application.OpenForms.Count - 1)
                                   If d Is f OrElse d Is dialogo Then Return
                                   ' Any new form after the dialog counts as the message. It is
                                   ' closed and the timer stopped, letting Cargar return.
                                   If dialogo IsNot Nothing Then
                                       t.Stop()
                                       aviso = True
                                       d.Close()
                                       Return
                                   End If
                                   dialogo = d
                                   If archivo Is Nothing Then
                                       d.CancelButton.PerformClick()
                                   Else
                                       ' This relies on the dialog's focused control being its
                                       ' file name field.
                                       d.ActiveControl.Text = archivo
                                       d.AcceptButton.PerformClick()
                                   End If
                               End Sub
            t.Start()
            Llamar("Button1_Click", f, EventArgs.Empty)
        End Using
        ' True only when a second form appeared. LoadFills uses this to check that an unreadable
        ' file produced a message.
        Return aviso
    End Function

    <Fact>
    Public Sub StartOpensTheWindowWithItsResources()
        Assert.True(f.Visible)
        Assert.NotNull(f.Icon)
        Assert.NotNull(Hallar(Of Button)("Button1").Image)
        Assert.NotNull(Caja(9).Image)
        Assert.False(Caja(9).Visible)
    End Sub

    <Fact>
    Public Sub LoadFillsTheFirstHiddenSlotInOrderAndKeepsTheRatio()
        ' Slot 9 is left out because it is the handle. Photos fill slots 1 to 8, then 10 to 13.
        Dim orden() As Integer = {1, 2, 3, 4, 5, 6, 7, 8, 10, 11, 12, 13}
        Cargar(Nothing)
        Assert.DoesNotContain(orden, Function(n) Caja(n).Visible)
        Dim mala As String = Foto(2, 2, Color.Red, Color.Red)
        ' Overwriting the PNG with text gives a file the form cannot read as an image.
        File.WriteAllText(mala, "no es una foto")
        Assert.True(Cargar(mala))
        Assert.DoesNotContain(orden, Function(n) Caja(n).Visible)

        Dim roja As String = Foto(200, 100, Color.Red, Color.Red)
        ' Each load must show exactly the next slot. A 200x100 photo keeps the box height and
        ' doubles it for the width, so a box 60 high becomes 120 wide.
        For i As Integer = 0 To orden.Length - 1
            Dim alto As Integer = Caja(orden(i)).Height
            Cargar(roja)
            Assert.True(Caja(orden(i)).Visible)
            Assert.Equal(alto, Caja(orden(i)).Height)
            Assert.Equal(alto * 2, Caja(orden(i)).Width)
            If i + 1 < orden.Length Then Assert.False(Caja(orden(i + 1)).Visible)
        Next

        ' With all twelve slots full, the 100-wide photo must replace none of them, so every image
        ' stays 200 wide.
        Cargar(Foto(100, 100, Color.Blue, Color.Blue))
        Assert.All(orden, Sub(n) Assert.Equal(200, Caja(n).Image.Width))
    End Sub

    <Fact>
    Public Sub MoveCentresThePhotoOnThePointerUntilRelease()
        Cargar(Foto(200, 100, Color.Red, Color.Red))
        Dim caja1 As PictureBox = Caja(1)
        Dim panel As Panel = Hallar(Of Panel)("Panel1")
        ' Half the box is subtracted because the photo is centred on the pointer. A 120x60 box
        ' with the pointer at (150, 200) gets its corner at (90, 170).
        Dim mitad As New Size(caja1.Width \ 2, caja1.Height \ 2)

        Llamar("PictureBox1_MouseEnter", f, EventArgs.Empty)
        Cursor.Position = panel.PointToScreen(New Point(150, 200))
        Raton("PictureBox1_MouseDown")
        Assert.Equal(New Point(150, 200) - mitad, caja1.Location)
        Cursor.Position = panel.PointToScreen(New Point(120, 250))
        Raton("PictureBox1_MouseMove")
        Assert.Equal(New Point(120, 250) - mitad, caja1.Location)
        ' While dragging, the handle stays in front at child index 0, with the dragged photo just
        ' behind it.
        Assert.Equal(0, panel.Controls.GetChildIndex(Caja(9)))
        Assert.Equal(1, panel.Controls.GetChildIndex(caja1))

        ' After release, further pointer moves must leave the box where it was.
        Raton("PictureBox1_MouseUp")
        Cursor.Position = panel.PointToScreen(New Point(100, 100))
        Raton("PictureBox1_MouseMove")
        Assert.Equal(New Point(120, 250) - mitad, caja1.Location)
    End Sub

    <Fact>
    Public Sub ResizeFollowsTheHandleAndKeepsTheRatio()
        Cargar(Foto(200, 100, Color.Red, Color.Red))
        Dim caja1 As PictureBox = Caja(1)
        Dim asa As PictureBox = Caja(9)
        Llamar("PictureBox1_MouseEnter", f, EventArgs.Empty)
        Assert.True(asa.Visible)
        ' The handle's centre must lie within a pixel of the box's bottom-right corner.
        Assert.InRange(asa.Left + asa.Width / 2 - caja1.Right, -1, 1)
        Assert.InRange(asa.Top + asa.Height / 2 - caja1.Bottom, -1, 1)
        Assert.Equal(0, asa.Parent.Controls.GetChildIndex(asa))

        Cursor.Position = caja1.PointToScreen(New Point(caja1.Width, caja1.Height))
        Raton("PictureBox9_MouseDown")
        Dim ancho As Integer = caja1.Width, alto As Integer = caja1.Height
        ' Drags the handle 40 pixels right. Height follows the ratio: 120x60 dragged to 160 wide
        ' gives 60*160\120 = 80, give or take one pixel.
        Cursor.Position = caja1.PointToScreen(New Point(ancho + 40, alto))
        Raton("PictureBox9_MouseMove")
        Assert.Equal(ancho + 40, caja1.Width)
        Assert.InRange(caja1.Height, alto * (ancho + 40) \ ancho - 1, alto * (ancho + 40) \ ancho + 1)
        ' The labels show the size divided by 13.33 with at most two decimals, computed here from
        ' the box itself.
        Assert.Equal((caja1.Height / 13.33).ToString("0.##"), Hallar(Of Label)("Label1").Text)
        Assert.Equal((caja1.Width / 13.33).ToString("0.##"), Hallar(Of Label)("Label2").Text)

        Raton("PictureBox9_MouseUp")
        ' On release the 2:1 photo's width must be exactly twice its height, with Label2 redone to
        ' match.
        Assert.Equal(caja1.Height * 2, caja1.Width)
        Assert.Equal((caja1.Width / 13.33).ToString("0.##"), Hallar(Of Label)("Label2").Text)

        Llamar("Panel1_MouseEnter", f, EventArgs.Empty)
        Assert.False(asa.Visible)
    End Sub

    <Fact>
    Public Sub RotateTurnsTheLastPressedPhotoClockwise()
        Dim caja1 As PictureBox = Caja(1)
        Dim vacia As Size = caja1.Size
        ' With nothing loaded or pressed, rotating must leave the box unchanged.
        Llamar("Button4_Click", f, EventArgs.Empty)
        Assert.Equal(vacia, caja1.Size)

        Cargar(Foto(200, 100, Color.Red, Color.Blue))
        Raton("PictureBox1_MouseDown")
        Raton("PictureBox1_MouseUp")
        Dim ancho As Integer = caja1.Width, alto As Integer = caja1.Height
        Llamar("Button4_Click", f, EventArgs.Empty)
        Dim imagen As Bitmap = CType(caja1.Image, Bitmap)
        Assert.Equal(New Size(100, 200), imagen.Size)
        ' Red was the left half, so a clockwise turn puts it on top and blue at the bottom.
        Assert.Equal(Color.Red.ToArgb(), imagen.GetPixel(50, 10).ToArgb())
        Assert.Equal(Color.Blue.ToArgb(), imagen.GetPixel(50, 190).ToArgb())
        Assert.Equal(New Size(alto, ancho), caja1.Size)
    End Sub

    <Fact>
    Public Sub RemoveHidesTheLastPressedPhotoAndFreesItsSlot()
        Dim roja As String = Foto(200, 100, Color.Red, Color.Red)
        Cargar(roja)
        Cargar(roja)
        ' Pressing and releasing makes slot 1 the photo that Quitar acts on.
        Raton("PictureBox1_MouseDown")
        Raton("PictureBox1_MouseUp")
        Llamar("QuitarToolStripMenuItem_Click", f, EventArgs.Empty)
        Assert.False(Caja(1).Visible)
        Assert.True(Caja(2).Visible)

        ' The freed slot 1 is now the first hidden one, so the next load goes there rather than to
        ' slot 3.
        Cargar(Foto(100, 100, Color.Blue, Color.Blue))
        Assert.True(Caja(1).Visible)
        Assert.Equal(100, Caja(1).Image.Width)
        Assert.False(Caja(3).Visible)
    End Sub

    <Fact>
    Public Sub PrintDrawsTheShownPhotosAtThreeTimesOnWhite()
        Cargar(Foto(200, 100, Color.Red, Color.Red))
        Cargar(Foto(200, 100, Color.Lime, Color.Lime))
        Cargar(Foto(200, 100, Color.Blue, Color.Blue))
        ' Pressing at the box's centre makes slot 2 the last pressed photo before Button3_Click.
        Cursor.Position = Caja(2).PointToScreen(New Point(Caja(2).Width \ 2, Caja(2).Height \ 2))
        Raton("PictureBox2_MouseDown")
        Raton("PictureBox2_MouseUp")
        Llamar("Button3_Click", f, EventArgs.Empty)
        Dim caja1 As Rectangle = Caja(1).Bounds, caja2 As Rectangle = Caja(2).Bounds, caja3 As Rectangle = Caja(3).Bounds

        Dim panel As Panel = Hallar(Of Panel)("Panel1")
        ' The page is three times the panel, so each panel pixel becomes a 3x3 block, which pixel
        ' samples at x*3, y*3.
        Dim pagina As New Rectangle(0, 0, panel.Width * 3, panel.Height * 3)
        Using hoja As New Bitmap(pagina.Width, pagina.Height), g As Graphics = Graphics.FromImage(hoja)
            ' A black start shows that the white around the photos comes from Imprime.
            g.Clear(Color.Black)
            Dim e As New PrintPageEventArgs(g, pagina, pagina, Nothing)
            ' Set to True first so the assertion proves Imprime ends with a single page.
            e.HasMorePages = True
            Llamar("Imprime", f, e)
            Assert.False(e.HasMorePages)
            Dim pixel = Function(x As Integer, y As Integer) hoja.GetPixel(x * 3, y * 3).ToArgb()
            Assert.Equal(Color.Red.ToArgb(), pixel(caja1.Left + 2, caja1.Top + 2))
            ' Slot 2 lies over slot 1; hidden, it leaves slot 1's red showing there.
            Assert.Equal(Color.Red.ToArgb(), pixel(caja2.Left + 2, caja2.Top + 2))
            Assert.Equal(Color.Blue.ToArgb(), pixel(caja3.Right - 2, caja3.Bottom - 2))
            Assert.Equal(Color.White.ToArgb(), pixel(caja3.Right + 2, caja3.Bottom - 2))
            Assert.Equal(Color.White.ToArgb(), pixel(caja3.Right - 2, caja3.Bottom + 2))
            Assert.Equal(Color.White.ToArgb(), pixel(panel.Width - 2, panel.Height - 2))
        End Using
    End Sub
End Class
