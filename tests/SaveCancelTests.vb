Imports System.IO

Public Class SaveCancelTests
    Inherits ScreenTest

    ''' <summary>
    ''' The folder where Save puts or removes the iFonz.lnk startup shortcut; Dispose deletes it.
    ''' </summary>
    Private ReadOnly StartUp As String = Path.Combine(DirProgram, "StartUp")

    ''' <summary>Taps Save and answers the confirmation with Answer.</summary>
    Private Sub SaveAnswering(ByVal s As Settings, ByVal Answer As DialogResult)
        ' The confirmation is modal, so its answer is set up before the tap that opens it.
        WhenOpen("MessageBox", Sub(Box) Box.DialogResult = Answer)
        TapOk(s)
        ThrowFailure()
    End Sub

    <Fact>
    Public Sub SaveWritesEveryValueTheShortcutAndTheRegistryAndCloses()
        Dim s As Settings = OpenScreen()
        s.nudDimLargIco.Value = 100
        s.pcbIcosShadowColor.BackColor = Color.FromArgb(1, 2, 3)
        s.nudNumIcoBottom.Value = 6
        s.chkWinStartup.Checked = True
        SaveAnswering(s, DialogResult.Yes)
        ' Save answered Yes writes everything and disposes the screen.
        Assert.True(s.IsDisposed)
        Dim Cfg() As String = File.ReadAllLines(CfgPath)
        Assert.Contains("DimLargIco=100", Cfg)
        Assert.Contains("ShadowNameIcos=1,2,3", Cfg)
        ' The bottom icon count is stored one less than shown: 6 on screen becomes 5.
        Assert.Contains("NumIcoBottom=5", Cfg)
        Assert.Contains("WinStartup=True", Cfg)
        ' The registry value is written as the string "True".
        Assert.Equal("True", RegValue("SettingsSaved"))
        Assert.Contains("iFonz.exe", File.ReadAllText(Path.Combine(StartUp, "iFonz.lnk")))

        ' Reopening reads the saved cfg. Unchecking the startup switch and saving again must
        ' remove the shortcut.
        s = OpenScreen()
        Assert.Equal(100D, s.nudDimLargIco.Value)
        s.chkWinStartup.Checked = False
        SaveAnswering(s, DialogResult.Yes)
        Assert.False(File.Exists(Path.Combine(StartUp, "iFonz.lnk")))
    End Sub

    <Fact>
    Public Sub SaveStopsOnAMissingFileAndOnNo()
        Dim s As Settings = OpenScreen()
        s.nudDimLargIco.Value = 100
        s.txtStartSound.Text = Path.Combine(DirProgram, "missing.wav")
        Dim Caption As String = Nothing
        WhenOpen("MessageBox", Sub(Box)
                                   Caption = Box.Text
                                   Box.Close()
                               End Sub)
        TapOk(s)
        ThrowFailure()
        ' A start sound that does not exist stops Save with an error box before any confirmation
        ' is asked.
        Assert.Equal(Config.Message_Error, Caption)
        s.txtStartSound.Text = ""
        SaveAnswering(s, DialogResult.No)
        Assert.False(s.IsDisposed)
        ' After No, the cfg still holds the shipped 48.
        Assert.Contains("DimLargIco=48", File.ReadAllLines(CfgPath))
    End Sub

    <Fact>
    Public Sub CancelSavesNothingAndSetsSettingsSavedFalse()
        Dim s As Settings = OpenScreen()
        Dim Before As String = File.ReadAllText(CfgPath)
        s.nudDimLargIco.Value = 100
        TapCancel(s)
        Assert.True(s.IsDisposed)
        Assert.Equal(Before, File.ReadAllText(CfgPath))
        Assert.Equal("False", RegValue("SettingsSaved"))
    End Sub

    ''' <summary>
    ''' Loading iFonz.cfg first resets the settings, so the second load must replace every value.
    ''' The path holds "=" and survives because each line is split at its first "=". The colour
    ''' comes back as R,G,B. The list keeps its 0.
    ''' </summary>
    <Fact>
    Public Sub ASaveThenALoadGivesEveryValueBack()
        Utils.LoadSettings("iFonz.cfg")
        Config.PathWallP = "\My Pictures\a=b.jpg"
        Config.BackCol = Color.FromArgb(200, 100, 50)
        Config.NIcosPage = {5, 29, 0}
        Config.FadeSlides = True
        Config.VelSlide = 3
        Utils.SaveSettings("roundtrip.cfg")
        Dim Saved As String = File.ReadAllText(Path.Combine(DirProgram, "roundtrip.cfg"))
        Try
            Utils.LoadSettings("iFonz.cfg")
            Utils.LoadSettings("roundtrip.cfg")
            Assert.Equal("\My Pictures\a=b.jpg", Config.PathWallP)
            Assert.Equal(Color.FromArgb(200, 100, 50).ToArgb(), Config.BackCol.ToArgb())
            Assert.Equal({5, 29, 0}, Config.NIcosPage)
            Utils.SaveSettings("roundtrip.cfg")
            ' Saving the reloaded values gives the same text, so FadeSlides and VelSlide
            ' round-trip as well.
            Assert.Equal(Saved, File.ReadAllText(Path.Combine(DirProgram, "roundtrip.cfg")))
        Finally
            ' The base class restores only iFonz.cfg, so this file is removed here.
            File.Delete(Path.Combine(DirProgram, "roundtrip.cfg"))
        End Try
    End Sub

    Public Overrides Sub Dispose()
        If Directory.Exists(StartUp) Then Directory.Delete(StartUp, True)
        MyBase.Dispose()
    End Sub

End Class
