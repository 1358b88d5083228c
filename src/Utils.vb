Imports System.Drawing.Imaging
Imports System.IO
Imports System.Reflection
Imports Microsoft.Win32

''' <summary>
''' What the screens share: the debug log, screenshots and fades, iFonz.cfg and lang.txt, the
''' registry, and the file and colour dialogs.
''' </summary>
Module Utils

    ''' <summary>The general settings that iFonz.cfg holds, a Name=Value line each.</summary>
    Private ReadOnly CfgNames() As String = {"PathWallP", "PathWallL", "WallFitP", "WallFitL", "BackCol", _
        "ColorNameIcos", "ShadowNameIcos", "ColorTopBar", "ColorTextTop", "TopBarTransp", "BottomBarTransp", _
        "FadeInOut", "FadeSlides", "NPages", "NIcosPage", "ViewWelcome", "Animation", "ShowNameIcos", _
        "StartSound", "DimAltIco", "DimLargIco", "WinStartup", "VelSlide", "VisDay", "VisNDay", _
        "GestMinimize", "GestSettings", "RequestExit", "PushIcons", "ViewNumCalls", "ViewNumSMS", _
        "ViewNumMMS", "ViewNumEmail", "ViewNumVoiceMail", "ViewNumTasks", "ViewNumCalend", _
        "CalendarDays", "NumIcoP", "NumIcoL", "NumIcoBottom", "TopBarSettings"}

    ''' <summary>Appends a timestamped line to LogFileSettings.txt in the program folder.</summary>
    Public Sub WriteLog(ByVal Text As String)
        File.AppendAllText(Path.Combine(DirProgram, "LogFileSettings.txt"), Now.ToString("yyyy-MM-dd HH:mm:ss") & " " & Text & Environment.NewLine)
    End Sub

    ''' <summary>
    ''' What the screen shows in Area. On the device a form fills the screen from its top left
    ''' corner, so a form's client rectangle is that part of the screen.
    ''' </summary>
    Public Function GetScreenshot(ByVal g As Graphics, ByVal Area As Rectangle) As Bitmap
        Dim Shot As New Bitmap(Area.Width, Area.Height)
        Using gr As Graphics = Graphics.FromImage(Shot)
            gr.CopyFromScreen(Area.Location, Point.Empty, Area.Size)
        End Using
        Return Shot
    End Function

    ''' <summary>Draws Bmp at X, Y with the opacity Alpha, from 0 (unseen) to 255 (opaque).</summary>
    Public Sub DrawAlpha(ByVal g As Graphics, ByVal Bmp As Bitmap, ByVal Alpha As Integer, ByVal X As Integer, ByVal Y As Integer)
        Dim Matrix As New ColorMatrix
        Matrix.Matrix33 = Alpha / 255.0F
        Using Attributes As New ImageAttributes
            Attributes.SetColorMatrix(Matrix)
            g.DrawImage(Bmp, New Rectangle(X, Y, Bmp.Width, Bmp.Height), 0, 0, Bmp.Width, Bmp.Height, GraphicsUnit.Pixel, Attributes)
        End Using
    End Sub

    ''' <summary>Hands each Name=Value line of the file whose name is a Config field to Take.</summary>
    Private Sub ReadFields(ByVal FilePath As String, ByVal Take As Action(Of FieldInfo, String))
        For Each Line As String In File.ReadAllLines(FilePath)
            Dim i As Integer = Line.IndexOf("="c)
            Dim Field As FieldInfo = If(i > 0, GetType(Config).GetField(Line.Substring(0, i)), Nothing)
            If Not Field Is Nothing Then Take(Field, Line.Substring(i + 1))
        Next
    End Sub

    ''' <summary>
    ''' Fills the general settings from CfgFile in the program folder. Colours are "R,G,B", the
    ''' per-page icon counts a list "11,11,11".
    ''' </summary>
    Public Sub LoadSettings(ByVal CfgFile As String)
        ReadFields(Path.Combine(DirProgram, CfgFile), _
            Sub(Field As FieldInfo, Text As String)
                If Array.IndexOf(CfgNames, Field.Name) < 0 Then Exit Sub
                If Field.FieldType Is GetType(Color) Then
                    Dim RGB() As String = Text.Split(","c)
                    Field.SetValue(Nothing, Color.FromArgb(CInt(RGB(0)), CInt(RGB(1)), CInt(RGB(2))))
                ElseIf Field.FieldType Is GetType(Integer()) Then
                    Field.SetValue(Nothing, Text.Split(","c).Select(Function(n) CInt(n)).ToArray())
                Else
                    Field.SetValue(Nothing, Convert.ChangeType(Text, Field.FieldType, Globalization.CultureInfo.InvariantCulture))
                End If
            End Sub)
    End Sub

    ''' <summary>Writes every general setting to CfgFile, the program folder's iFonz.cfg when empty.</summary>
    Public Sub SaveSettings(ByVal CfgFile As String)
        If CfgFile = String.Empty Then CfgFile = "iFonz.cfg"
        Dim Lines As New List(Of String)
        For Each Name As String In CfgNames
            Dim Value As Object = GetType(Config).GetField(Name).GetValue(Nothing)
            If TypeOf Value Is Color Then
                Dim Col As Color = Value
                Value = Col.R & "," & Col.G & "," & Col.B
            ElseIf TypeOf Value Is Integer() Then
                Value = String.Join(",", CType(Value, Integer()).Select(Function(n) n.ToString()).ToArray())
            End If
            Lines.Add(Name & "=" & Value)
        Next
        File.WriteAllLines(Path.Combine(DirProgram, CfgFile), Lines.ToArray())
    End Sub

    ''' <summary>
    ''' Where lang.txt exists, each Name=Text line replaces the Config text of that name. Only the
    ''' texts are replaced: their names, unlike the settings', hold a "_" (Menu_, Label_, ...).
    ''' </summary>
    Public Sub LoadLanguage()
        If Not File.Exists(LangFile) Then Exit Sub
        ReadFields(LangFile, _
            Sub(Field As FieldInfo, Text As String)
                If Field.FieldType Is GetType(String) AndAlso Field.Name.Contains("_") Then Field.SetValue(Nothing, Text)
            End Sub)
    End Sub

    ''' <summary>Writes a string value under HKEY_CURRENT_USER\Software\iFonz, in the sub key Key if given.</summary>
    Public Sub SetMyReg(ByVal Name As String, ByVal Value As String, ByVal Key As String)
        Using RegKey As RegistryKey = Registry.CurrentUser.CreateSubKey("Software\iFonz" & If(Key = String.Empty, "", "\" & Key))
            RegKey.SetValue(Name, Value)
        End Using
    End Sub

    ''' <summary>
    ''' Shows the file dialog on the folder PathOut. When a file is chosen, FileName gets its full
    ''' path and PathOut its folder, where the next search starts; after Cancel both stay.
    ''' </summary>
    Public Sub OpenFile(ByVal Frm As Settings, ByVal Exts As String, ByVal Title1 As String, ByVal Title2 As String, ByRef FileName As String, ByRef PathOut As String)
        Using Dlg As New FileDialog
            Dlg.Exts = Exts
            Dlg.Title1 = Title1
            Dlg.Title2 = Title2
            Dlg.PathOut = PathOut
            ShowFolded(Frm, Dlg)
            If Dlg.Filename <> String.Empty Then
                FileName = Dlg.Filename
                PathOut = Dlg.PathOut
            End If
        End Using
    End Sub

    ''' <summary>Shows the colour picker on Col: the colour set there after Ok, Col after Cancel.</summary>
    Public Function PickColor(ByVal Frm As Settings, ByVal Col As Color) As Color
        Using Dlg As New ColorDialog
            Dlg.PickedColor = Col
            ShowFolded(Frm, Dlg)
            Return Dlg.PickedColor
        End Using
    End Function

    ''' <summary>
    ''' Shows a dialog over the Settings sheet. With the Slide animation the dialog's picture
    ''' (BmpSettings2) folds in over the sheet's (BmpSettings) as it opens, and the screenshot the
    ''' dialog leaves in BmpSettings2 folds out as it closes.
    ''' </summary>
    Private Sub ShowFolded(ByVal Frm As Settings, ByVal Dlg As Form)
        Dim Slide As Boolean = Config.Animation = "Slide"
        If Slide Then
            If Not BmpSettings Is Nothing Then BmpSettings.Dispose()
            Using FormGraphics As Graphics = Frm.CreateGraphics()
                BmpSettings = GetScreenshot(FormGraphics, Frm.ClientRectangle)
            End Using
            Dim Picture As New Bitmap(Screen.PrimaryScreen.Bounds.Width, Screen.PrimaryScreen.Bounds.Height)
            Dlg.DrawToBitmap(Picture, New Rectangle(Point.Empty, Picture.Size))
            If Not BmpSettings2 Is Nothing Then BmpSettings2.Dispose()
            BmpSettings2 = Picture
            Frm.pnlBackAll.Visible = False
            Frm.OpenSettings = True
            Frm.Redraw(Frm.ClientRectangle)
        End If
        Dlg.ShowDialog()
        If Slide Then
            Frm.CloseSettings = True
            Frm.Redraw(Frm.ClientRectangle)
            Frm.pnlBackAll.Visible = True
        End If
    End Sub

End Module
