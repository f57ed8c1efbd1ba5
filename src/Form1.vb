' Lays out images on a panel of picture boxes, lets the user drag, resize, rotate and remove them,
' and prints the layout at three times its on-screen size. Button1 loads a file into the first
' hidden box. Each box's mouse handlers share the mover flag and the pict field, so pressing a box
' both selects it and starts dragging it. Entering a box records it in pictu and anchors the
' PictureBox9 handle to its bottom-right corner. Pressing that handle copies pictu into pict and
' resizes that box while redi is set. Visibility alone marks a slot as used: hidden boxes are free
' for loading and are skipped when printing.
Imports System.Drawing.Printing
Public Class Form1

    ''' <summary>
    ''' True between MouseDown and MouseUp on an image box. The MouseMove handlers drag a box only
    ''' while it is set, and pressing the handle clears it so a drag and a resize never run
    ''' together.
    ''' </summary>
    Private mover As Boolean = False
    Private contadorPicture As Integer = 0
    ''' <summary>
    ''' True between MouseDown and MouseUp on the PictureBox9 handle. Redimensionar does nothing
    ''' while it is False, so ordinary hovering over the handle never resizes.
    ''' </summary>
    Private redi As Boolean = False
    ''' <summary>
    ''' The selected box that GirarImagen, QuitarImagen and Redimensionar act on. It is set by a
    ''' box's MouseDown, or copied from pictu when the handle is pressed.
    ''' </summary>
    Private pict As PictureBox
    ''' <summary>
    ''' The box the pointer last entered. MostrarAjustador places the handle on its corner, and it
    ''' becomes pict when the handle is pressed.
    ''' </summary>
    Private pictu As PictureBox

    Private punto As Point

    ''' <summary>
    ''' The file is picked before a slot is chosen. Slots are tried in the order 1 to 8, then 10 to
    ''' 13; PictureBox9 is skipped because it is the resize handle. When all twelve slots are
    ''' visible, the chosen file is ignored without any message.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            If PictureBox1.Visible = False Then
                AbreImagen(PictureBox1)
            Else
                If PictureBox2.Visible = False Then
                    AbreImagen(PictureBox2)
                Else
                    If PictureBox3.Visible = False Then
                        AbreImagen(PictureBox3)
                    Else
                        If PictureBox4.Visible = False Then
                            AbreImagen(PictureBox4)
                        Else
                            If PictureBox5.Visible = False Then
                                AbreImagen(PictureBox5)
                            Else
                                If PictureBox6.Visible = False Then
                                    AbreImagen(PictureBox6)
                                Else
                                    If PictureBox7.Visible = False Then
                                        AbreImagen(PictureBox7)
                                    Else
                                        If PictureBox8.Visible = False Then
                                            AbreImagen(PictureBox8)
                                        Else
                                            If PictureBox10.Visible = False Then
                                                AbreImagen(PictureBox10)
                                            Else
                                                If PictureBox11.Visible = False Then
                                                    AbreImagen(PictureBox11)
                                                Else
                                                    If PictureBox12.Visible = False Then
                                                        AbreImagen(PictureBox12)
                                                    Else
                                                        If PictureBox13.Visible = False Then
                                                            AbreImagen(PictureBox13)
                                                        End If
                                                    End If
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Gives GirarImagen and QuitarImagen a target before any box has been pressed.
        pict = PictureBox1
    End Sub

    Private Sub OpenFileDialog1_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles OpenFileDialog1.FileOk
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' The preview opens only after the print settings are confirmed, so cancelling the print
        ' dialog skips it entirely.
        If PrintDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            PrintPreviewDialog1.ShowDialog(Me)
        End If
    End Sub

    ''' <summary>
    ''' Boxes are drawn in a fixed order, so on paper a later box covers an earlier one wherever
    ''' they overlap, whatever their stacking on screen. Clearing to white first gives each rendered
    ''' page a blank background.
    ''' </summary>
    Private Sub Dibujar(ByVal e As Graphics)
        e.Clear(Color.White)
        If PictureBox1.Visible Then
            ImprimeImagen(e, PictureBox1)
        End If
        If PictureBox2.Visible Then
            ImprimeImagen(e, PictureBox2)
        End If

        If PictureBox3.Visible Then
            ImprimeImagen(e, PictureBox3)
        End If

        If PictureBox4.Visible Then
            ImprimeImagen(e, PictureBox4)
        End If

        If PictureBox5.Visible Then
            ImprimeImagen(e, PictureBox5)
        End If

        If PictureBox6.Visible Then
            ImprimeImagen(e, PictureBox6)
        End If

        If PictureBox7.Visible Then
            ImprimeImagen(e, PictureBox7)
        End If

        If PictureBox8.Visible Then
            ImprimeImagen(e, PictureBox8)
        End If

        If PictureBox10.Visible Then
            ImprimeImagen(e, PictureBox10)
        End If

        If PictureBox11.Visible Then
            ImprimeImagen(e, PictureBox11)
        End If

        If PictureBox12.Visible Then
            ImprimeImagen(e, PictureBox12)
        End If

        If PictureBox13.Visible Then
            ImprimeImagen(e, PictureBox13)
        End If

    End Sub

    Private Sub AbreImagen(ByVal pic As PictureBox)
        Dim imagen As Image
        Try
            imagen = Image.FromFile(OpenFileDialog1.FileName)
        Catch ex As Exception
            ' An unreadable or non-image file is reported and the slot stays free.
            MsgBox("No se pudo abrir la imagen:" & vbCr & OpenFileDialog1.FileName, MsgBoxStyle.Exclamation, "Abrir")
            Exit Sub
        End Try
        ' A reused slot still holds the image it showed before it was removed; it is released here.
        If pic.Image IsNot Nothing Then pic.Image.Dispose()
        pic.Image = imagen
        ' The width follows the image's aspect ratio while the box's current height is kept. For
        ' an 800x600 image in a box 100 high, 800*100/600 = 133.33, which is stored as 133.
        pic.Width = (pic.Image.Width * pic.Height) / pic.Image.Height

        ' Raising the box places the new image above boxes already on the panel before it is
        ' shown.
        pic.BringToFront()
        pic.Visible = True

    End Sub

    Private Sub ImprimeImagen(ByVal e As Graphics, ByVal pic As PictureBox)
        ' Position and size are both multiplied by 3, so the printed layout keeps the on-screen
        ' arrangement, only larger. A 133x100 box at (10,20) is drawn at (30,60) with a size of
        ' 399x300 in the page's units.
        e.DrawImage(pic.Image, pic.Location.X * 3, pic.Location.Y * 3, pic.Width * 3, pic.Height * 3)
    End Sub

    Private Sub Imprime(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles pdHojas.PrintPage
        Dibujar(e.Graphics)
        ' Every visible image goes on this single page, and no further pages are requested.
        e.HasMorePages = False
    End Sub

    ''' <summary>
    ''' Pressing a box makes it pict, starts a drag and snaps the box's centre to the pointer at
    ''' once. The same four handlers repeat below for each image box and differ only in the box they
    ''' name.
    ''' </summary>
    Private Sub PictureBox1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseDown
        mover = True
        pict = PictureBox1
        MoverPicture(PictureBox1)
    End Sub

    Private Sub PictureBox1_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.MouseEnter
        ' Entering a box moves the handle onto it even without a click. Resizing therefore applies
        ' to the last box entered, which need not be the selected one.
        pictu = PictureBox1
        MostrarAjustador()
    End Sub

    Private Sub PictureBox1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseMove
        ' On each drag step the box is re-centred on the pointer, and the handle is moved back
        ' onto pictu's corner.
        If mover Then
            MoverPicture(PictureBox1)
            MostrarAjustador()
        End If
    End Sub


    Private Sub PictureBox1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseUp
        ' Releasing ends the drag; the box stays where the last move left it.
        mover = False
    End Sub

    Private Sub PictureBox2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox2.MouseDown
        mover = True
        pict = PictureBox2
        MoverPicture(PictureBox2)
    End Sub

    Private Sub PictureBox2_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.MouseEnter
        pictu = PictureBox2
        MostrarAjustador()
    End Sub

    Private Sub PictureBox2_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox2.MouseMove
        If mover Then
            MoverPicture(PictureBox2)
            MostrarAjustador()
        End If
    End Sub

    Private Sub PictureBox2_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox2.MouseUp
        mover = False
    End Sub

    Private Sub PictureBox3_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox3.MouseDown
        mover = True
        pict = PictureBox3
        MoverPicture(PictureBox3)
    End Sub

    Private Sub PictureBox3_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox3.MouseEnter
        pictu = PictureBox3
        MostrarAjustador()
    End Sub

    Private Sub PictureBox3_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox3.MouseMove
        If mover Then
            MoverPicture(PictureBox3)
            MostrarAjustador()
        End If
    End Sub

    Private Sub PictureBox3_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox3.MouseUp
        mover = False
    End Sub

    Private Sub PictureBox4_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox4.MouseDown
        mover = True
        pict = PictureBox4
        MoverPicture(PictureBox4)
    End Sub

    Private Sub PictureBox4_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox4.MouseEnter
        pictu = PictureBox4
        MostrarAjustador()
    End Sub

    Private Sub PictureBox4_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox4.MouseMove
        If mover Then
            MoverPicture(PictureBox4)
            MostrarAjustador()
        End If
    End Sub

    Private Sub PictureBox4_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox4.MouseUp
        mover = False
    End Sub

    Private Sub PictureBox5_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox5.MouseDown
        mover = True
        pict = PictureBox5
        MoverPicture(PictureBox5)
    End Sub

    Private Sub PictureBox5_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox5.MouseEnter
        pictu = PictureBox5
        MostrarAjustador()
    End Sub

    Private Sub PictureBox5_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox5.MouseMove
        If mover Then
            MoverPicture(PictureBox5)
            MostrarAjustador()
        End If
    End Sub

    Private Sub PictureBox5_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox5.MouseUp
        mover = False
    End Sub

    Private Sub PictureBox6_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox6.MouseDown
        mover = True
        pict = PictureBox6
        MoverPicture(PictureBox6)
    End Sub

    Private Sub PictureBox6_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox6.MouseEnter
        pictu = PictureBox6
        MostrarAjustador()
    End Sub

    Private Sub PictureBox6_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox6.MouseMove
        If mover Then
            MoverPicture(PictureBox6)
            MostrarAjustador()
        End If
    End Sub

    Private Sub PictureBox6_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox6.MouseUp
        mover = False
    End Sub

    Private Sub PictureBox7_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox7.MouseDown
        mover = True
        pict = PictureBox7
        MoverPicture(PictureBox7)
    End Sub

    Private Sub PictureBox7_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox7.MouseEnter
        pictu = PictureBox7
        MostrarAjustador()
    End Sub

    Private Sub PictureBox7_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox7.MouseMove
        If mover Then
            MoverPicture(PictureBox7)
            MostrarAjustador()
        End If
    End Sub

    Private Sub PictureBox7_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox7.MouseUp
        mover = False
    End Sub

    Private Sub PictureBox8_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox8.MouseDown
        mover = True
        pict = PictureBox8
        MoverPicture(PictureBox8)
    End Sub

    Private Sub PictureBox8_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox8.MouseEnter
        pictu = PictureBox8
        MostrarAjustador()
    End Sub

    Private Sub PictureBox8_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox8.MouseMove
        If mover Then
            MoverPicture(PictureBox8)
            MostrarAjustador()
        End If
    End Sub

    Private Sub PictureBox8_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox8.MouseUp
        mover = False
    End Sub

    Private Sub PictureBox10_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox10.MouseDown
        mover = True
        pict = PictureBox10
        MoverPicture(PictureBox10)
    End Sub

    Private Sub PictureBox10_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox10.MouseEnter
        pictu = PictureBox10
        MostrarAjustador()
    End Sub

    Private Sub PictureBox10_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox10.MouseMove
        If mover Then
            MoverPicture(PictureBox10)
            MostrarAjustador()
        End If
    End Sub

    Private Sub PictureBox10_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox10.MouseUp
        mover = False
    End Sub

    Private Sub PictureBox11_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox11.MouseDown
        mover = True
        pict = PictureBox11
        MoverPicture(PictureBox11)
    End Sub

    Private Sub PictureBox11_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox11.MouseEnter
        pictu = PictureBox11
        MostrarAjustador()
    End Sub

    Private Sub PictureBox11_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox11.MouseMove
        If mover Then
            MoverPicture(PictureBox11)
            MostrarAjustador()
        End If
    End Sub

    Private Sub PictureBox11_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox11.MouseUp
        mover = False
    End Sub

    Private Sub PictureBox12_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox12.MouseDown
        mover = True
        pict = PictureBox12
        MoverPicture(PictureBox12)
    End Sub

    Private Sub PictureBox12_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox12.MouseEnter
        pictu = PictureBox12
        MostrarAjustador()
    End Sub

    Private Sub PictureBox12_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox12.MouseMove
        If mover Then
            MoverPicture(PictureBox12)
            MostrarAjustador()
        End If
    End Sub

    Private Sub PictureBox12_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox12.MouseUp
        mover = False
    End Sub

    Private Sub PictureBox13_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox13.MouseDown
        mover = True
        pict = PictureBox13
        MoverPicture(PictureBox13)
    End Sub

    Private Sub PictureBox13_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox13.MouseEnter
        pictu = PictureBox13
        MostrarAjustador()
    End Sub

    Private Sub PictureBox13_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox13.MouseMove
        If mover Then
            MoverPicture(PictureBox13)
            MostrarAjustador()
        End If
    End Sub

    Private Sub PictureBox13_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox13.MouseUp
        mover = False
    End Sub

    Private Sub MoverPicture(ByVal pic As PictureBox)

        ' Half the box size is used as the offset, so the pointer ends up at the box's centre
        ' rather than at its top-left corner.
        Dim punt As New Point(pic.Width / 2, pic.Height / 2)

        pic.BringToFront()
        ' The handle is raised after the box so the box being dragged does not hide it.
        PictureBox9.BringToFront()

        ' The pointer is converted to form client coordinates, then Panel1's location and the
        ' half-size offset are subtracted. With a 100x80 box, Panel1 at (158,40) and the pointer
        ' at client (300,200), the box moves to (92,120).
        pic.Location = Me.PointToClient(MousePosition) - Panel1.Location - punt
        ' Refresh repaints the box at once instead of waiting for queued paint messages.
        pic.Refresh()
    End Sub

    Private Sub MostrarAjustador()
        ' The handle is centred on the bottom-right corner of the box the pointer last entered,
        ' so half of it lies over the box and the pointer reaches it without crossing the panel.
        Dim punto As New Point(PictureBox9.Width / 2, PictureBox9.Height / 2)
        PictureBox9.Location = New Point(pictu.Right, pictu.Bottom) - punto
        PictureBox9.BringToFront()
        PictureBox9.Visible = True
    End Sub

    Private Sub QuitarImagen()
        Try
            ' Removal only hides pict, which frees its slot for Button1_Click and drops it from
            ' Dibujar. The image itself stays attached to the box.
            pict.Visible = False
        Catch ex As Exception

        End Try
    End Sub

    Private Sub GirarImagen()
        Try
            ' The height is saved first because it is overwritten before the width is set.
            Dim altura As Integer = pict.Height
            ' Rotate90FlipNone turns the image 90 degrees clockwise in place. Swapping the box's
            ' width and height then keeps the box matching the image's new proportions, so a
            ' 133x100 box becomes 100x133.
            pict.Image.RotateFlip(RotateFlipType.Rotate90FlipNone)
            pict.Height = pict.Width
            pict.Width = altura
            pict.Refresh()

        Catch ex As Exception

        End Try
    End Sub



    Private Sub Form1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove

    End Sub

    Private Sub QuitarToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles QuitarToolStripMenuItem.Click
        ' The menu items and Button3/Button4 call the same routines, so both act on whichever box
        ' is currently in pict.
        QuitarImagen()
    End Sub

    Private Sub GirarToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GirarToolStripMenuItem.Click
        GirarImagen()
    End Sub

    Private Sub PictureBox9_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox9.MouseDown
        ' Pressing the handle ends any drag. It makes the box the handle is attached to the target
        ' of the resize, and of later rotate or remove commands.
        mover = False
        redi = True
        pict = pictu
        Redimensionar()
    End Sub

    Private Sub PictureBox9_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox9.MouseEnter
        PictureBox9.Visible = True
    End Sub

    Private Sub Panel1_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel1.MouseEnter
        ' Moving onto bare panel hides the handle; it reappears when a box is entered.
        PictureBox9.Visible = False
    End Sub

    Private Sub PictureBox9_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox9.MouseMove
        ' This runs on every pointer move over the handle, but Redimensionar acts only after the
        ' button was pressed on the handle.
        Redimensionar()
    End Sub

    Private Sub Redimensionar()

        If redi = True Then
            Dim anchoAnterior As Integer = pict.Width
            ' The new width is the pointer's client X minus the panel's X and the box's X, so the
            ' box ends at the pointer. For example, with the panel at 158, the box at 28 and the
            ' pointer at client X 286, the width is 100. The designer MinimumSize of 30 clamps
            ' anything smaller.
            pict.Width = Me.PointToClient(MousePosition).X - Panel1.Location.X - pict.Location.X
            ' The height is scaled by the same factor as the width so the proportions hold, using
            ' the width from before the change. Going from width 133 to 100 with a height of 100
            ' gives 100*100/133 = 75.19, stored as 75.
            pict.Height = (pict.Height * pict.Width) / anchoAnterior
            pict.Refresh()
            Dim punto As New Point(PictureBox9.Width / 2, PictureBox9.Height / 2)
            PictureBox9.BringToFront()
            ' The handle is centred on the pointer rather than on the box corner, so it keeps
            ' tracking the pointer even when the box's width stops changing.
            PictureBox9.Location = Me.PointToClient(MousePosition) - Panel1.Location - punto

            ' Both labels show a size in pixels divided by 13.33, with at most two decimals. A
            ' height of 200 reads 15, and a height of 75 reads 5.63.
            Label1.Text = (pict.Height / 13.33).ToString("0.##")
            Label2.Text = (pict.Width / 13.33).ToString("0.##")


        End If
    End Sub

    Private Sub PictureBox9_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox9.MouseUp
        redi = False
        ' On release, the width is recomputed from the image's aspect ratio and the final height.
        ' This removes the drift that rounding adds on each resize step. For an 800x600 image with
        ' a final height of 75, the width becomes 800*75/600 = 100.
        pict.Width = (pict.Image.Width * pict.Height) / pict.Image.Height

        ' The labels are rewritten after the width correction so they match the box's final size.
        Label1.Text = (pict.Height / 13.33).ToString("0.##")
        Label2.Text = (pict.Width / 13.33).ToString("0.##")

    End Sub

    Private Sub Label3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label3.Click
        ' Label3 and Label4 show the same about message.
        MsgBox("QuameRa v1.0" & vbCr & "Autor: Pedro Gómez", MsgBoxStyle.Information, "Acerca de...")
    End Sub

    Private Sub Label4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label4.Click
        MsgBox("QuameRa v1.0" & vbCr & "Autor: Pedro Gómez", MsgBoxStyle.Information, "Acerca de...")
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' Button4 rotates, and Button3 below removes, the current pict, exactly as the matching
        ' menu items do.
        GirarImagen()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        QuitarImagen()
    End Sub
End Class
