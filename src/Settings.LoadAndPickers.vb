' Prepares the Settings form and handles its wallpaper, color and per-page icon pickers. Load
' turns on debug logging when a marker file is present, saves a screenshot into
' Config.WindowsBack, and derives Config.Scala from the screen orientation. It then creates the
' Save and Cancel buttons, loads the config and language, sets the labels, collapses each section
' panel to its header, and copies Config values into the controls. Per-page icon counts live in
' NewNIcosPage: nudNPages resizes it, cmbPage picks which entry nudIcosPage shows, and nudIcosPage
' writes back only while it is enabled. The browse and color buttons pass their work to Utils
' helpers.
Imports Microsoft.WindowsCE.Forms
Imports System.IO

Partial Public Class Settings
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each entry is one page's icon count minus one, the same offset Config.NIcosPage uses.
    ''' nudIcosPage shows entry + 1 and stores value - 1, so a stored 11 appears as 12.
    ''' </summary>
    Private NewNIcosPage() As Integer
    ''' <summary>
    ''' Load creates both buttons at positions scaled by Config.Scala, so they only exist once Load
    ''' has run past that step.
    ''' </summary>
    Private btnSave As iFonzButton
    Private btnCancel As iFonzButton
    ''' <summary>
    ''' Load records each section panel's designer height here before shrinking the panel to its
    ''' header label, so the full height is still known after the collapse.
    ''' </summary>
    Private HgtBackground, HgtBars, HgtIcons, HgtPages, HgtGestures, HgtNotifications, HgtVarOptions As Integer

    ''' <summary>
    ''' Load sets this True only when Config.Animation is "Slide", and sets OpenMeX to the screen
    ''' width at the same time. For any other animation it stays False and pnlBackAll is shown
    ''' straight away.
    ''' </summary>
    Public OpenMe As Boolean

    Friend WithEvents chkGestMinimize As System.Windows.Forms.CheckBox
    Friend WithEvents chkRequestExit As System.Windows.Forms.CheckBox
    Friend WithEvents chkIconPushed As System.Windows.Forms.CheckBox
    Friend WithEvents chkGestSettings As System.Windows.Forms.CheckBox
    Friend WithEvents pnlBars As System.Windows.Forms.Panel
    Friend WithEvents pnlIcons As System.Windows.Forms.Panel
    Friend WithEvents pnlPages As System.Windows.Forms.Panel
    Friend WithEvents pnlGestures As System.Windows.Forms.Panel
    Friend WithEvents pnlVarOptions As System.Windows.Forms.Panel
    Friend WithEvents pnlNotifications As System.Windows.Forms.Panel


#Region "Load"

    ''' <summary>
    ''' The whole body sits in one Try. If any step throws, every later step is skipped, and the
    ''' error is logged only when debug mode is on. The order matters: Scala must be set before
    ''' anything is positioned with it, and numeric maxima must be set before values are assigned.
    ''' </summary>
    Private Sub Settings_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Try
            ' A file named Debuco in the program directory turns debug mode on. It also deletes
            ' LogFileSettings.txt before the first log line is written.
            If IO.File.Exists(Config.DirProgram + "\Debuco") Then
                Config.Debug = True
                If IO.File.Exists(Config.DirProgram & "\LogFileSettings.txt") Then
                    IO.File.Delete(Config.DirProgram & "\LogFileSettings.txt")
                End If
                If Config.Debug = True Then Utils.WriteLog("Start Debug iFonz Settings")
            End If

            ' The previous bitmap is disposed before it is replaced. The screenshot is copied into
            ' a new Bitmap so that the Using block can dispose both the screenshot and the
            ' Graphics.
            If Not Config.WindowsBack Is Nothing Then Config.WindowsBack.Dispose()
            Using WindowGraphics As Graphics = Me.CreateGraphics(), Shot As Bitmap = Utils.GetScreenshot(WindowGraphics, Me.ClientRectangle)
                Config.WindowsBack = New Bitmap(Shot)
            End Using

            ' Scala divides the side that is horizontal in portrait by 240. A 480x640 portrait
            ' screen gives 480/240 = 2, and the same device in landscape (640x480) uses the
            ' height, 480/240 = 2.
            Select Case SystemSettings.ScreenOrientation
                Case Microsoft.WindowsCE.Forms.ScreenOrientation.Angle0, Microsoft.WindowsCE.Forms.ScreenOrientation.Angle180
                    Config.Scala = Screen.PrimaryScreen.Bounds.Width / 240
                Case Microsoft.WindowsCE.Forms.ScreenOrientation.Angle270, Microsoft.WindowsCE.Forms.ScreenOrientation.Angle90
                    Config.Scala = Screen.PrimaryScreen.Bounds.Height / 240
            End Select

            If Config.Debug Then Utils.WriteLog("Scale found: " & Config.Scala)

            ' Save sits at (5, 27) times Scala. Cancel is right-aligned: screen width minus its
            ' image width minus 5*Scala. With a width of 480, Scala 2 and a 60-pixel image, Cancel
            ' lands at x = 410, y = 54.
            btnSave = New iFonzButton("Save", Me, New Point(5 * Config.Scala, 27 * Config.Scala), Config.Save)
            btnCancel = New iFonzButton("Cancel", Me, New Point((Screen.PrimaryScreen.Bounds.Width) - Config.Cancel.Width - (5 * Config.Scala), 27 * Config.Scala), Config.Cancel)

            Config.TopFont = New Font("Tahoma", 8, FontStyle.Bold)


            ' The settings and language are loaded here because every label text and control value
            ' below is read from Config.
            Utils.LoadSettings("iFonz.cfg")
            Utils.LoadLanguage()

            lblBackground.Text = Config.Label_lblBackground
            lblPortrait.Text = Config.Label_lblPortrait
            chkFitScreenP.Text = Config.Label_chkFitScreenP
            lblLandscape.Text = Config.Label_lblLandscape
            chkFitScreenL.Text = Config.Label_chkFitScreenL
            btnBackColor.Text = Config.Label_btnBackColor

            lblBars.Text = Config.Label_lblBars
            btnTopBarCol.Text = Config.Label_btnTopBarCol
            btnTopTextCol.Text = Config.Label_btnTopTextCol
            lblTopTransp.Text = Config.Label_lblTopTransp
            lblBottomTransp.Text = Config.Label_lblBottomTransp
            chkTopBarSettings.Text = Config.Label_chkTopBarSettings

            lblIcons.Text = Config.Label_lblIcons
            lblWidth.Text = Config.Label_lblWidth
            lblHeight.Text = Config.Label_lblHeight
            chkShowIcoNames.Text = Config.Label_chkShowIcoNames
            btnIcosColor.Text = Config.Label_btnIcosColor
            btnShadow.Text = Config.Label_btnShadow
            chkIconPushed.Text = Config.Label_chkIconPushed

            chkVisDay.Text = Config.Label_chkVisDay
            chkVisNDay.Text = Config.Label_chkVisNDay
            lblIconsRowP.Text = Config.Label_lblIconsRowP
            lblIconsRowL.Text = Config.Label_lblIconsRowL
            lblNIconsBottom.Text = Config.Label_lblNIconsBottom

            lblPages.Text = Config.Label_lblPages
            lblTotlaNPages.Text = Config.Label_lblTotlaNPages
            lblSelectPage.Text = Config.Label_lblSelectPage
            lblIconsXPage.Text = Config.Label_lblIconsXPage

            lblGestures.Text = Config.Label_lblGestures
            chkGestMinimize.Text = Config.Label_chkGestMinimize
            chkGestSettings.Text = Config.Label_chkGestSettings

            lblNotifications.Text = Config.Label_lblNotifications
            chkCalls.Text = Config.Label_chkCalls
            chkSMS.Text = Config.Label_chkSMS
            chkMMS.Text = Config.Label_chkMMS
            chkEmail.Text = Config.Label_chkEmail
            chkVoiceMail.Text = Config.Label_chkVoiceMail
            chkTasks.Text = Config.Label_chkTasks
            chkCalend.Text = Config.Label_chkCalend
            lblDaysCalendar.Text = Config.Label_lblDaysCalendar

            lblVarOptions.Text = Config.Label_lblVarOptions
            chkWinStartup.Text = Config.Label_chkWinStartup
            lblStartSound.Text = Config.Label_lblStartSound
            chkViewWelcome.Text = Config.Label_chkViewWelcome
            chkRequestExit.Text = Config.Label_chkRequestExit

            chkFadeInOut.Text = Config.Label_chkFadeInOut
            lblAnimation.Text = Config.Label_lblAnimation
            chkFadeSlides.Text = Config.Label_chkFadeSlides
            lblSpeedSlide.Text = Config.Label_lblSpeedSlide


            ' The array starts out the same length as Config.NIcosPage. It is later pointed at
            ' Config.NIcosPage itself.
            ReDim Me.NewNIcosPage(Config.NIcosPage.Length - 1)

            ' The maxima are set before any values are assigned. A NumericUpDown throws when Value
            ' lies outside Minimum..Maximum, and here that would abort the rest of Load.
            Me.nudIcosPage.Maximum = Config.MaxIcos
            Me.nudNumIcoBottom.Maximum = Config.MaxBottomIcos
            ' pnlBackAll fills the screen below the BackSet image: it starts at the image's height
            ' and takes the rest of the screen height.
            Me.pnlBackAll.Height = Screen.PrimaryScreen.Bounds.Height - Config.BackSet.Image.Height
            Me.pnlBackAll.Top = Config.BackSet.Image.Height

            Me.HgtBackground = Me.pnlBackground.Height
            Me.HgtBars = Me.pnlBars.Height
            Me.HgtIcons = Me.pnlIcons.Height
            Me.HgtPages = Me.pnlPages.Height
            Me.HgtGestures = Me.pnlGestures.Height
            Me.HgtNotifications = Me.pnlNotifications.Height
            Me.HgtVarOptions = Me.pnlVarOptions.Height

            ' Each section is collapsed to its header label plus 4*Scala of padding. The full
            ' heights were saved in the Hgt fields just above.
            Me.pnlBackground.Height = Me.lblBackground.Height + (4 * Config.Scala)
            Me.pnlBars.Height = Me.lblBars.Height + (4 * Config.Scala)
            Me.pnlIcons.Height = Me.lblIcons.Height + (4 * Config.Scala)
            Me.pnlPages.Height = Me.lblPages.Height + (4 * Config.Scala)
            Me.pnlGestures.Height = Me.lblGestures.Height + (4 * Config.Scala)
            Me.pnlNotifications.Height = Me.lblNotifications.Height + (4 * Config.Scala)
            Me.pnlVarOptions.Height = Me.lblVarOptions.Height + (4 * Config.Scala)

            ' Runs only after every panel has been collapsed, so it sees the header-only heights.
            Me.SetPanels()

            btnBackground.Image = Config.Browse
            btnBars.Image = Config.Browse
            btnBrowseL.Image = Config.Browse
            btnBrowseP.Image = Config.Browse
            btnBrowseSound.Image = Config.Browse
            btnDelL.Image = Config.Delete
            btnDelP.Image = Config.Delete
            btnDelSound.Image = Config.Delete
            btnGestures.Image = Config.Browse
            btnIcons.Image = Config.Browse
            btnNotifications.Image = Config.Browse
            btnPages.Image = Config.Browse
            btnVarOptions.Image = Config.Browse

            ' Only the section header buttons are sized to their image width. The file browse and
            ' delete buttons keep their designer width.
            Me.btnBackground.Width = btnBackground.Image.Width
            Me.btnBars.Width = btnBars.Image.Width
            Me.btnGestures.Width = btnGestures.Image.Width
            Me.btnIcons.Width = btnIcons.Image.Width
            Me.btnNotifications.Width = btnNotifications.Image.Width
            Me.btnPages.Width = btnPages.Image.Width
            Me.btnVarOptions.Width = btnVarOptions.Image.Width


            ' Each Config value assigned from here on must fall within its control's range. One
            ' out-of-range value throws, and every later assignment in Load is skipped.
            nudDimAltIco.Value = Config.DimAltIco
            nudDimLargIco.Value = Config.DimLargIco

            txtWallP.Text = Config.PathWallP
            txtWallL.Text = Config.PathWallL
            chkFitScreenP.Checked = Config.WallFitP
            chkFitScreenL.Checked = Config.WallFitL
            pcbBackColor.BackColor = Config.BackCol
            chkViewWelcome.Checked = Config.ViewWelcome
            chkFadeInOut.Checked = Config.FadeInOut

            pcbTopBarCol.BackColor = Config.ColorTopBar
            pcbTopTextCol.BackColor = Config.ColorTextTop
            pcbIcosColor.BackColor = Config.ColorNameIcos
            pcbIcosShadowColor.BackColor = Config.ShadowNameIcos
            tbTopBarTransp.Value = Config.TopBarTransp
            tbBottomBarTransp.Value = Config.BottomBarTransp

            ' Assigning the page count raises nudNPages_ValueChanged when the value differs. That
            ' fills cmbPage with 1..NPages and disables nudIcosPage, so the next line's assignment
            ' writes nothing back.
            nudNPages.Value = Config.NPages
            ' Arrays are reference types, so from this point edits made through nudIcosPage change
            ' Config.NIcosPage directly. That lasts until a ReDim Preserve in
            ' nudNPages_ValueChanged replaces NewNIcosPage with a new array.
            Me.NewNIcosPage = Config.NIcosPage
            ' Shows page 1's stored count with the plus-one offset, so a stored 11 appears as 12.
            nudIcosPage.Value = Config.NIcosPage(0) + 1

            cmbAnimation.Text = Config.Animation
            chkFadeSlides.Checked = Config.FadeSlides

            chkShowIcoNames.Checked = Config.ShowNameIcos
            txtStartSound.Text = Config.StartSound
            chkWinStartup.Checked = Config.WinStartup
            tbVelSlide.Value = Config.VelSlide
            chkVisDay.Checked = Config.VisDay
            chkVisNDay.Checked = Config.VisNDay
            chkGestMinimize.Checked = Config.GestMinimize
            chkGestSettings.Checked = Config.GestSettings
            chkRequestExit.Checked = Config.RequestExit
            chkIconPushed.Checked = Config.PushIcons

            chkCalls.Checked = Config.ViewNumCalls
            chkSMS.Checked = Config.ViewNumSMS
            chkMMS.Checked = Config.ViewNumMMS
            chkEmail.Checked = Config.ViewNumEmail
            chkVoiceMail.Checked = Config.ViewNumVoiceMail
            chkTasks.Checked = Config.ViewNumTasks
            chkCalend.Checked = Config.ViewNumCalend
            nudDaysCalend.Value = Config.CalendarDays
            nudNumIcoP.Value = Config.NumIcoP
            nudNumIcoL.Value = Config.NumIcoL
            ' The bottom-row count uses the same minus-one offset as the page counts: a stored 3
            ' shows as 4.
            nudNumIcoBottom.Value = Config.NumIcoBottom + 1
            chkTopBarSettings.Checked = Config.TopBarSettings

            ' The initial enabled state of these controls follows the checkboxes just loaded. The
            ' name-color buttons depend on showing names, and the day count depends on the
            ' calendar option.
            btnIcosColor.Enabled = chkShowIcoNames.Checked
            btnShadow.Enabled = chkShowIcoNames.Checked
            nudDaysCalend.Enabled = chkCalend.Checked

            btnSave.ImageDown = Config.Save_Push
            btnCancel.ImageDown = Config.Cancel_Push

            Phone.SetAndDrawTopIcons(Me)

            ' The panel is hidden before the first Redraw. It is made visible here only when the
            ' animation is not "Slide".
            Me.pnlBackAll.Visible = False

            Redraw(Me.ClientRectangle)

            If Config.Animation = "Slide" Then
                OpenMe = True
                OpenMeX = Screen.PrimaryScreen.Bounds.Width
            Else
                OpenMe = False
                Me.pnlBackAll.Visible = True
            End If

            ' Ticks every 500 ms. The handler is also called once directly, so the first update
            ' does not wait half a second.
            Me.tmrStat.Interval = 500
            Me.tmrStat.Enabled = True
            Me.tmrStat_Tick(sender, e)
        Catch ex As Exception
            If Config.Debug = True Then Utils.WriteLog("Settings Load Error: " & ex.Message)
        End Try
    End Sub

