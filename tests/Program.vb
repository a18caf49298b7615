''' <summary>
''' Starts the program as its Sub Main does, through My.Application, on a thread of its own, and
''' runs each test step on that thread: the My.Forms default instances belong to it.
''' </summary>
Friend NotInheritable Class Program

    Private Shared ReadOnly Menu As Form = Start()

    Private Shared Function Start() As Form
        Dim app As Global.Elminage2FaceChecker.My.MyApplication = Nothing
        Dim thread As New Threading.Thread(Sub()
                                               app = Global.Elminage2FaceChecker.My.Application
                                               app.Run(New String() {})
                                           End Sub)
        thread.IsBackground = True
        thread.SetApartmentState(Threading.ApartmentState.STA)
        thread.Start()
        If Not Threading.SpinWait.SpinUntil(Function() app IsNot Nothing AndAlso app.ApplicationContext IsNot Nothing AndAlso
                                                 app.ApplicationContext.MainForm IsNot Nothing AndAlso
                                                 app.ApplicationContext.MainForm.IsHandleCreated, 30000) Then
            Throw New TimeoutException("My.Application showed no main form.")
        End If
        ' Lets Form1_Load finish showing Form2 before the first step.
        Threading.Thread.Sleep(500)
        Return app.ApplicationContext.MainForm
    End Function

    Public Shared Function Run(Of T)(ByVal stepToRun As Func(Of T)) As T
        Return DirectCast(Menu.Invoke(stepToRun), T)
    End Function

    Public Shared Sub Run(ByVal stepToRun As Action)
        Menu.Invoke(stepToRun)
    End Sub

    ''' <summary>
    ''' Waits for two ticks of Form2's 800 ms timer, so that one draws after any repaint.
    ''' </summary>
    Public Shared Sub WaitForTicks()
        Threading.Thread.Sleep(1700)
    End Sub

    ''' <summary>
    ''' Raises a control's Click event, as a click of the mouse on it does.
    ''' </summary>
    Public Shared Sub ClickOn(ByVal c As Control)
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, New Object() {EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' Answers the file dialog that the step opens next as a user does: types the path, or presses
    ''' Cancel for Nothing. Mono's dialog can hang when it closes while it still makes thumbnails
    ''' of the bmp files it lists, so the path should lie in a folder that holds no bmp.
    ''' </summary>
    Public Shared Sub PickFile(ByVal path As String)
        Dim wait As New Timer With {.Interval = 300}
        AddHandler wait.Tick, Sub()
                                  For Each dialog As Form In Application.OpenForms
                                      If dialog.Modal AndAlso dialog.Visible Then
                                          wait.Dispose()
                                          If path Is Nothing Then
                                              dialog.CancelButton.PerformClick()
                                          Else
                                              dialog.ActiveControl.Text = path
                                              dialog.AcceptButton.PerformClick()
                                          End If
                                          Exit For
                                      End If
                                  Next
                              End Sub
        wait.Start()
    End Sub

    ''' <summary>
    ''' Writes a 24-bit bmp, the dialogs' first file type, of 52x48, the size of a slot, whose left
    ''' half is pure blue and right half the given colour, and returns its path.
    ''' </summary>
    Public Shared Function WriteImage(ByVal right As Color) As String
        Dim path As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString() & ".bmp")
        Using bmp As New Bitmap(52, 48, Imaging.PixelFormat.Format24bppRgb)
            Using g As Graphics = Graphics.FromImage(bmp)
                g.Clear(right)
                g.FillRectangle(Brushes.Blue, 0, 0, 26, 48)
            End Using
            bmp.Save(path, Imaging.ImageFormat.Bmp)
        End Using
        Return path
    End Function

    ''' <summary>
    ''' Reads one pixel of the screen at a point of a control, as the user sees it.
    ''' </summary>
    Public Shared Function ScreenColor(ByVal c As Control, ByVal x As Integer, ByVal y As Integer) As Color
        Using bmp As New Bitmap(1, 1)
            Using g As Graphics = Graphics.FromImage(bmp)
                g.CopyFromScreen(c.PointToScreen(New Point(x, y)), Point.Empty, New Size(1, 1))
            End Using
            Return bmp.GetPixel(0, 0)
        End Using
    End Function
End Class
