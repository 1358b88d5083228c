Imports System.Drawing
Imports System.Windows.Forms
Imports System.IO


Partial Public Class Settings
    Inherits System.Windows.Forms.Form

    Friend WithEvents PictureBox70 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox12 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox13 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox14 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox15 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox16 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox22 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox23 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox24 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox25 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox26 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox27 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox28 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox29 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox30 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox31 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox32 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox33 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox34 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox35 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox36 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox37 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox38 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox39 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox40 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox41 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox42 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox43 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox44 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox45 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox46 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox47 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox48 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox49 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox50 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox51 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox52 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox53 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox54 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox55 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox56 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox57 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox58 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox59 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox60 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox61 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox62 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox63 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox64 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox65 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox66 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox67 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox68 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox69 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox71 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' These check boxes and the calendar day count are copied into the ViewNum fields and
    ''' CalendarDays when Save is confirmed; nothing here reads them back when the form opens.
    ''' </summary>
    Friend WithEvents chkSMS As System.Windows.Forms.CheckBox
    Friend WithEvents chkCalls As System.Windows.Forms.CheckBox
    Friend WithEvents lblDaysCalendar As System.Windows.Forms.Label
    ''' <summary>
    ''' Enabled only while chkCalend is checked, but its value is saved as CalendarDays either way.
    ''' </summary>
    Friend WithEvents nudDaysCalend As System.Windows.Forms.NumericUpDown
    Friend WithEvents chkCalend As System.Windows.Forms.CheckBox
    Friend WithEvents chkTasks As System.Windows.Forms.CheckBox
    Friend WithEvents chkVoiceMail As System.Windows.Forms.CheckBox
    Friend WithEvents chkEmail As System.Windows.Forms.CheckBox
    Friend WithEvents chkMMS As System.Windows.Forms.CheckBox
    Friend WithEvents lblIconsRowP As System.Windows.Forms.Label
    Friend WithEvents nudNumIcoP As System.Windows.Forms.NumericUpDown
    ''' <summary>
    ''' Saved as NumIcoBottom minus one, so a control showing 5 stores 4.
    ''' </summary>
    Friend WithEvents nudNumIcoBottom As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblNIconsBottom As System.Windows.Forms.Label
    Friend WithEvents nudNumIcoL As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblIconsRowL As System.Windows.Forms.Label
    ''' <summary>
    ''' These picture boxes act as the group toggles: SetPanel swaps each one's image between Browse
    ''' and Delete and then sets its width to the new image's width.
    ''' </summary>
    Friend WithEvents btnPages As System.Windows.Forms.PictureBox
    Friend WithEvents btnIcons As System.Windows.Forms.PictureBox
    Friend WithEvents btnBars As System.Windows.Forms.PictureBox
    Friend WithEvents btnNotifications As System.Windows.Forms.PictureBox
    Friend WithEvents btnVarOptions As System.Windows.Forms.PictureBox
    Friend WithEvents btnGestures As System.Windows.Forms.PictureBox
    Friend WithEvents btnBackground As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' A group label's height, plus 4 * Scala, is the collapsed height that SetPanel gives its
    ''' panel.
    ''' </summary>
    Friend WithEvents lblNotifications As System.Windows.Forms.Label
    Friend WithEvents lblGestures As System.Windows.Forms.Label
    Friend WithEvents lblPages As System.Windows.Forms.Label
    Friend WithEvents chkTopBarSettings As System.Windows.Forms.CheckBox

    ''' <summary>
    ''' On each tick the handler redraws the top icons, redoes the layout only after a rotation
    ''' change, and invalidates the form.
    ''' </summary>
    Private WithEvents tmrStat As New System.Windows.Forms.Timer