#End Region

#Region "Button Browse Wallpaper"

    ''' <summary>
    ''' Passes the image-extension filter, both title strings, the current portrait path and
    ''' Config.PathOutImm to Utils.OpenFile. The landscape button below does the same with its own
    ''' title and text box.
    ''' </summary>
    Private Sub btnBrowseP_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnBrowseP.Click
        Try
            Utils.OpenFile(Me, "*.jpg|*.gif|*.png|*.jpeg|*.bmp", Config.Title_SearchImage, Config.Title_ForPort, Me.txtWallP.Text, Config.PathOutImm)
        Catch ex As Exception
            If Config.Debug = True Then Utils.WriteLog("Settings btnBrowseP_Click Error: " & ex.Message)
        End Try
    End Sub

    Private Sub btnBrowseL_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnBrowseL.Click
        Try
            Utils.OpenFile(Me, "*.jpg|*.gif|*.png|*.jpeg|*.bmp", Config.Title_SearchImage, Config.Title_ForLand, Me.txtWallL.Text, Config.PathOutImm)
        Catch ex As Exception
            If Config.Debug = True Then Utils.WriteLog("Settings btnBrowseL_Click Error: " & ex.Message)
        End Try
    End Sub

#End Region

#Region "Button Colors"

    ''' <summary>
    ''' PickColor starts from the preview box's current color, and its result is written back into
    ''' that box. The preview's BackColor is where the chosen color is held. Focus then returns to
    ''' the button, and the other color buttons follow the same pattern.
    ''' </summary>
    Private Sub btnBackColor_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnBackColor.Click
        Try
            pcbBackColor.BackColor = Utils.PickColor(Me, pcbBackColor.BackColor)
            btnBackColor.Focus()

        Catch ex As Exception
            If Config.Debug = True Then Utils.WriteLog("Settings btnBackColor_Click Error: " & ex.Message)
        End Try
    End Sub

    Private Sub btnTopBarCol_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnTopBarCol.Click
        Try
            Me.pcbTopBarCol.BackColor = Utils.PickColor(Me, pcbTopBarCol.BackColor)
            btnTopBarCol.Focus()

        Catch ex As Exception
            If Config.Debug = True Then Utils.WriteLog("Settings btnTopBarCol_Click Error: " & ex.Message)
        End Try
    End Sub

    Private Sub btnTopTextCol_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnTopTextCol.Click
        Try
            Me.pcbTopTextCol.BackColor = Utils.PickColor(Me, pcbTopTextCol.BackColor)
            btnTopTextCol.Focus()

        Catch ex As Exception
            If Config.Debug = True Then Utils.WriteLog("Settings btnTopTextCol_Click Error: " & ex.Message)
        End Try
    End Sub

    Private Sub btnIcosColor_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnIcosColor.Click
        Try
            Me.pcbIcosColor.BackColor = Utils.PickColor(Me, pcbIcosColor.BackColor)
            btnIcosColor.Focus()

        Catch ex As Exception
            If Config.Debug = True Then Utils.WriteLog("Settings btnIcosColor_Click Error: " & ex.Message)
        End Try
    End Sub

    Private Sub btnShadow_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnShadow.Click
        Try
            Me.pcbIcosShadowColor.BackColor = Utils.PickColor(Me, pcbIcosShadowColor.BackColor)
            btnShadow.Focus()

        Catch ex As Exception
            If Config.Debug = True Then Utils.WriteLog("Settings btnShadow_Click Error: " & ex.Message)
        End Try
    End Sub

