''' <summary>
''' Draws a battle screen in a 480 by 272 window placed just above Form1, and reads its settings
''' from Form1's controls. On load it paints the menu art once. After that, Timer1 redraws the menu,
''' the selected-character art and up to six face images on every tick, adding AC and HP badges when
''' Form1.CheckBox2 is ticked. Each sprite has its Color.Blue pixels made transparent before it is
''' drawn, so the box behind shows through there. Clicking the form swaps its background for the
''' image chosen in Form1.OpenFileDialog2, and disposing the form ends the whole program.
''' </summary>
Public Class Form2

    Private Sub Form2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Click
        ' The click does nothing unless Form1.CheckBox1 is ticked.
        If Form1.CheckBox1.Checked = True Then
            ' VB compares a Nothing string as equal to an empty one, so this skips both an unset
            ' and an empty FileName.
            If Form1.OpenFileDialog2.FileName <> Nothing Then
                ' Image.FromFile keeps the chosen file open for as long as the image is in use, so
                ' the image it replaces is disposed.
                Dim replaced As Image = Me.BackgroundImage
                Me.BackgroundImage = Image.FromFile(Form1.OpenFileDialog2.FileName)
                ' The old image is disposed only after the new one is assigned, so the form never
                ' holds a disposed image.
                If replaced IsNot Nothing Then replaced.Dispose()
            End If
        End If
    End Sub

    Private Sub Form2_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.SetStyle(ControlStyles.SupportsTransparentBackColor, True)

        ' The form's bottom edge overlaps Form1's top edge by one pixel: with Form1 at Y = 300 and
        ' a height of 272, Y becomes 29 and the bottom edge falls at 301.
        Me.Location = New Point(Form1.Location.X, Form1.Location.Y - Me.Size.Height + 1)

        Dim bmp As Bitmap = New Bitmap(My.Resources.BattleMenu_)
        bmp.MakeTransparent(Color.Blue)

        ' This draws the same menu art that each Timer1 tick draws again.
        Dim g As Graphics = PictureBox8.CreateGraphics

        g.DrawImage(bmp, 0, 0)

        g.Dispose()

        bmp.Dispose()

    End Sub

    ''' <summary>
    ''' End stops the whole application, so closing this window also closes Form1.
    ''' </summary>
    Private Sub Form2_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        End
    End Sub

    Private Sub Form2_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        ' Any resize is undone at once. Setting Size raises SizeChanged again, but the size then
        ' already matches, so the handler does not loop.
        Me.Size = New Point(480, 272)
    End Sub

    ''' <summary>
    ''' Loads a face as a 32-bit ARGB copy. Under Mono, MakeTransparent turns the key colour of a
    ''' 24-bit image, such as a bmp or jpg, opaque white instead of clear; on the copy it works.
    ''' </summary>
    Private Shared Function LoadFace(ByVal path As String) As Bitmap
        ' Bitmap(path) holds the file open until it is disposed. The Using block disposes it even
        ' though Return sits inside, so only the copy survives, and the caller owns and must
        ' dispose that copy.
        Using loaded As New Bitmap(path)
            Return New Bitmap(loaded)
        End Using
    End Function

    ''' <summary>
    ''' Drawing made through CreateGraphics is not kept by the control, so any repaint of a box
    ''' erases it until the next tick redraws it. A fresh bitmap and Graphics are made for each draw
    ''' and disposed right after it.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        Dim bmp As Bitmap = New Bitmap(My.Resources.BattleMenu_)
        bmp.MakeTransparent(Color.Blue)
        Dim g As Graphics = PictureBox8.CreateGraphics
        g.DrawImage(bmp, 0, 0)
        g.Dispose()
        bmp.Dispose()

        ' SelectedChara is drawn at the top-left of PictureBox12 whatever the slots below hold.
        Dim bmp2 As Bitmap = New Bitmap(My.Resources.SelectedChara)
        bmp2.MakeTransparent(Color.Blue)
        Dim g2 As Graphics = PictureBox12.CreateGraphics
        g2.DrawImage(bmp2, 0, 0)
        g2.Dispose()
        bmp2.Dispose()

        ' Each slot N pairs LoadPicN with PictureBoxN. A slot with no path draws nothing. The face
        ' is drawn first so that the badges drawn after it land on top.
        If LoadPic1 <> "" Then
            ' MakeTransparent is applied to this 32-bit copy rather than to the loaded file image.
            Dim bmp1C As Bitmap = LoadFace(LoadPic1)
            bmp1C.MakeTransparent(Color.Blue)

            Dim g1C As Graphics = PictureBox1.CreateGraphics

            g1C.DrawImage(bmp1C, 0, 0)

            g1C.Dispose()

            bmp1C.Dispose()

            ' The badge overlay is decided by Form1.CheckBox2 on every tick, so ticking or
            ' clearing it takes effect at the next tick.
            If Form1.CheckBox2.Checked = True Then

                ' AC goes at (5, 40) and HP at (43, 33) in the box's own coordinates, the same
                ' offsets in all six slots.
                Dim bmp1AC As Bitmap = New Bitmap(My.Resources.AC)
                bmp1AC.MakeTransparent(Color.Blue)

                Dim g1AC As Graphics = PictureBox1.CreateGraphics

                g1AC.DrawImage(bmp1AC, 5, 40)

                g1AC.Dispose()

                bmp1AC.Dispose()

                Dim bmp1HP As Bitmap = New Bitmap(My.Resources.HP)
                bmp1HP.MakeTransparent(Color.Blue)

                Dim g1HP As Graphics = PictureBox1.CreateGraphics

                g1HP.DrawImage(bmp1HP, 43, 33)

                g1HP.Dispose()

                bmp1HP.Dispose()

            End If

        End If

        ' Slots 2 to 6 repeat slot 1 with their own path and box.
        If LoadPic2 <> "" Then
            Dim bmp2C As Bitmap = LoadFace(LoadPic2)
            bmp2C.MakeTransparent(Color.Blue)

            Dim g2C As Graphics = PictureBox2.CreateGraphics

            g2C.DrawImage(bmp2C, 0, 0)

            g2C.Dispose()

            bmp2C.Dispose()

            If Form1.CheckBox2.Checked = True Then

                Dim bmp2AC As Bitmap = New Bitmap(My.Resources.AC)
                bmp2AC.MakeTransparent(Color.Blue)

                Dim g2AC As Graphics = PictureBox2.CreateGraphics

                g2AC.DrawImage(bmp2AC, 5, 40)

                g2AC.Dispose()

                bmp2AC.Dispose()

                Dim bmp2HP As Bitmap = New Bitmap(My.Resources.HP)
                bmp2HP.MakeTransparent(Color.Blue)

                Dim g2HP As Graphics = PictureBox2.CreateGraphics

                g2HP.DrawImage(bmp2HP, 43, 33)

                g2HP.Dispose()

                bmp2HP.Dispose()

            End If

        End If

        If LoadPic3 <> "" Then
            Dim bmp3C As Bitmap = LoadFace(LoadPic3)
            bmp3C.MakeTransparent(Color.Blue)

            Dim g3C As Graphics = PictureBox3.CreateGraphics

            g3C.DrawImage(bmp3C, 0, 0)

            g3C.Dispose()

            bmp3C.Dispose()

            If Form1.CheckBox2.Checked = True Then

                Dim bmp3AC As Bitmap = New Bitmap(My.Resources.AC)
                bmp3AC.MakeTransparent(Color.Blue)

                Dim g3AC As Graphics = PictureBox3.CreateGraphics

                g3AC.DrawImage(bmp3AC, 5, 40)

                g3AC.Dispose()

                bmp3AC.Dispose()

                Dim bmp3HP As Bitmap = New Bitmap(My.Resources.HP)
                bmp3HP.MakeTransparent(Color.Blue)

                Dim g3HP As Graphics = PictureBox3.CreateGraphics

                g3HP.DrawImage(bmp3HP, 43, 33)

                g3HP.Dispose()

                bmp3HP.Dispose()

            End If

        End If

        If LoadPic4 <> "" Then
            Dim bmp4C As Bitmap = LoadFace(LoadPic4)
            bmp4C.MakeTransparent(Color.Blue)

            Dim g4C As Graphics = PictureBox4.CreateGraphics

            g4C.DrawImage(bmp4C, 0, 0)

            g4C.Dispose()

            bmp4C.Dispose()

            If Form1.CheckBox2.Checked = True Then

                Dim bmp4AC As Bitmap = New Bitmap(My.Resources.AC)
                bmp4AC.MakeTransparent(Color.Blue)

                Dim g4AC As Graphics = PictureBox4.CreateGraphics

                g4AC.DrawImage(bmp4AC, 5, 40)

                g4AC.Dispose()

                bmp4AC.Dispose()

                Dim bmp4HP As Bitmap = New Bitmap(My.Resources.HP)
                bmp4HP.MakeTransparent(Color.Blue)

                Dim g4HP As Graphics = PictureBox4.CreateGraphics

                g4HP.DrawImage(bmp4HP, 43, 33)

                g4HP.Dispose()

                bmp4HP.Dispose()

            End If

        End If

        If LoadPic5 <> "" Then
            Dim bmp5C As Bitmap = LoadFace(LoadPic5)
            bmp5C.MakeTransparent(Color.Blue)

            Dim g5C As Graphics = PictureBox5.CreateGraphics

            g5C.DrawImage(bmp5C, 0, 0)

            g5C.Dispose()

            bmp5C.Dispose()

            If Form1.CheckBox2.Checked = True Then

                Dim bmp5AC As Bitmap = New Bitmap(My.Resources.AC)
                bmp5AC.MakeTransparent(Color.Blue)

                Dim g5AC As Graphics = PictureBox5.CreateGraphics

                g5AC.DrawImage(bmp5AC, 5, 40)

                g5AC.Dispose()

                bmp5AC.Dispose()

                Dim bmp5HP As Bitmap = New Bitmap(My.Resources.HP)
                bmp5HP.MakeTransparent(Color.Blue)

                Dim g5HP As Graphics = PictureBox5.CreateGraphics

                g5HP.DrawImage(bmp5HP, 43, 33)

                g5HP.Dispose()

                bmp5HP.Dispose()

            End If

        End If

        If LoadPic6 <> "" Then
            Dim bmp6C As Bitmap = LoadFace(LoadPic6)
            bmp6C.MakeTransparent(Color.Blue)

            Dim g6C As Graphics = PictureBox6.CreateGraphics

            g6C.DrawImage(bmp6C, 0, 0)

            g6C.Dispose()

            bmp6C.Dispose()

            If Form1.CheckBox2.Checked = True Then

                Dim bmp6AC As Bitmap = New Bitmap(My.Resources.AC)
                bmp6AC.MakeTransparent(Color.Blue)

                Dim g6AC As Graphics = PictureBox6.CreateGraphics

                g6AC.DrawImage(bmp6AC, 5, 40)

                g6AC.Dispose()

                bmp6AC.Dispose()

                Dim bmp6HP As Bitmap = New Bitmap(My.Resources.HP)
                bmp6HP.MakeTransparent(Color.Blue)

                Dim g6HP As Graphics = PictureBox6.CreateGraphics

                g6HP.DrawImage(bmp6HP, 43, 33)

                g6HP.Dispose()

                bmp6HP.Dispose()

            End If

        End If

    End Sub
End Class
