' Paints the settings form and runs its slide animations, and handles the option controls, the
' collapsible group panels and a status timer. OnPaint checks the flags OpenMe, CloseMe,
' OpenSettings and CloseSettings in that order and acts on the first one set. Each animation
' branch draws one frame, moves its offset, and calls OnPaint again with the same arguments until
' the offset reaches its limit, so a whole slide runs inside a single paint call. When no flag is
' set, the final branch rebuilds BmpSettings, which the animation branches draw. Redraw forces
' painting outside the message loop, and tmrStat invalidates the form on every tick.
Partial Public Class Settings
    Inherits System.Windows.Forms.Form
    Public CloseMe As Boolean
    ''' <summary>
    ''' Horizontal offsets of the settings bitmap. OpenMeX counts down to 0 and CloseMeX counts up
    ''' to the screen width, each by 15*Scala per frame.
    ''' </summary>
    Public OpenMeX, CloseMeX As Integer
    Public OpenSettings, CloseSettings As Boolean
    ''' <summary>
    ''' Vertical offsets of BmpSettings2. OpenSetY counts down to 0 and is then reset to the screen
    ''' height. CloseSetY counts up to the height and is then reset to 0, so the next slide starts
    ''' from the correct edge.
    ''' </summary>
    Public OpenSetY, CloseSetY As Integer

#Region "Paint"
    ''' <summary>
    ''' Stays 0 until the timer first stores a rotation, so the first tick rebuilds the layout only
    ''' if the current rotation differs from 0.
    ''' </summary>
    Private PrevRotation As Integer
    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        Try
            Dim w As Integer = Screen.PrimaryScreen.Bounds.Width
            Dim h As Integer = Screen.PrimaryScreen.Bounds.Height
            If OpenMe Then
                OpenMeX -= 15 * Scala
                ' Clamping makes the last frame land exactly at 0, even when the width is not a
                ' multiple of the step.
                If OpenMeX < 0 Then OpenMeX = 0
                Using BMP As New Bitmap(w, h)
                    Using g As Graphics = Graphics.FromImage(BMP)
                        g.DrawImage(WindowsBack, 0, 0)
                        If FadeSlides Then
                            ' Alpha rises as the bitmap slides in. With w=480 and OpenMeX=240:
                            ' (100-50)*255\100 = 127. At 0 the result is 255, fully opaque.
                            DrawAlpha(g, BmpSettings, CInt((((100 - ((OpenMeX * 100) / w)) * 255) \ 100)), OpenMeX, 0)
                        Else
                            g.DrawImage(BmpSettings, OpenMeX, 0)
                        End If
                        e.Graphics.DrawImage(BMP, 0, 0)
                    End Using
                End Using
                ' Recursion depth is about w/(15*Scala), for example 480/30 = 16 frames. Both
                ' statements after Else run only on the final frame, which shows the panels.
                If OpenMeX > 0 Then OnPaint(e) Else OpenMe = False : pnlBackAll.Visible = True
            ElseIf CloseMe Then
                CloseMeX += 15 * Scala
                If CloseMeX > w Then CloseMeX = w
                Using BMP As New Bitmap(w, h)
                    Using g As Graphics = Graphics.FromImage(BMP)
                        g.DrawImage(WindowsBack, 0, 0)
                        If FadeSlides Then
                            ' Same formula as the opening slide, so opacity falls toward 0 as
                            ' CloseMeX nears w.
                            DrawAlpha(g, BmpSettings, CInt((((100 - ((CloseMeX * 100) / w)) * 255) \ 100)), CloseMeX, 0)
                        Else
                            g.DrawImage(BmpSettings, CloseMeX, 0)
                        End If
                        e.Graphics.DrawImage(BMP, 0, 0)
                    End Using
                End Using
                ' The form closes only after the bitmap has slid fully off the right edge.
                If CloseMeX < w Then OnPaint(e) Else CloseMe = False : Me.Close()
            ElseIf OpenSettings Then
                OpenSetY -= 15 * Scala
                If OpenSetY < 0 Then OpenSetY = 0
                Using BMP As New Bitmap(w, h)
                    Using g As Graphics = Graphics.FromImage(BMP)
                        g.DrawImage(BmpSettings, 0, 0)
                        ' BmpSettings stays fixed while the second bitmap is drawn over it, rising
                        ' from the bottom edge as OpenSetY shrinks.
                        g.DrawImage(BmpSettings2, 0, OpenSetY)
                        e.Graphics.DrawImage(BMP, 0, 0)
                    End Using
                End Using
                If OpenSetY > 0 Then OnPaint(e) Else OpenSettings = False : OpenSetY = h
            ElseIf CloseSettings Then
                CloseSetY += 15 * Scala
                ' Clamped so the final frame sits exactly at the bottom edge before the reset
                ' below.
                If CloseSetY > h Then CloseSetY = h
                Using BMP As New Bitmap(w, h)
                    Using g As Graphics = Graphics.FromImage(BMP)
                        g.DrawImage(BmpSettings, 0, 0)
                        g.DrawImage(BmpSettings2, 0, CloseSetY)
                        e.Graphics.DrawImage(BMP, 0, 0)
                    End Using
                End Using
                If CloseSetY < h Then OnPaint(e) Else CloseSettings = False : CloseSetY = 0
            Else
                ' The previous bitmap is disposed before being replaced, because this branch runs
                ' on every non-animated paint.
                If BmpSettings IsNot Nothing Then BmpSettings.Dispose()
                BmpSettings = New Bitmap(w, h)
                Using g As Graphics = Graphics.FromImage(BmpSettings)
                    g.Clear(Color.FromArgb(197, 204, 212))
                    g.FillRectangle(BackSet, 0, 0, w, BackSet.Image.Height)
                    Using TitleFont As New Font("Tahoma", 13, FontStyle.Bold), BlackBrush As New SolidBrush(Color.Black), WhiteBrush As New SolidBrush(Color.White)
                        Dim TitleSize As SizeF = g.MeasureString(Title_Settings, TitleFont)
                        ' Centres the title in the gap between the right edge of btnSave and the
                        ' left edge of btnCancel. Example: save ends at 100, cancel starts at 300,
                        ' title width 80, giving 200/2 - 40 + 100 = 160.
                        Dim TitleX As Integer = CInt((btnCancel.X - (btnSave.X + btnSave.Width)) / 2 - TitleSize.Width / 2 + (btnSave.X + btnSave.Width))
                        g.DrawString(Title_Settings, TitleFont, BlackBrush, TitleX, 50 * Scala - TitleSize.Height)
                        ' The white copy is drawn Scala pixels below the black one and on top of
                        ' it, so the black shows as an edge above the text.
                        g.DrawString(Title_Settings, TitleFont, WhiteBrush, TitleX, 51 * Scala - TitleSize.Height)
                    End Using
                    btnSave.Paint(g)
                    btnCancel.Paint(g)
                    ' The top bar is drawn last so it covers anything painted beneath it.
                    g.DrawImage(TopBarBMP, 0, 0)
                End Using
                e.Graphics.DrawImage(BmpSettings, 0, 0)
            End If
        Catch ex As Exception
            ' Exceptions are swallowed and logged only when Debug is set, so a failed frame ends
            ' the recursive animation without any visible error.
            If Debug Then WriteLog("Settings OnPaint Error: " & ex.Message)
        End Try
    End Sub
    Public Sub Redraw(ByVal Area As Rectangle)
        Try
            ' Paints synchronously through a Graphics created for the form. Area becomes the clip
            ' rectangle of the event args, but OnPaint draws the full screen regardless.
            Using WindowGraphics As Graphics = Me.CreateGraphics
                OnPaint(New PaintEventArgs(WindowGraphics, Area))
            End Using
        Catch ex As Exception
            If Debug Then WriteLog("Settings Redraw Error: " & ex.Message)
        End Try
    End Sub
#End Region

#Region "Options"
    Private Sub btnDelP_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDelP.Click
        Try
            txtWallP.Text = String.Empty
        Catch ex As Exception
            If Debug Then WriteLog("Settings btnDelP_Click Error: " & ex.Message)
        End Try
    End Sub
    Private Sub btnDelL_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDelL.Click
        Try
            txtWallL.Text = String.Empty
        Catch ex As Exception
            If Debug Then WriteLog("Settings btnDelL_Click Error: " & ex.Message)
        End Try
    End Sub
    Private Sub chkShowIcoNames_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkShowIcoNames.CheckStateChanged
        Try
            btnIcosColor.Enabled = chkShowIcoNames.Checked
            btnShadow.Enabled = chkShowIcoNames.Checked
        Catch ex As Exception
            If Debug Then WriteLog("Settings chkShowIcoNames_CheckStateChanged Error: " & ex.Message)
        End Try
    End Sub
    Private Sub btnDelSound_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDelSound.Click
        Try
            txtStartSound.Text = String.Empty
        Catch ex As Exception
            If Debug Then WriteLog("Settings btnDelSound_Click Error: " & ex.Message)
        End Try
    End Sub
    Private Sub btnBrowseSound_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBrowseSound.Click
        Try
            OpenFile(Me, "*.wav", Title_SearchSound, Title_ForStartUp, txtStartSound.Text, PathOutWav)
            ' Focus is returned to the options panel after the file dialog call.
            pnlVarOptions.Focus()
        Catch ex As Exception
            If Debug Then WriteLog("Settings btnBrowseSound_Click Error: " & ex.Message)
        End Try
    End Sub
    Private Sub cmbAnimation_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbAnimation.TextChanged
        Try
            ' Only the exact text "Slide" enables the speed and fade controls. Any other value
            ' also unchecks the fade box, so it cannot stay checked while disabled.
            If cmbAnimation.Text = "Slide" Then
                tbVelSlide.Enabled = True
                chkFadeSlides.Enabled = True
            Else
                tbVelSlide.Enabled = False
                chkFadeSlides.Checked = False
                chkFadeSlides.Enabled = False
            End If
        Catch ex As Exception
            If Debug Then WriteLog("Settings cmbAnimation_TextChanged Error: " & ex.Message)
        End Try
    End Sub
    Private Sub chkCalend_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkCalend.CheckStateChanged
        Try
            ' The day count is editable only while the calendar option is checked.
            nudDaysCalend.Enabled = chkCalend.Checked
        Catch ex As Exception
            If Debug Then WriteLog("Settings chkCalend_CheckStateChanged Error: " & ex.Message)
        End Try
    End Sub
#End Region

#Region "Group menu"
    Private Sub btnBackground_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBackground.Click
        Try
            ' Every group button below follows the same pattern, passing its panel, full height,
            ' toggle image and header label to SetPanel.
            SetPanel(pnlBackground, HgtBackground, btnBackground, lblBackground)
        Catch ex As Exception
            If Debug Then WriteLog("Settings btnBackground_Click Error: " & ex.Message)
        End Try
    End Sub
    Private Sub btnBars_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBars.Click
        Try
            SetPanel(pnlBars, HgtBars, btnBars, lblBars)
        Catch ex As Exception
            If Debug Then WriteLog("Settings btnBars_Click Error: " & ex.Message)
        End Try
    End Sub
    Private Sub btnIcons_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnIcons.Click
        Try
            SetPanel(pnlIcons, HgtIcons, btnIcons, lblIcons)
        Catch ex As Exception
            If Debug Then WriteLog("Settings btnIcons_Click Error: " & ex.Message)
        End Try
    End Sub
    Private Sub btnPages_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPages.Click
        Try
            SetPanel(pnlPages, HgtPages, btnPages, lblPages)
        Catch ex As Exception
            If Debug Then WriteLog("Settings btnPages_Click Error: " & ex.Message)
        End Try
    End Sub
    Private Sub btnGestures_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnGestures.Click
        Try
            SetPanel(pnlGestures, HgtGestures, btnGestures, lblGestures)
        Catch ex As Exception
            If Debug Then WriteLog("Settings btnGestures_Click Error: " & ex.Message)
        End Try
    End Sub
    Private Sub btnNotifications_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNotifications.Click
        Try
            SetPanel(pnlNotifications, HgtNotifications, btnNotifications, lblNotifications)
        Catch ex As Exception
            If Debug Then WriteLog("Settings btnNotifications_Click Error: " & ex.Message)
        End Try
    End Sub
    Private Sub btnVarOptions_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnVarOptions.Click
        Try
            SetPanel(pnlVarOptions, HgtVarOptions, btnVarOptions, lblVarOptions)
        Catch ex As Exception
            If Debug Then WriteLog("Settings btnVarOptions_Click Error: " & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Toggles a panel. A panel at exactly HgtPan collapses to its label height plus 4*Scala and
    ''' shows the Browse image. Any other height counts as collapsed and expands to HgtPan, showing
    ''' the Delete image.
    ''' </summary>
    Private Sub SetPanel(ByVal Pan As Panel, ByVal HgtPan As Integer, ByVal Btn As PictureBox, ByVal Lbl As Label)
        Try
            If Pan.Height = HgtPan Then
                Pan.Height = Lbl.Height + (4 * Scala)
                Btn.Image = Browse
            Else
                Pan.Height = HgtPan
                Btn.Image = Delete
            End If
            ' The button is resized because the two toggle images can differ in width.
            Btn.Width = Btn.Image.Width
            ' SetPanels runs after the height change so the layout reflects the new panel size.
            SetPanels()
            Pan.Focus()
        Catch ex As Exception
            If Debug Then WriteLog("Settings SetPanel Error: " & ex.Message)
        End Try
    End Sub
#End Region

#Region "Status"
    Private Sub tmrStat_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrStat.Tick
        SetAndDrawTopIcons(Me)
        ' The layout is rebuilt only when the rotation changes, not on every tick.
        If PrevRotation <> Microsoft.WindowsMobile.Status.SystemState.DisplayRotation Then
            ' Fills the screen below the header image, whose height also sets the panel's top.
            pnlBackAll.Height = Screen.PrimaryScreen.Bounds.Height - BackSet.Image.Height
            pnlBackAll.Top = BackSet.Image.Height
            SetPanels()
            With btnCancel
                .SetPos(New Point((Screen.PrimaryScreen.Bounds.Width - Cancel.Width) - (5 * Scala), 27 * Scala))
                ' Offsets are reset against the new screen height, since a rotation changes h and
                ' an old OpenSetY could start the slide from the wrong place.
                OpenSetY = Screen.PrimaryScreen.Bounds.Height : CloseSetY = 0
                PrevRotation = Microsoft.WindowsMobile.Status.SystemState.DisplayRotation
            End With
        End If
        ' Invalidating on every tick repaints the form, which either redraws the static view or
        ' continues a pending animation.
        Me.Invalidate()
    End Sub
#End Region

End Class
