''' <summary>
''' One test for each job of the program, through the forms that My.Application started. Each
''' test puts back the settings it changed, so that the start's own settings stay in place. No
''' test closes Form2: its Disposed handler ends the process.
''' </summary>
Public Class JobTests

    Private Shared ReadOnly Face As Color = Color.FromArgb(200, 50, 50)

    <Fact>
    Public Sub StartShowsMenuWithPreviewAboveAndMenuArt()
        ' Two timer ticks pass before any pixel is read, so the preview has drawn its art by then.
        Program.WaitForTicks()
        Program.Run(Sub()
                        Dim preview As Form2 = Forms.Form2
                        Assert.True(Forms.Form1.Visible)
                        Assert.True(preview.Visible)
                        Assert.Equal(New Point(Forms.Form1.Left, Forms.Form1.Top - 271), preview.Location)
                        Assert.Equal(Color.DimGray, preview.BackColor)
                        Assert.True(preview.PictureBox6.Visible AndAlso preview.Label6.Visible)
                        Assert.True(preview.PictureBox12.Visible)
                        Assert.Equal(New Point(15, 210), preview.PictureBox12.Location)
                        ' Each image check compares a pixel read from the screen with the same
                        ' pixel of the resource the form should show.
                        Assert.Equal(Resources.BattleMenu_.GetPixel(10, 10), Program.ScreenColor(preview.PictureBox8, 10, 10))
                        Assert.Equal(Resources.SelectedChara.GetPixel(1, 1), Program.ScreenColor(preview.PictureBox12, 1, 1))
                    End Sub)
    End Sub

    <Theory>
    <InlineData(0, "DimGray")>
    <InlineData(1, "White")>
    <InlineData(2, "Black")>
    <InlineData(3, "DarkGreen")>
    <InlineData(4, "DarkRed")>
    <InlineData(5, "DarkBlue")>
    Public Sub BackgroundColourFollowsComboBox1(ByVal index As Integer, ByVal colour As String)
        ' Run invokes the step on the program's own thread, so the assignments below raise the
        ' combo box handlers there, and the handlers finish before the asserts read the results.
        Program.Run(Sub()
                        ' The index is saved and put back at the end, so the next test sees the
                        ' start's own colour.
                        Dim before As Integer = Forms.Form1.ComboBox1.SelectedIndex
                        Forms.Form1.ComboBox1.SelectedIndex = index
                        Assert.Equal(Color.FromName(colour), Forms.Form2.BackColor)
                        Forms.Form1.ComboBox1.SelectedIndex = before
                    End Sub)
    End Sub

    <Fact>
    Public Sub BackgroundImageLoadsOnPreviewClickAndGoesWhenUnchecked()
        Dim path As String = Program.WriteImage(Face)
        Program.Run(Sub()
                        Forms.Form1.OpenFileDialog2.FileName = path
                        Forms.Form1.CheckBox1.Checked = True
                        Assert.True(Forms.Form1.Button_BGRoad.Enabled)
                        ' ClickOn raises the preview's Click event. With the box checked and a
                        ' file name set, that click is what loads the background image.
                        Program.ClickOn(Forms.Form2)
                        Assert.NotNull(Forms.Form2.BackgroundImage)
                    End Sub)
        ' The sleep happens outside Run, so the program's thread is free to repaint before the
        ' screen is read.
        Threading.Thread.Sleep(300)
        ' The image is stretched, so its right half covers the right half of the preview.
        Assert.Equal(Face.ToArgb(), Program.Run(Function() Program.ScreenColor(Forms.Form2, 300, 120)).ToArgb())
        Program.Run(Sub()
                        Forms.Form1.CheckBox1.Checked = False
                        Assert.Null(Forms.Form2.BackgroundImage)
                        Assert.False(Forms.Form1.Button_BGRoad.Enabled)
                        ' Clearing the name stops the picked file from leaking into the next test,
                        ' which needs an empty name for its second case.
                        Forms.Form1.OpenFileDialog2.FileName = ""
                    End Sub)
    End Sub

    <Fact>
    Public Sub PreviewClickLoadsNothingUnlessCheckedWithAPickedFile()
        Dim path As String = Program.WriteImage(Face)
        Program.Run(Sub()
                        Forms.Form1.OpenFileDialog2.FileName = path
                        Program.ClickOn(Forms.Form2)
                        Assert.Null(Forms.Form2.BackgroundImage)
                        Forms.Form1.OpenFileDialog2.FileName = ""
                        Forms.Form1.CheckBox1.Checked = True
                        Program.ClickOn(Forms.Form2)
                        Assert.Null(Forms.Form2.BackgroundImage)
                        Forms.Form1.CheckBox1.Checked = False
                    End Sub)
    End Sub

    <Fact>
    Public Sub FaceIsDrawnWithPureBlueShowingThrough()
        ' Setting LoadPic3 alone is enough: the timer draws the slot from it on a later tick, so
        ' the test waits before reading pixels.
        Module1.LoadPic3 = Program.WriteImage(Face)
        Program.WaitForTicks()
        Program.Run(Sub()
                        Dim slot As PictureBox = Forms.Form2.PictureBox3
                        ' WriteImage makes x 26 to 51 Face and x 0 to 25 pure blue. So x 40 must
                        ' show Face, and x 10 must show the form's back colour through the blue.
                        Assert.Equal(Face.ToArgb(), Program.ScreenColor(slot, 40, 10).ToArgb())
                        Assert.Equal(Forms.Form2.BackColor.ToArgb(), Program.ScreenColor(slot, 10, 10).ToArgb())
                    End Sub)
        Module1.LoadPic3 = Nothing
    End Sub

    <Fact>
    Public Sub LoadButtonsSetTheirSlotsEvenToTheSameFileAndCancelSetsNone()
        ' A png name keeps the file out of the dialog's list, which at first shows only bmp files.
        Dim path As String = IO.Path.Combine(IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString())).FullName, "face.png")
        ' The file moves into a fresh folder of its own, which holds no bmp file for the dialog to
        ' list.
        IO.File.Move(Program.WriteImage(Face), path)
        Program.Run(Sub()
                        ' PickFile starts a timer before the click opens the modal dialog. The
                        ' timer then fires inside the dialog's message loop and answers it, and
                        ' only then does the click return.
                        Program.PickFile(path)
                        Program.ClickOn(Forms.Form1.button1)
                        Program.PickFile(path)
                        Program.ClickOn(Forms.Form1.Button4)
                        Program.PickFile(Nothing)
                        Program.ClickOn(Forms.Form1.Button2)
                    End Sub)
        Program.WaitForTicks()
        Program.Run(Sub()
                        Assert.Equal(Face.ToArgb(), Program.ScreenColor(Forms.Form2.PictureBox1, 40, 10).ToArgb())
                        Assert.Equal(Face.ToArgb(), Program.ScreenColor(Forms.Form2.PictureBox4, 40, 10).ToArgb())
                        Assert.Equal(Forms.Form2.BackColor.ToArgb(), Program.ScreenColor(Forms.Form2.PictureBox2, 40, 10).ToArgb())
                        Forms.Form1.OpenFileDialog1.FileName = ""
                    End Sub)
        ' These two fields are cleared so the faces set by button1 and Button4 do not carry into
        ' later tests.
        Module1.LoadPic1 = Nothing
        Module1.LoadPic4 = Nothing
    End Sub

    <Fact>
    Public Sub IconsAreDrawnOverFacesOnlyWhileCheckBox2IsChecked()
        Module1.LoadPic2 = Program.WriteImage(Face)
        Program.WaitForTicks()
        Program.Run(Sub()
                        Dim slot As PictureBox = Forms.Form2.PictureBox2
                        ' At the start CheckBox2 is checked, so the AC icon covers (6,41) in the
                        ' blue half and the HP icon covers (44,34) in the Face half.
                        Assert.Equal(Resources.AC.GetPixel(1, 1), Program.ScreenColor(slot, 6, 41))
                        Assert.Equal(Resources.HP.GetPixel(1, 1), Program.ScreenColor(slot, 44, 34))
                        Forms.Form1.CheckBox2.Checked = False
                    End Sub)
        ' The redraw without icons comes only on a timer tick, so the test waits again before
        ' reading.
        Program.WaitForTicks()
        Program.Run(Sub()
                        Dim slot As PictureBox = Forms.Form2.PictureBox2
                        ' With the icons gone, (6,41) falls back to the blue half and shows the
                        ' back colour, while (44,34) shows Face.
                        Assert.Equal(Forms.Form2.BackColor.ToArgb(), Program.ScreenColor(slot, 6, 41).ToArgb())
                        Assert.Equal(Face.ToArgb(), Program.ScreenColor(slot, 44, 34).ToArgb())
                        Forms.Form1.CheckBox2.Checked = True
                    End Sub)
        Module1.LoadPic2 = Nothing
    End Sub

    <Theory>
    <InlineData(0)>
    <InlineData(1)>
    <InlineData(2)>
    <InlineData(3)>
    <InlineData(4)>
    <InlineData(5)>
    Public Sub PartySizeShowsThatManySlots(ByVal index As Integer)
        Program.Run(Sub()
                        Dim preview As Form2 = Forms.Form2
                        ' Both arrays are in slot order, so element n of each belongs to member n.
                        Dim faces As Control() = {preview.PictureBox1, preview.PictureBox2, preview.PictureBox3, preview.PictureBox4, preview.PictureBox5, preview.PictureBox6}
                        Dim bars As Control() = {preview.Label1, preview.Label2, preview.Label3, preview.Label4, preview.Label5, preview.Label6}
                        Dim before As Integer = Forms.Form1.ComboBox2.SelectedIndex
                        Forms.Form1.ComboBox2.SelectedIndex = index
                        For slot As Integer = 0 To 5
                            ' Index n shows slots 0 to n. For example, index 2 shows slots 0, 1
                            ' and 2 and hides slots 3, 4 and 5.
                            Assert.Equal(slot <= index, faces(slot).Visible)
                            Assert.Equal(slot <= index, bars(slot).Visible)
                        Next
                        Forms.Form1.ComboBox2.SelectedIndex = before
                    End Sub)
    End Sub

    <Fact>
    Public Sub NameAppearsInNameLabel()
        Program.Run(Sub()
                        Forms.Form1.TextBox1.Text = "ヨシュア"
                        ' The label follows the text box at once, with no tick to wait for.
                        Assert.Equal("ヨシュア", Forms.Form2.Label7.Text)
                        Forms.Form1.TextBox1.Text = ""
                    End Sub)
    End Sub

    <Fact>
    Public Sub WindowDisplayHidesAndShowsWindowParts()
        Program.Run(Sub()
                        Dim preview As Form2 = Forms.Form2
                        Dim parts As Control() = {preview.Label7, preview.PictureBox7, preview.PictureBox8, preview.PictureBox9, preview.PictureBox10}
                        ' One check box hides or shows the name label and all four window pictures
                        ' together.
                        Forms.Form1.CheckBox4.Checked = False
                        Assert.All(parts, Sub(part) Assert.False(part.Visible))
                        Forms.Form1.CheckBox4.Checked = True
                        Assert.All(parts, Sub(part) Assert.True(part.Visible))
                    End Sub)
    End Sub

    <Fact>
    Public Sub SelectionFrameHidesAndMovesToMember()
        Program.Run(Sub()
                        Dim frame As PictureBox = Forms.Form2.PictureBox12
                        Dim before As Integer = Forms.Form1.ComboBox3.SelectedIndex
                        Forms.Form1.CheckBox3.Checked = False
                        Assert.False(frame.Visible)
                        Forms.Form1.CheckBox3.Checked = True
                        Assert.True(frame.Visible)
                        Forms.Form1.ComboBox3.SelectedIndex = 2
                        ' With ComboBox3 at index 2, the frame stays at y 210 and moves right to x
                        ' 167.
                        Assert.Equal(New Point(167, 210), frame.Location)
                        Forms.Form1.ComboBox3.SelectedIndex = before
                    End Sub)
    End Sub

    <Fact>
    Public Sub PreviewFollowsMenuAndBothKeepTheirSizes()
        Program.Run(Sub()
                        Dim menu As Form1 = Forms.Form1
                        Dim preview As Form2 = Forms.Form2
                        menu.Location = New Point(100, 400)
                        Assert.Equal(New Point(100, 129), preview.Location)
                        ' Each form keeps its own fixed size: asking for 300 by 300 leaves the
                        ' menu at 480 by 130 and the preview at 480 by 272.
                        menu.Size = New Size(300, 300)
                        Assert.Equal(New Size(480, 130), menu.Size)
                        preview.Size = New Size(300, 300)
                        Assert.Equal(New Size(480, 272), preview.Size)
                    End Sub)
    End Sub
End Class