#Region " Click Settings "

    ''' <summary>
    ''' The buttons are drawn on the form, not real controls, so each click is hit-tested against
    ''' the mouse position. Pushed is set, redrawn, then cleared and redrawn again to flash the
    ''' button.
    ''' </summary>
    Private Sub Settings_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Click
        ' A failure anywhere below, including inside a message box call, skips the rest of the
        ' click.
        Try
            ' Click passes a plain EventArgs with no coordinates, so the cursor position is read
            ' from Control.MousePosition when the handler runs.
            If btnSave.HitTest(Control.MousePosition.X, Control.MousePosition.Y) Then
                btnSave.Pushed = True
                ' Redraw runs OnPaint at once; in the resting state that rebuilds the whole sheet,
                ' so btnSave is drawn in its pushed look even though only its area is passed.
                Redraw(btnSave.ClientArea)
                btnSave.Pushed = False
                ' The second redraw puts the button back to normal before any message box appears
                ' over the form.
                Redraw(btnSave.ClientArea)

                ' An empty path means no file was chosen and is allowed. The first missing file
                ' stops the save before confirmation, leaving settings and form unchanged.
                If txtWallP.Text <> String.Empty Then
                    ' File.Exists also returns False for a directory or a malformed path, so these
                    ' are rejected the same way as a missing file.
                    If Not IO.File.Exists(txtWallP.Text) Then
                        MessageBox.Show(txtWallP.Text & " - " & Message_PortWall, Message_Error, _
                MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                        Exit Sub
                    End If
                End If
                If txtWallL.Text <> String.Empty Then
                    If Not IO.File.Exists(txtWallL.Text) Then
                        MessageBox.Show(txtWallL.Text & " - " & Message_LandWall, Message_Error, _
                                MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                        Exit Sub
                    End If
                End If
                If txtStartSound.Text <> String.Empty Then
                    If Not IO.File.Exists(txtStartSound.Text) Then
                        MessageBox.Show(txtStartSound.Text & " - " & Message_StartSound, Message_Error, _
                                MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                        Exit Sub
                    End If
                End If

                ' On No nothing is copied or saved and the form stays open.
                If (MessageBox.Show(Message_ConfirmSave, Message_RequestConfirm, MessageBoxButtons.YesNo, MessageBoxIcon.Question, _
                                                  MessageBoxDefaultButton.Button1) = DialogResult.Yes) Then

                    ' Convert.ToInt32 on a Decimal rounds half to even, so 2.5 would become 2;
                    ' with whole-number controls the value passes through unchanged.
                    DimAltIco = Convert.ToInt32(nudDimAltIco.Value)
                    DimLargIco = Convert.ToInt32(nudDimLargIco.Value)
                    BackCol = pcbBackColor.BackColor
                    PathWallP = txtWallP.Text
                    PathWallL = txtWallL.Text
                    WallFitP = chkFitScreenP.Checked
                    WallFitL = chkFitScreenL.Checked
                    ViewWelcome = chkViewWelcome.Checked
                    FadeInOut = chkFadeInOut.Checked
                    FadeSlides = chkFadeSlides.Checked
                    ColorTopBar = pcbTopBarCol.BackColor
                    ColorTextTop = pcbTopTextCol.BackColor
                    ColorNameIcos = pcbIcosColor.BackColor
                    ShadowNameIcos = pcbIcosShadowColor.BackColor
                    TopBarTransp = tbTopBarTransp.Value
                    BottomBarTransp = tbBottomBarTransp.Value
                    NPages = Convert.ToInt32(nudNPages.Value)
                    ' This is taken from the NewNIcosPage field rather than from a control on this
                    ' form.
                    NIcosPage = NewNIcosPage
                    ' The Slide test further down reads this newly assigned value, so the
                    ' animation chosen now decides how this form closes.
                    Animation = cmbAnimation.Text
                    ShowNameIcos = chkShowIcoNames.Checked
                    StartSound = txtStartSound.Text
                    WinStartup = chkWinStartup.Checked
                    VelSlide = tbVelSlide.Value
                    VisDay = chkVisDay.Checked
                    VisNDay = chkVisNDay.Checked
                    GestMinimize = chkGestMinimize.Checked
                    GestSettings = chkGestSettings.Checked
                    RequestExit = chkRequestExit.Checked
                    PushIcons = chkIconPushed.Checked
                    ViewNumCalls = chkCalls.Checked
                    ViewNumSMS = chkSMS.Checked
                    ViewNumMMS = chkMMS.Checked
                    ViewNumEmail = chkEmail.Checked
                    ViewNumVoiceMail = chkVoiceMail.Checked
                    ViewNumTasks = chkTasks.Checked
                    ViewNumCalend = chkCalend.Checked
                    CalendarDays = Convert.ToInt32(nudDaysCalend.Value)
                    NumIcoP = Convert.ToInt32(nudNumIcoP.Value)
                    NumIcoL = Convert.ToInt32(nudNumIcoL.Value)
                    ' The stored value is one less than the control shows: 4 in the control saves
                    ' 3.
                    NumIcoBottom = Convert.ToInt32(nudNumIcoBottom.Value - 1)
                    TopBarSettings = chkTopBarSettings.Checked

                    ' If the startup file write or delete throws, its own catch logs it and the
                    ' settings are still saved below.
                    Try
                        ' When GetFolderPath reports no Startup folder, a StartUp folder under
                        ' DirProgram is used. CreateDirectory returns the existing folder if it is
                        ' already there.
                        Dim startupFolder As String = System.Environment.GetFolderPath(Environment.SpecialFolder.Startup)
                        If startupFolder = String.Empty Then startupFolder = Directory.CreateDirectory(IO.Path.Combine(DirProgram, "StartUp")).FullName

                        ' Windows start
                        If WinStartup Then
                            ' The shortcut is written as plain text and replaced on every save: the
                            ' length of the quoted target, "#", then the target. Its name starts with
                            ' "iFonz" so the Else branch removes it.
                            Dim startTarget As String = Chr(34) & DirProgram & "\" & "iFonz.exe" & Chr(34)
                            ' A StreamWriter opened on a path overwrites any existing file, so
                            ' repeated saves leave a single line.
                            Dim startWriter As StreamWriter = New StreamWriter(startupFolder & "\" & "iFonz.lnk")
                            ' For example, with DirProgram = "\A" the quoted target is
                            ' "\A\iFonz.exe" plus two quotes, 14 characters, so the line written
                            ' is 14# followed by the quoted target.
                            startWriter.WriteLine(startTarget.Length & "#" & startTarget)
                            startWriter.Flush()
                            startWriter.Close()
                        Else
                            ' Every file in the Startup folder whose name starts with "iFonz" is
                            ' deleted, not only iFonz.lnk. The match is case-sensitive.
                            For Each fi As FileInfo In New DirectoryInfo(startupFolder).GetFiles
                                If fi.Name.StartsWith("iFonz") Then
                                    fi.Delete()
                                End If
                            Next
                        End If
                    Catch ex As Exception
                        If Debug Then WriteLog("Settings Startup Shortcut Error: " & ex.Message)
                    End Try

                    ' The wait cursor covers SaveSettings and the registry write and is set back
                    ' to the default right after them.
                    Cursor.Current = Cursors.WaitCursor
                    Cursor.Show()
                    SaveSettings("")
                    ' Cancel writes "False" to the same value, so it records the outcome of the
                    ' last close.
                    SetMyReg("SettingsSaved", "True", "")
                    Cursor.Current = Cursors.Default
                    Cursor.Hide()

                    ' With Slide the form is not closed here. The old snapshot is disposed, and
                    ' the new one is taken before pnlBackAll is hidden so it still shows the
                    ' settings. Invalidate forces a repaint.
                    If Animation = "Slide" Then
                        ' CloseMe makes OnPaint take its slide-out branch, which moves the
                        ' snapshot right by 15 * Scala per frame until CloseMeX reaches the screen
                        ' width and then closes the form.
                        CloseMe = True

                        If Not BmpSettings Is Nothing Then BmpSettings.Dispose()
                        ' New Bitmap(Shot) makes a separate copy, so BmpSettings remains usable
                        ' after Using disposes Shot and the window graphics.
                        Using WindowGraphics As Graphics = Me.CreateGraphics(), Shot As Bitmap = GetScreenshot(WindowGraphics, Me.ClientRectangle)
                            BmpSettings = New Bitmap(Shot)
                        End Using
                        ' The slide frames draw only WindowsBack and the snapshot, so the live
                        ' controls must be hidden or they would stay on top of the animation.
                        pnlBackAll.Visible = False

                        ' Invalidate only queues a paint, so the slide starts once this handler
                        ' returns rather than inside it.
                        Me.Invalidate()
                    Else
                        Me.Close()
                    End If
                    ' Leaves before the Cancel hit-test, so one click can't both save and cancel.
                    Exit Sub

                End If

            End If

            ' After a No on the save prompt, control also reaches this test. It succeeds only if
            ' the same point lies inside btnCancel.
            If btnCancel.HitTest(Control.MousePosition.X, Control.MousePosition.Y) Then
                btnCancel.Pushed = True
                Redraw(btnCancel.ClientArea)
                btnCancel.Pushed = False
                Redraw(btnCancel.ClientArea)

                ' The flag is written before either way of closing, so it is set even if the
                ' slide-out fails later.
                SetMyReg("SettingsSaved", "False", "")

                ' This reads the Animation field, not cmbAnimation, so Cancel uses the last saved
                ' choice.
                If Animation = "Slide" Then
                    ' This is the same slide-out sequence as for Save, with CloseMe driving
                    ' OnPaint until the form closes.
                    CloseMe = True

                    If Not BmpSettings Is Nothing Then BmpSettings.Dispose()
                    Using WindowGraphics As Graphics = Me.CreateGraphics(), Shot As Bitmap = GetScreenshot(WindowGraphics, Me.ClientRectangle)
                        BmpSettings = New Bitmap(Shot)
                    End Using
                    pnlBackAll.Visible = False

                    Me.Invalidate()
                Else
                    Me.Close()
                End If

            End If


        Catch ex As Exception
            ' Outside Debug mode errors are ignored without any message.
            If Debug Then
                WriteLog("Settings Click Error: " & ex.Message)
            End If
        End Try
    End Sub

#End Region

#Region " Set Panels "

    ''' <summary>
    ''' Stacks the seven panels top to bottom with vStep gaps and sizes them to the screen width.
    ''' With Scala 1 on a 240-pixel screen: left 3, width 223, or 235 when everything fits.
    ''' </summary>
    Private Sub SetPanels()
        ' SetPanel calls this after every collapse or expand, and tmrStat_Tick calls it after a
        ' rotation change.
        Try
            Dim realtotwidth As Integer
            Dim hStep As Integer
            Dim vStep As Integer
            Dim totwidth As Integer

            ' The width is read again on every call, so a rotation gives the panels the new screen
            ' width.
            totwidth = Screen.PrimaryScreen.Bounds.Width

            pnlBackground.Focus()
            With pnlBackAll
                ' Scrolling back to the top first makes the Top values below relative to the
                ' unscrolled origin.
                .AutoScrollPosition = New Point(0, 0)
                hStep = 3 * Scala
                ' For example, with Scala 2 on a 480-pixel screen the left edge is 6 and the width
                ' 446, or 470 when the stack fits without scrolling.
                realtotwidth = totwidth - 17 * Scala
                vStep = 2 * Scala
                pnlBackground.Left = hStep
                pnlBars.Left = hStep
                pnlIcons.Left = hStep
                pnlPages.Left = hStep
                pnlGestures.Left = hStep
                pnlNotifications.Left = hStep
                pnlVarOptions.Left = hStep

                ' Eight gaps cover the space above each of the seven panels plus one below the
                ' last. When the stack fits in the visible height, the panels get 12 * Scala more
                ' width.
                If .Height - .AutoScrollMargin.Height >= _
                                          pnlBackground.Height + pnlBars.Height + pnlIcons.Height + _
                                          pnlPages.Height + pnlGestures.Height + pnlNotifications.Height + _
                                          pnlVarOptions.Height + vStep * 8 Then

                    ' Both widths are measured from the full screen width, not from the width of
                    ' pnlBackAll.
                    realtotwidth = totwidth - 5 * Scala
                End If


                ' All seven panels always get the same width, so the groups line up at both edges.
                pnlBackground.Width = realtotwidth
                pnlBars.Width = realtotwidth
                pnlIcons.Width = realtotwidth
                pnlPages.Width = realtotwidth
                pnlGestures.Width = realtotwidth
                pnlNotifications.Width = realtotwidth
                pnlVarOptions.Width = realtotwidth

                ' Each Top depends on the panel above, so this order must match the display order.
                pnlBackground.Top = vStep
                ' Each height here is the one SetPanel last set, either full or collapsed, so a
                ' collapsed group pulls up every group below it.
                pnlBars.Top = pnlBackground.Top + pnlBackground.Height + vStep
                pnlIcons.Top = pnlBars.Top + pnlBars.Height + vStep
                pnlPages.Top = pnlIcons.Top + pnlIcons.Height + vStep
                pnlGestures.Top = pnlPages.Top + pnlPages.Height + vStep
                pnlNotifications.Top = pnlGestures.Top + pnlGestures.Height + vStep
                pnlVarOptions.Top = pnlNotifications.Top + pnlNotifications.Height + vStep

            End With
        Catch ex As Exception
            If Debug Then
                WriteLog("Settings Set Panels Error: " & ex.Message)
            End If
        End Try
    End Sub

#End Region


End Class
