Imports System.IO
Imports Microsoft.WindowsCE.Forms

Public Class SettingsScreenTests
    Inherits ScreenTest

    <Fact>
    Public Sub StartFillsTheControlsFromTheCfgWithTheGroupsCollapsed()
        ' NumIcoBottom=2 appears as 3 because the count is stored minus one.
        Dim s As Settings = OpenScreen("DimAltIco=60", "NumIcoBottom=2", "ColorTopBar=10,20,30", "PathWallP=\x.jpg")
        Assert.Equal(60D, s.nudDimAltIco.Value)
        Assert.Equal(3D, s.nudNumIcoBottom.Value)
        Assert.Equal(Color.FromArgb(10, 20, 30).ToArgb(), s.pcbTopBarCol.BackColor.ToArgb())
        Assert.Equal("\x.jpg", s.txtWallP.Text)
        ' Values the changes leave alone come from the shipped cfg: no animation and 3 pages.
        Assert.Equal("Nothing", s.cmbAnimation.Text)
        Assert.Equal(3, s.cmbPage.Items.Count)
        Assert.Equal(Config.Label_lblBackground, s.lblBackground.Text)
        For Each Pair As Tuple(Of Panel, Label) In {Tuple.Create(s.pnlBackground, s.lblBackground), Tuple.Create(s.pnlBars, s.lblBars), _
                Tuple.Create(s.pnlIcons, s.lblIcons), Tuple.Create(s.pnlPages, s.lblPages), Tuple.Create(s.pnlGestures, s.lblGestures), _
                Tuple.Create(s.pnlNotifications, s.lblNotifications), Tuple.Create(s.pnlVarOptions, s.lblVarOptions)}
            ' A collapsed group is its header label plus 4 * Config.Scala tall.
            Assert.Equal(Pair.Item2.Height + 4 * Config.Scala, Pair.Item1.Height)
        Next
        Assert.True(s.pnlBackAll.Visible)
        Assert.Equal(Screen.PrimaryScreen.Bounds.Width, Phone.TopBarBMP.Width)
    End Sub

    <Fact>
    Public Sub LangTxtReplacesTheEnglishTexts()
        ' Only string fields whose names hold "_" are taken from lang.txt. The PathWallP line is
        ' ignored, so the path box stays empty.
        File.WriteAllLines(LangFile, {"Label_lblBackground=Sfondo", "Title_Settings=Impostazioni", "PathWallP=\not\a\text.jpg"})
        Try
            Dim s As Settings = OpenScreen()
            Assert.Equal("Sfondo", s.lblBackground.Text)
            Assert.Equal("Impostazioni", Config.Title_Settings)
            Assert.Equal("", s.txtWallP.Text)
        Finally
            ' Base Dispose deletes lang.txt but does not reset the shared texts, so they are put
            ' back here.
            Config.Label_lblBackground = "Background"
            Config.Title_Settings = "Settings"
        End Try
    End Sub

    <Fact>
    Public Sub AGroupsArrowExpandsAndCollapsesItAndMovesTheGroupsBelow()
        Dim s As Settings = OpenScreen()
        Dim Collapsed As Integer = s.pnlBackground.Height
        Raise(s.btnBackground, "OnClick")
        Assert.True(s.pnlBackground.Height > Collapsed)
        ' Whether expanded or collapsed, the next group sits 2 * Config.Scala below.
        Assert.Equal(s.pnlBackground.Bottom + 2 * Config.Scala, s.pnlBars.Top)
        Raise(s.btnBackground, "OnClick")
        Assert.Equal(Collapsed, s.pnlBackground.Height)
        Assert.Equal(s.pnlBackground.Bottom + 2 * Config.Scala, s.pnlBars.Top)
    End Sub

    <Fact>
    Public Sub PagesKeepAnIconCountForEachPageStoredMinusOne()
        ' Worked example with counts stored minus one: page 2's stored 7 shows as 8. Setting 20
        ' stores 19. Page 3, added by raising the page count, starts at a stored 11 and shows as
        ' 12.
        Dim s As Settings = OpenScreen("NPages=2", "NIcosPage=11,7")
        s.nudNPages.Value = 3
        Assert.Equal({"1", "2", "3"}, s.cmbPage.Items.Cast(Of Object).Select(Function(i) i.ToString()))
        s.cmbPage.SelectedIndex = 1
        Assert.Equal(8D, s.nudIcosPage.Value)
        s.nudIcosPage.Value = 20
        s.cmbPage.SelectedIndex = 2
        Assert.Equal(12D, s.nudIcosPage.Value)
        Assert.Equal({11, 19, 11}, GetType(Settings).GetField("NewNIcosPage", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(s))
    End Sub

    <Fact>
    Public Sub LinkedControlsFollowTheirSwitches()
        ' The name colour and shadow buttons follow the names switch, and the calendar days follow
        ' its switch. The slide speed and fade follow the Slide animation.
        Dim s As Settings = OpenScreen("ShowNameIcos=False", "ViewNumCalend=False", "Animation=Slide", "FadeSlides=True")
        Assert.False(s.btnIcosColor.Enabled Or s.btnShadow.Enabled Or s.nudDaysCalend.Enabled)
        Raise(s.chkShowIcoNames, "OnClick")
        Raise(s.chkCalend, "OnClick")
        Assert.True(s.btnIcosColor.Enabled And s.btnShadow.Enabled And s.nudDaysCalend.Enabled)
        Assert.True(s.tbVelSlide.Enabled And s.chkFadeSlides.Enabled And s.chkFadeSlides.Checked)
        s.cmbAnimation.Text = "Nothing"
        ' Leaving Slide also unchecks the fade, not only disables it.
        Assert.False(s.tbVelSlide.Enabled Or s.chkFadeSlides.Enabled Or s.chkFadeSlides.Checked)
    End Sub

    <Fact>
    Public Sub TheTimerRedrawsTheTopBarAndLaysOutAgainWhenTheDisplayTurns()
        Dim s As Settings = OpenScreen()
        Dim Bar As Bitmap = Phone.TopBarBMP
        s.pnlBackAll.Height = 50
        Pump(700)
        ' The timer replaces the top bar bitmap without laying out again, so the changed height
        ' survives while the display is unturned.
        Assert.NotSame(Bar, Phone.TopBarBMP)
        Assert.Equal(50, s.pnlBackAll.Height)
        Dim Before As ScreenOrientation = SystemSettings.ScreenOrientation
        ' Turning the display lays the sheet out again: screen height less the BackSet image's
        ' height.
        SystemSettings.ScreenOrientation = If(Before = ScreenOrientation.Angle0, ScreenOrientation.Angle90, ScreenOrientation.Angle0)
        Try
            Pump(700)
            Assert.Equal(Screen.PrimaryScreen.Bounds.Height - Config.BackSet.Image.Height, s.pnlBackAll.Height)
        Finally
            ' The turned orientation is kept in a shared field for the rest of the run, so it is
            ' restored.
            SystemSettings.ScreenOrientation = Before
        End Try
    End Sub

    <Fact>
    Public Sub DebucoStartsANewLogThatHoldsTheCaughtErrors()
        Dim Log As String = Path.Combine(DirProgram, "LogFileSettings.txt")
        File.WriteAllText(Log, "old session" & Environment.NewLine)
        ' A Debuco file in the program folder turns on debugging, which starts the log afresh with
        ' a start line.
        File.WriteAllText(Path.Combine(DirProgram, "Debuco"), "")
        Dim s As Settings = OpenScreen()
        ' A page text that is not a number makes the icon count handler fail. The error is caught
        ' and logged instead of thrown.
        s.cmbPage.Text = "not a page"
        s.nudIcosPage.Enabled = True
        s.nudIcosPage.Value = 5
        Dim Text As String = File.ReadAllText(Log)
        Assert.DoesNotContain("old session", Text)
        Assert.Contains("Start Debug iFonz Settings", Text)
        Assert.Contains("Settings nudIcosPage_ValueChanged Error", Text)
    End Sub

    <Fact>
    Public Sub WithSlideTheSheetSlidesInAndOutToTheEnd()
        Dim s As Settings = OpenScreen("Animation=Slide", "FadeSlides=True")
        ' After the slide-in, the sheet rests at X 0 with the opening flag cleared.
        Assert.False(s.OpenMe)
        Assert.Equal(0, s.OpenMeX)
        Assert.True(s.pnlBackAll.Visible)
        TapCancel(s)
        Pump(300)
        ' Cancel slides the sheet out to the end, clears the closing flag and disposes the screen.
        Assert.False(s.CloseMe)
        Assert.True(s.IsDisposed)
    End Sub

End Class
