Imports System.IO

Public Class DialogTests
    Inherits ScreenTest

    ''' <summary>
    ''' A fresh folder under the temp path, made unique per test by a GUID, so each listing shows
    ''' only the entries the constructor creates. Dispose deletes it.
    ''' </summary>
    Private ReadOnly Folder As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "ifonz-" & Guid.NewGuid().ToString("N"))).FullName
    ''' <summary>The folder as the program names it, from the root "\" (MONO_IOMAP maps it).</summary>
    Private ReadOnly Root As String = Folder.Replace("/", "\") & "\"

    ''' <summary>
    ''' Creates one subfolder and five empty files with different extensions, so the tests can check
    ''' both the extension filter and the order of the list. b.png is created before a.jpg but is
    ''' listed after it.
    ''' </summary>
    Public Sub New()
        Directory.CreateDirectory(Path.Combine(Folder, "sub"))
        For Each Name As String In {"b.png", "a.jpg", "c.txt", "d.wav", Path.Combine("sub", "e.gif")}
            File.WriteAllText(Path.Combine(Folder, Name), "")
        Next
    End Sub

    ''' <summary>
    ''' Returns the item texts in display order, so the assertions check which entries are listed
    ''' and also their order.
    ''' </summary>
    Private Shared Function Names(ByVal Dlg As FileDialog) As String()
        Return Dlg.lvFiles.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToArray()
    End Function

    ''' <summary>Focuses the item of that name, as a tap on it does.</summary>
    Private Shared Sub Pick(ByVal Dlg As FileDialog, ByVal Name As String)
        ' First throws when no item has that name, so a missing entry fails the test here rather
        ' than later.
        Dim Item As ListViewItem = Dlg.lvFiles.Items.Cast(Of ListViewItem).First(Function(i) i.Text = Name)
        Item.Focused = True
        Item.Selected = True
    End Sub

    <Fact>
    Public Sub BrowseWallpaperPutsThePickedPathInTheBoxAndCancelLeavesIt()
        Dim s As Settings = OpenScreen()
        Config.PathOutImm = Root
        s.txtWallP.Text = "as it was"
        Dim Listed() As String = Nothing
        ' Registered before the click because the click blocks until the modal dialog closes; the
        ' handler runs from the timer inside that modal loop.
        WhenOpen("FileDialog", Sub(Dlg) TapCancel(Dlg))
        Raise(s.btnBrowseP, "OnClick")
        Assert.Equal("as it was", s.txtWallP.Text)

        WhenOpen("FileDialog", Sub(Dlg)
                                   Listed = Names(Dlg)
                                   Pick(Dlg, "a.jpg")
                                   TapOk(Dlg)
                               End Sub)
        Raise(s.btnBrowseP, "OnClick")
        ' An assertion failing inside the handler only closes the dialog, so the failure is
        ' rethrown here once the click returns.
        ThrowFailure()
        ' The image browse lists ".." first, then the folder, then the matching files by name.
        ' c.txt and d.wav are filtered out.
        Assert.Equal({"..", "sub", "a.jpg", "b.png"}, Listed)
        Assert.Equal(Root & "a.jpg", s.txtWallP.Text)
        ' The chosen file's folder is kept, so the next image browse starts there.
        Assert.Equal(Root, Config.PathOutImm)

        Raise(s.btnDelP, "OnClick")
        Assert.Equal("", s.txtWallP.Text)
    End Sub

    <Fact>
    Public Sub TheSoundsBrowseListsOnlyWavFiles()
        Dim s As Settings = OpenScreen()
        Config.PathOutWav = Root
        Dim Listed() As String = Nothing
        Dim Ticker As Timer = Nothing
        WhenOpen("FileDialog", Sub(Dlg)
                                   Listed = Names(Dlg)
                                   ' The dialog's private status timer is fetched while the dialog
                                   ' is open. It is checked after the dialog closes to show it no
                                   ' longer ticks.
                                   Ticker = GetType(FileDialog).GetField("_tmrStat", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(Dlg)
                                   Pick(Dlg, "d.wav")
                                   ' Activating a file returns it and closes the dialog without
                                   ' tapping Ok.
                                   Raise(CType(Dlg, FileDialog).lvFiles, "OnItemActivate")
                               End Sub)
        Raise(s.btnBrowseSound, "OnClick")
        ThrowFailure()
        Assert.Equal({"..", "sub", "d.wav"}, Listed)
        Assert.Equal(Root & "d.wav", s.txtStartSound.Text)
        Assert.False(Ticker.Enabled)
        Raise(s.btnDelSound, "OnClick")
        Assert.Equal("", s.txtStartSound.Text)
    End Sub

    <Fact>
    Public Sub FoldersAreEnteredAndLeftByTheListTheMenuAndThePathCombo()
        OpenScreen()
        ' Shown modeless, so the test can drive the dialog directly without WhenOpen.
        Dim Dlg As New FileDialog With {.PathOut = Root & "sub\"}
        Dlg.Show()
        Assert.Equal({"..", "e.gif"}, Names(Dlg))
        ' The combo holds one entry per level from "\" down. For example, Root "\tmp\ifonz-x\"
        ' splits into 4 parts, and "\tmp\ifonz-x\sub\" has the 4 levels "\", tmp, ifonz-x and sub.
        Assert.Equal(Root.Split("\"c).Length, Dlg.cmbPath.Items.Count)
        Pick(Dlg, "..")
        Raise(Dlg.lvFiles, "OnItemActivate")
        Assert.Equal(Root, Dlg.PathOut)
        ' With no extensions set, every file is listed after the folders.
        Assert.Equal({"..", "sub", "a.jpg", "b.png", "c.txt", "d.wav"}, Names(Dlg))
        Pick(Dlg, "sub")
        Raise(Dlg.lvFiles.ContextMenu, "OnPopup")
        Assert.Equal(Root & "sub\", Dlg.PathOut)
        ' Picking the entry above the current folder goes up one level and drops the deeper entry
        ' from the combo.
        Dlg.cmbPath.SelectedIndex = Dlg.cmbPath.Items.Count - 2
        Assert.Equal(Root, Dlg.PathOut)
        Assert.Equal(Root.Split("\"c).Length - 1, Dlg.cmbPath.Items.Count)
        Dlg.cmbPath.SelectedIndex = 0
        ' Index 0 is the root "\", where no ".." entry is listed.
        Assert.Equal("\", Dlg.PathOut)
        Assert.DoesNotContain("..", Names(Dlg))
    End Sub

    <Fact>
    Public Sub SaveModeReturnsTheTypedNameAndAsksBeforeOverwriting()
        OpenScreen()
        Dim Dlg As New FileDialog With {.PathOut = Root, .Save = True}
        Dlg.Show()
        Assert.True(Dlg.txtFileName.Enabled)
        Dlg.txtFileName.Text = "a.jpg"
        ' Typing an existing name asks before overwriting; answering No must keep the dialog open.
        WhenOpen("MessageBox", Sub(Box) Box.DialogResult = DialogResult.No)
        TapOk(Dlg)
        ThrowFailure()
        Assert.True(Dlg.Visible)
        Dlg.txtFileName.Text = "new.jpg"
        TapOk(Dlg)
        Assert.Equal(Root & "new.jpg", Dlg.Filename)
        Assert.False(Dlg.Visible)
    End Sub

    <Fact>
    Public Sub ThePickerGivesTheColourSetOnOkAndTheOldOneOnCancel()
        ' BackCol is blue here, so the blue spin box opens at 255.
        Dim s As Settings = OpenScreen("BackCol=0,0,255")
        WhenOpen("ColorDialog", Sub(Dlg)
                                    Dim Picker As ColorDialog = Dlg
                                    Assert.Equal(255D, Picker.nudBlue.Value)
                                    Picker.nudRed.Value = 255
                                    Picker.nudBlue.Value = 0
                                    TapOk(Picker)
                                End Sub)
        Raise(s.btnBackColor, "OnClick")
        ThrowFailure()
        Assert.Equal(Color.Red.ToArgb(), s.pcbBackColor.BackColor.ToArgb())

        WhenOpen("ColorDialog", Sub(Dlg)
                                    CType(Dlg, ColorDialog).nudGreen.Value = 255
                                    TapCancel(Dlg)
                                End Sub)
        ' Cancel discards the green change and keeps the old top bar colour, which the assertion
        ' takes to be black in the shipped iFonz.cfg.
        Raise(s.btnTopBarCol, "OnClick")
        Assert.Equal(Color.Black.ToArgb(), s.pcbTopBarCol.BackColor.ToArgb())
    End Sub

    <Fact>
    Public Sub WithSlideTheDialogsFoldInAndOutOverTheSheet()
        Dim s As Settings = OpenScreen("Animation=Slide")
        Config.PathOutImm = Root
        Dim SheetHidden, FoldedIn As Boolean
        WhenOpen("FileDialog", Sub(Dlg)
                                   SheetHidden = Not s.pnlBackAll.Visible
                                   ' While the dialog is open, the sheet is hidden and the fold-in
                                   ' flag is already cleared, so the fold has run to its end
                                   ' before the dialog shows.
                                   FoldedIn = Not s.OpenSettings
                                   TapCancel(Dlg)
                               End Sub)
        Raise(s.btnBrowseP, "OnClick")
        ThrowFailure()
        Assert.True(SheetHidden And FoldedIn)
        Assert.False(s.CloseSettings)
        Assert.True(s.pnlBackAll.Visible)
        ' After the fold-out, the sheet's offset rests at the bottom of the screen.
        Assert.Equal(Screen.PrimaryScreen.Bounds.Height, s.OpenSetY)
    End Sub

    Public Overrides Sub Dispose()
        Directory.Delete(Folder, True)
        ' These paths are shared state that outlive the test, so they are reset to "\" so that
        ' later browses do not start in the deleted folder.
        Config.PathOutImm = "\"
        Config.PathOutWav = "\"
        MyBase.Dispose()
    End Sub

End Class
