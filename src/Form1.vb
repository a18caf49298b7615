''' <summary>
''' Drives a second window, Form2, from this control panel. Every handler here writes straight into
''' Form2's controls: its back colour and background image, which of six label and picture slots are
''' shown, a caption, and the position and visibility of extra pictures. Form1 also keeps its own
''' geometry tied to Form2, staying docked under it and matching its width. The three combo box
''' indices set in Load run their change handlers, so Form2 starts out configured. The six slot
''' buttons share one file dialog and store picked paths in LoadPic1 to LoadPic6 without opening the
''' files.
''' </summary>
Public Class Form1

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Form2 is used through its default instance, so the window shown here is the same one
        ' every later handler changes.
        Form2.Show()
        ' Each assignment that changes an index runs that combo box's SelectedIndexChanged
        ' handler, so Form2's colour, visible slots and marker position are set before the user
        ' touches anything; ComboBox2 index 5 shows slots 2 to 6.
        ComboBox1.SelectedIndex = 0
        ComboBox2.SelectedIndex = 5
        ComboBox3.SelectedIndex = 0
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' Indices 0 to 5 each map to one colour; any other index leaves Form2's colour as it was.
        If ComboBox1.SelectedIndex = 0 Then
            Form2.BackColor = Color.DimGray
        ElseIf ComboBox1.SelectedIndex = 1 Then
            Form2.BackColor = Color.White
        ElseIf ComboBox1.SelectedIndex = 2 Then
            Form2.BackColor = Color.Black
        ElseIf ComboBox1.SelectedIndex = 3 Then
            Form2.BackColor = Color.DarkGreen
        ElseIf ComboBox1.SelectedIndex = 4 Then
            Form2.BackColor = Color.DarkRed
        ElseIf ComboBox1.SelectedIndex = 5 Then
            Form2.BackColor = Color.DarkBlue
        End If
    End Sub

    Private Sub Button_BGRoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_BGRoad.Click
        ' Nothing happens unless CheckBox1 is ticked, the same condition under which
        ' CheckBox1_CheckedChanged enables this button.
        If CheckBox1.Checked = True Then
            ' The old background is disposed, which releases its file, and dropped before the
            ' dialog opens, so it is gone even if no file is loaded.
            If Form2.BackgroundImage IsNot Nothing Then Form2.BackgroundImage.Dispose()
            Form2.BackgroundImage = Nothing
            OpenFileDialog2.ShowDialog()
            ' The load depends on FileName being non-empty, not on the result returned by
            ' ShowDialog.
            If OpenFileDialog2.FileName <> "" Then
                With OpenFileDialog2
                    Form2.BackgroundImage = Image.FromFile(.FileName)
                End With
            End If
        End If
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' Unchecking drops the background reference without disposing it and disables the load
        ' button; checking only re-enables the button, so Form2 stays plain until a file is
        ' loaded.
        If CheckBox1.Checked = False Then
            Form2.BackgroundImage = Nothing
            Button_BGRoad.Enabled = False
        Else
            Button_BGRoad.Enabled = True
        End If
    End Sub

    Private Sub Button_BGClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Only the reference is dropped; the image object is not disposed here.
        Form2.BackgroundImage = Nothing
    End Sub

    Private Sub Form1_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LocationChanged
        ' Keeps Form2 directly above this window, overlapping by one pixel. With this form at Y
        ' 500 and Form2 272 high, Form2 goes to Y 229.
        Form2.Location = New Point(Me.Location.X, Me.Location.Y - Form2.Size.Height + 1)
    End Sub

    Private Sub Form1_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        ' Any resize snaps this form back to Form2's width and a fixed height of 130 pixels, so
        ' the user cannot change its size; with Form2 400 wide the result is 400 by 130.
        Me.Size = New Point(Form2.Size.Width, 130)
    End Sub

    Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged
        ' The blocks run in order, and each one shows its own slot and hides every slot above it,
        ' so the last block that applies decides the top visible slot. Index 3 shows slots 2, 3
        ' and 4 and leaves 5 and 6 hidden.
        If ComboBox2.SelectedIndex > 0 Then
            Form2.Label2.Visible = True
            Form2.PictureBox2.Visible = True
            Form2.Label3.Visible = False
            Form2.PictureBox3.Visible = False
            Form2.Label4.Visible = False
            Form2.PictureBox4.Visible = False
            Form2.Label5.Visible = False
            Form2.PictureBox5.Visible = False
            Form2.Label6.Visible = False
            Form2.PictureBox6.Visible = False
        Else
            ' Only index 0 makes slot 1 visible, and no branch here hides it, so it keeps its
            ' state when a higher index is chosen.
            Form2.Label1.Visible = True
            Form2.PictureBox1.Visible = True
            Form2.Label2.Visible = False
            Form2.PictureBox2.Visible = False
            Form2.Label3.Visible = False
            Form2.PictureBox3.Visible = False
            Form2.Label4.Visible = False
            Form2.PictureBox4.Visible = False
            Form2.Label5.Visible = False
            Form2.PictureBox5.Visible = False
            Form2.Label6.Visible = False
            Form2.PictureBox6.Visible = False
        End If
        If ComboBox2.SelectedIndex > 1 Then
            Form2.Label3.Visible = True
            Form2.PictureBox3.Visible = True
            Form2.Label4.Visible = False
            Form2.PictureBox4.Visible = False
            Form2.Label5.Visible = False
            Form2.PictureBox5.Visible = False
            Form2.Label6.Visible = False
            Form2.PictureBox6.Visible = False
        End If
        If ComboBox2.SelectedIndex > 2 Then
            Form2.Label4.Visible = True
            Form2.PictureBox4.Visible = True
            Form2.Label5.Visible = False
            Form2.PictureBox5.Visible = False
            Form2.Label6.Visible = False
            Form2.PictureBox6.Visible = False
        End If
        If ComboBox2.SelectedIndex > 3 Then
            Form2.Label5.Visible = True
            Form2.PictureBox5.Visible = True
            Form2.Label6.Visible = False
            Form2.PictureBox6.Visible = False
        End If
        ' Slot 6 has no slot above it to hide, so index 5 leaves slots 2 through 6 all visible.
        If ComboBox2.SelectedIndex > 4 Then
            Form2.PictureBox6.Visible = True
            Form2.Label6.Visible = True
        End If
    End Sub

    Private Sub button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles button1.Click
        ' The dialog is shared by all six buttons. A cancel leaves FileName unchanged, equal to
        ' BeforeLoad, so LoadPic1 is not set. A pick clears BeforeLoad, so even the file last picked
        ' by another button is set.
        BeforeLoad = OpenFileDialog1.FileName
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then BeforeLoad = Nothing
        ' The slot's picture is cleared whether or not a file is picked, and the path is only
        ' stored in LoadPic1; the file is not opened here.
        Form2.PictureBox1.Image = Nothing
        If OpenFileDialog1.FileName <> BeforeLoad Then
            LoadPic1 = OpenFileDialog1.FileName
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Button2 to Button6 repeat button1's steps for slots 2 to 6, each clearing its own
        ' picture box and writing its own LoadPic field.
        BeforeLoad = OpenFileDialog1.FileName
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then BeforeLoad = Nothing
        Form2.PictureBox2.Image = Nothing
        If OpenFileDialog1.FileName <> BeforeLoad Then
            LoadPic2 = OpenFileDialog1.FileName
        End If
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        BeforeLoad = OpenFileDialog1.FileName
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then BeforeLoad = Nothing
        Form2.PictureBox3.Image = Nothing
        If OpenFileDialog1.FileName <> BeforeLoad Then
            LoadPic3 = OpenFileDialog1.FileName
        End If
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        BeforeLoad = OpenFileDialog1.FileName
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then BeforeLoad = Nothing
        Form2.PictureBox4.Image = Nothing
        If OpenFileDialog1.FileName <> BeforeLoad Then
            LoadPic4 = OpenFileDialog1.FileName
        End If
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        BeforeLoad = OpenFileDialog1.FileName
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then BeforeLoad = Nothing
        Form2.PictureBox5.Image = Nothing
        If OpenFileDialog1.FileName <> BeforeLoad Then
            LoadPic5 = OpenFileDialog1.FileName
        End If
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        BeforeLoad = OpenFileDialog1.FileName
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then BeforeLoad = Nothing
        Form2.PictureBox6.Image = Nothing
        If OpenFileDialog1.FileName <> BeforeLoad Then
            LoadPic6 = OpenFileDialog1.FileName
        End If
    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        ' Checking or unchecking CheckBox2 empties all six slot pictures; the stored LoadPic paths
        ' are not changed.
        Form2.PictureBox1.Image = Nothing
        Form2.PictureBox2.Image = Nothing
        Form2.PictureBox3.Image = Nothing
        Form2.PictureBox4.Image = Nothing
        Form2.PictureBox5.Image = Nothing
        Form2.PictureBox6.Image = Nothing
    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        ' Label7 mirrors the text box on every change, including while it is hidden by CheckBox4.
        Form2.Label7.Text = TextBox1.Text
    End Sub

    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        If CheckBox3.Checked = True Then
            ' PictureBox12 is the picture that ComboBox3 moves; its visibility follows this box
            ' alone.
            Form2.PictureBox12.Visible = True
        Else
            Form2.PictureBox12.Visible = False
        End If
    End Sub

    Private Sub CheckBox4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox4.CheckedChanged
        ' Label7 and PictureBox7 to PictureBox10 are always shown and hidden together as one
        ' group.
        If CheckBox4.Checked = True Then
            Form2.Label7.Visible = True
            Form2.PictureBox7.Visible = True
            Form2.PictureBox8.Visible = True
            Form2.PictureBox9.Visible = True
            Form2.PictureBox10.Visible = True
        Else
            Form2.Label7.Visible = False
            Form2.PictureBox7.Visible = False
            Form2.PictureBox8.Visible = False
            Form2.PictureBox9.Visible = False
            Form2.PictureBox10.Visible = False
        End If
    End Sub

    Private Sub ComboBox3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox3.SelectedIndexChanged
        ' SelectedItem is converted to a number by late binding, so a non-numeric item throws
        ' here. Each step moves the picture 76 pixels right from X 15, at a fixed Y of 210; item 3
        ' gives X = 15 + 76 * 2 = 167.
        Form2.PictureBox12.Location = New Point(15 + 76 * (ComboBox3.SelectedItem - 1), 210)
    End Sub
End Class
