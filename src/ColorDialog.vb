''' <summary>
''' Colour picker in the file dialog's style. PickedColor is the colour it is given and, after
''' Ok, the colour set on its Red, Green and Blue controls; Cancel leaves it as it was given.
''' </summary>
Public Class ColorDialog

    ''' <summary>
    ''' Lets the user set a colour with three numeric controls, previewing it in pcbColor, and hands
    ''' it back through PickedColor, which must be set before Load. Load copies PickedColor into the
    ''' controls and starts a 500 ms timer. Each tick redraws the status bar, moves Cancel if the
    ''' display rotation changed and invalidates the form. OnPaint composes the whole screen into
    ''' the shared Config.BmpSettings2 and copies it out. A click on Ok or Cancel goes through
    ''' CloseWith, which leaves a screenshot in that same bitmap.
    ''' </summary>
    Public PickedColor As Color

    ''' <summary>
    ''' These initializers run when the form is constructed, so Config.Scala must already be set.
    ''' </summary>
    Dim btnOk As iFonzButton = New iFonzButton("Ok", Me, New Point(5 * Config.Scala, 27 * Config.Scala), Config.Ok)
    ''' <summary>
    ''' Right-aligned: screen width minus the image width minus a 5*Scala margin. With a 480 px
    ''' screen, a 100 px image and Scala 2, x is 480 - 100 - 10 = 370.
    ''' </summary>
    Dim btnCancel As iFonzButton = New iFonzButton("Cancel", Me, New Point(Screen.PrimaryScreen.Bounds.Width - Config.Cancel.Width - 5 * Config.Scala, 27 * Config.Scala), Config.Cancel)

    Private WithEvents tmrStat As New Timer

    ''' <summary>
    ''' -1 never equals a rotation in degrees, so the first tick, called directly from Load, always
    ''' repositions Cancel.
    ''' </summary>
    Private PrevRotation As Integer = -1

    ''' <summary>
    ''' Left empty so the background is not erased before OnPaint, which clears its buffer with
    ''' BackColor itself.
    ''' </summary>
    Protected Overrides Sub OnPaintBackground(ByVal e As System.Windows.Forms.PaintEventArgs)
    End Sub

    ''' <summary>Paints the header, title, buttons and top bar through the BmpSettings2 buffer.</summary>
    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        Try
            Dim ResX As Integer = Screen.PrimaryScreen.Bounds.Width
            ' The buffer is rebuilt at screen size on every paint, and the old bitmap is disposed
            ' first.
            If Not Config.BmpSettings2 Is Nothing Then Config.BmpSettings2.Dispose()
            Config.BmpSettings2 = New Bitmap(ResX, Screen.PrimaryScreen.Bounds.Height)

            Using gr As Graphics = Graphics.FromImage(Config.BmpSettings2)
                gr.Clear(BackColor)
                gr.FillRectangle(Config.BackSet, 0, 0, ResX, Config.BackSet.Image.Height)

                Using f As New Font("Tahoma", 12, FontStyle.Bold), Black As New SolidBrush(Color.Black), White As New SolidBrush(Color.White)
                    Dim sizeString As SizeF = gr.MeasureString(Config.Title_PickColor, f)
                    ' Centres the title between Ok's right edge and Cancel's left edge. If Ok ends
                    ' at 70, Cancel starts at 370 and the text is 80 wide, then x = 300/2 - 40 +
                    ' 70 = 180.
                    Dim xTitle As Integer = (btnCancel.X - (btnOk.X + btnOk.Width)) / 2 - sizeString.Width / 2 + (btnOk.X + btnOk.Width)
                    ' The black copy sits Scala pixels above the white one drawn over it, so it
                    ' shows as a shadow.
                    gr.DrawString(Config.Title_PickColor, f, Black, xTitle, (50 * Config.Scala) - sizeString.Height)
                    gr.DrawString(Config.Title_PickColor, f, White, xTitle, 51 * Config.Scala - sizeString.Height)
                End Using

                btnOk.Paint(gr)
                btnCancel.Paint(gr)
                gr.DrawImage(Phone.TopBarBMP, 0, 0)
            End Using

            e.Graphics.DrawImage(Config.BmpSettings2, 0, 0)
        Catch ex As Exception
            If Config.Debug Then Utils.WriteLog("Color Dialog OnPaint Error: " & ex.Message)
        End Try
    End Sub

    Private Sub ColorDialog_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            lblRed.Text = Config.Color_Red
            lblGreen.Text = Config.Color_Green
            lblBlue.Text = Config.Color_Blue
            nudRed.Value = PickedColor.R
            nudGreen.Value = PickedColor.G
            nudBlue.Value = PickedColor.B
            pcbColor.BackColor = PickedColor

            btnOk.ImageDown = Config.Ok_Push
            btnCancel.ImageDown = Config.Cancel_Push

            tmrStat.Interval = 500
            tmrStat.Enabled = True : tmrStat_Tick(sender, e)
        Catch ex As Exception
            If Config.Debug Then Utils.WriteLog("Color Dialog Load Error: " & ex.Message)
        End Try
    End Sub

    Private Sub nudColor_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudRed.ValueChanged, nudGreen.ValueChanged, nudBlue.ValueChanged
        Try
            ' A channel outside 0..255 makes FromArgb throw, and that is only logged.
            pcbColor.BackColor = Color.FromArgb(nudRed.Value, nudGreen.Value, nudBlue.Value)
        Catch ex As Exception
            If Config.Debug Then Utils.WriteLog("Color Dialog nudColor_ValueChanged Error: " & ex.Message)
        End Try
    End Sub

    Private Sub ColorDialog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Click
        Try
            If btnOk.HitTest(MousePosition.X, MousePosition.Y) Then
                ' Only Ok copies the preview into PickedColor.
                PickedColor = pcbColor.BackColor
                CloseWith(btnOk)
            ElseIf btnCancel.HitTest(MousePosition.X, MousePosition.Y) Then
                CloseWith(btnCancel)
            End If
        Catch ex As Exception
            If Config.Debug Then Utils.WriteLog("Color Dialog Click Error: " & ex.Message)
        End Try
    End Sub

    ''' <summary>Flashes the button, leaves the screenshot in BmpSettings2 and closes.</summary>
    Private Sub CloseWith(ByVal Btn As iFonzButton)
        Using WindowGraphics As Graphics = CreateGraphics()
            ' Paints the button pushed and then released to flash it. OnPaint ignores the clip
            ' rectangle and redraws the whole screen each time.
            Btn.Pushed = True
            OnPaint(New PaintEventArgs(WindowGraphics, Btn.ClientArea))
            Btn.Pushed = False
            OnPaint(New PaintEventArgs(WindowGraphics, Btn.ClientArea))

            If Not Config.BmpSettings2 Is Nothing Then Config.BmpSettings2.Dispose()
            ' After the form closes, BmpSettings2 holds the form's last appearance.
            Config.BmpSettings2 = Utils.GetScreenshot(WindowGraphics, ClientRectangle)
        End Using
        ' The timer is stopped first so no tick draws on a closing form.
        tmrStat.Enabled = False : Close()
    End Sub

    Private Sub tmrStat_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrStat.Tick
        Phone.SetAndDrawTopIcons(Me)

        If PrevRotation <> Microsoft.WindowsMobile.Status.SystemState.DisplayRotation Then
            ' After a rotation, only Cancel's x is recomputed from the new screen width, because
            ' Ok's left margin does not change.
            btnCancel.SetPos(New Point(Screen.PrimaryScreen.Bounds.Width - Config.Cancel.Width - 5 * Config.Scala, 27 * Config.Scala))
            PrevRotation = Microsoft.WindowsMobile.Status.SystemState.DisplayRotation
        End If

        Invalidate()
    End Sub

End Class