#End Region


#Region "Icons"

    ''' <summary>
    ''' Rebuilds cmbPage with the entries 1 to N and resizes NewNIcosPage to N entries. Growing from
    ''' 3 pages to 5 adds entries 3 and 4, which hold 0 and become 11. Shrinking from 5 to 2 drops
    ''' entries 2 to 4, and if those pages come back later they start at 11 again.
    ''' </summary>
    Private Sub nudNPages_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles nudNPages.ValueChanged
        Try
            Dim i, j As Integer

            ' The Decimal value is converted for parsing. A value of 0 leaves cmbPage empty and
            ' shrinks the array to zero length.
            i = Integer.Parse(Me.nudNPages.Value)
            cmbPage.Items.Clear()
            For j = 1 To i
                cmbPage.Items.Add(j)
            Next

            ' nudIcosPage stays disabled until a page is picked in cmbPage. While it is disabled,
            ' its ValueChanged handler writes nothing, so setting its value from code cannot
            ' overwrite an entry. Rebuilding the list above also clears the selection, so the user
            ' must pick a page again.
            nudIcosPage.Enabled = False

            ' The array is resized only when the count actually changes, so entries already stored
            ' keep their values.
            If i <> Me.NewNIcosPage.Length Then
                Dim OldPages As Integer = Me.NewNIcosPage.Length
                ReDim Preserve Me.NewNIcosPage(i - 1)
                ' The new slots from the ReDim hold 0 and become 11, which shows as 12. A page
                ' already stored as 0 keeps its one icon.
                For j = OldPages To i - 1
                    If Me.NewNIcosPage(j) = 0 Then Me.NewNIcosPage(j) = 11
                Next

            End If

        Catch ex As Exception
            If Config.Debug = True Then Utils.WriteLog("Settings nudNPages_ValueChanged Error: " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Parses the chosen page number, which starts at 1. nudIcosPage is enabled before its value is
    ''' set, so the assignment runs through nudIcosPage_ValueChanged. That handler writes back the
    ''' same count: a stored 11 shows as 12 and is stored again as 12 - 1 = 11.
    ''' </summary>
    Private Sub cmbPage_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbPage.SelectedIndexChanged
        Try
            Dim i As Integer = Integer.Parse(Me.cmbPage.Text)
            nudIcosPage.Enabled = True
            If i > Me.NewNIcosPage.Length Then
                nudIcosPage.Value = 12
                Exit Sub
            End If
            Me.nudIcosPage.Value = Me.NewNIcosPage(i - 1) + 1
        Catch ex As Exception
            If Config.Debug = True Then Utils.WriteLog("Settings cmbPage_SelectedIndexChanged Error: " & ex.Message)
        End Try
    End Sub
    Private Sub nudIcosPage_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles nudIcosPage.ValueChanged
        Try
            ' This is the only guard against writes from code. Anything that sets
            ' nudIcosPage.Value while it is enabled stores that value into the selected page's
            ' entry.
            If nudIcosPage.Enabled = True Then
                ' When cmbPage has no text, page 1 is assumed.
                Dim i As Integer = Integer.Parse(IIf(Me.cmbPage.Text <> String.Empty, Me.cmbPage.Text, 1))
                ' The shown value goes back with the minus-one offset, so a shown 12 is stored as
                ' 11.
                Me.NewNIcosPage(i - 1) = Integer.Parse(Me.nudIcosPage.Value) - 1

            End If
        Catch ex As Exception
            If Config.Debug = True Then Utils.WriteLog("Settings nudIcosPage_ValueChanged Error: " & ex.Message)
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Left empty so the default background erase is skipped and nothing is cleared before the form
    ''' draws itself through Redraw.
    ''' </summary>
    Protected Overrides Sub OnPaintBackground(ByVal e As System.Windows.Forms.PaintEventArgs)
    End Sub


End Class
