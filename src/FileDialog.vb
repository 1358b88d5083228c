' Shows a full-screen file picker that browses folders in a list view and lets the user either
' pick an existing file or type a new name to save under; the chosen full path is left in Filename
' when the form closes, and Filename is empty on Cancel. The caller sets PathOut, Exts, Save and
' the titles before showing it. Load fills cmbPath from PathOut and starts a half-second timer.
' The timer refreshes the top icons, moves Cancel after a rotation and invalidates the form, so
' OnPaint redraws through the shared Config.BmpSettings2 bitmap. Only cmbPath_SelectedIndexChanged
' calls ListDirectory, so moving between folders works by rebuilding the combo items and selecting
' the last one. Each path that closes the form stores a screenshot in Config.BmpSettings2 and
' stops and disposes the timer.
Imports System.Windows.Forms
Imports System.Drawing
Imports System.IO
Imports System.Collections
Imports System.ComponentModel

Public Class FileDialog


   ''' <summary>
   ''' Current folder, kept with a trailing backslash ("\" is the root) so that PathOut &amp; name
   ''' gives a full path.
   ''' </summary>
   Public PathOut As String = "\"
   ''' <summary>
   ''' Result of the dialog; an empty value means nothing was chosen.
   ''' </summary>
   Public Filename As String
   ''' <summary>
   ''' Pipe-separated search patterns passed one by one to GetFiles, for example "*.jpg|*.png"; an
   ''' empty value lists every file.
   ''' </summary>
   Public Exts As String
   Public Title1 As String = Config.Title_SearchFile
   ''' <summary>
   ''' Optional second line; when it is empty, Title1 is drawn lower instead.
   ''' </summary>
   Public Title2 As String
   ''' <summary>
   ''' In save mode the name box can be edited, and a typed name is taken ahead of the focused item,
   ''' with a prompt before overwriting.
   ''' </summary>
   Public Save As Boolean = False

   Dim btnOk As iFonzButton = New iFonzButton("Ok", Me, New Point(5 * Config.Scala, 27 * Config.Scala), Config.Ok)
   ''' <summary>
   ''' This uses the screen width at construction time; tmrStat_Tick sets the position again
   ''' whenever the display rotation changes.
   ''' </summary>
   Dim btnCancel As iFonzButton = New iFonzButton("Cancel", Me, New Point(Screen.PrimaryScreen.Bounds.Width - Config.Cancel.Width - 5 * Config.Scala, 27 * Config.Scala), Config.Cancel)

   Private WithEvents tmrStat As New Timer

   ''' <summary>
   ''' Last display rotation seen by the timer, used to tell when Cancel must be moved.
   ''' </summary>
   Private PrevRotation As Integer = -1

   Protected Overrides Sub OnPaintBackground(ByVal e As System.Windows.Forms.PaintEventArgs)
      ' Don't do anything here. This will prevent flickering.
   End Sub

   ''' <summary>
   ''' Redraws the whole screen into a new full-size bitmap and copies it in one call; the previous
   ''' bitmap in Config.BmpSettings2 is disposed first.
   ''' </summary>
   Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
      Try
         Dim ResX As Integer = Screen.PrimaryScreen.Bounds.Width
         Dim ResY As Integer = Screen.PrimaryScreen.Bounds.Height

         ' New Buffer
         If Not Config.BmpSettings2 Is Nothing Then Config.BmpSettings2.Dispose()
         Config.BmpSettings2 = New Bitmap(ResX, ResY)

         ' Draws on the form using the buffer                        
         Using gr As Graphics = Graphics.FromImage(Config.BmpSettings2)
            gr.Clear(Color.FromArgb(197, 204, 212))
            gr.FillRectangle(Config.BackSet, 0, 0, ResX, Config.BackSet.Image.Height)

            Using f As New Font("Tahoma", 12, FontStyle.Bold), fr As New Font("Tahoma", 11, FontStyle.Bold), Black As New SolidBrush(Color.Black), White As New SolidBrush(Color.White)

               Dim sizeString As SizeF = gr.MeasureString(Title1, f)
               ' Centres the title in the gap between Ok's right edge and Cancel's left edge; with
               ' Ok at X 5 and width 40, Cancel at 195 and a 60-wide string, x = 150/2 - 30 + 45 =
               ' 90.
               Dim xTitle As Integer = (btnCancel.X - (btnOk.X + btnOk.Width)) / 2 - sizeString.Width / 2 + (btnOk.X + btnOk.Width)
               If Title2 <> String.Empty Then
                  ' A black copy drawn one Scala unit above the white text acts as a shadow.
                  gr.DrawString(Title1, f, Black, xTitle, (39 * Config.Scala) - sizeString.Height)
                  gr.DrawString(Title1, f, White, xTitle, 40 * Config.Scala - sizeString.Height)

                  Dim sizeString2 As SizeF = gr.MeasureString(Title2, fr)
                  Dim xTitle2 As Integer = (btnCancel.X - (btnOk.X + btnOk.Width)) / 2 - sizeString2.Width / 2 + (btnOk.X + btnOk.Width)
                  gr.DrawString(Title2, fr, Black, xTitle2, (59 * Config.Scala) - sizeString2.Height)
                  gr.DrawString(Title2, fr, White, xTitle2, 60 * Config.Scala - sizeString2.Height)
               Else
                  gr.DrawString(Title1, f, Black, xTitle, (50 * Config.Scala) - sizeString.Height)
                  gr.DrawString(Title1, f, White, xTitle, 51 * Config.Scala - sizeString.Height)
               End If
            End Using

            btnOk.Paint(gr)
            btnCancel.Paint(gr)

            ' The top bar is drawn last so that it lies over anything beneath it.
            gr.DrawImage(Phone.TopBarBMP, 0, 0)
         End Using


         ' Draws the buffer
         e.Graphics.DrawImage(Config.BmpSettings2, 0, 0)
      Catch ex As Exception
         If Config.Debug Then Utils.WriteLog("File Dialog OnPaint Error: " & ex.Message)
      End Try
   End Sub

   ''' <summary>
   ''' Paints at once through OnPaint instead of waiting for Invalidate; the area is only passed
   ''' along, and OnPaint still repaints the full screen.
   ''' </summary>
   Public Sub Redraw(ByVal Area As Rectangle)
      Try
         Using WindowGraphics As Graphics = CreateGraphics()
            OnPaint(New PaintEventArgs(WindowGraphics, Area))
         End Using
      Catch ex As Exception
         If Config.Debug Then Utils.WriteLog("File Dialog Redraw Error: " & ex.Message)
      End Try
   End Sub

   Private Sub FileDialog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Click
      Try
         ' Drawing the pushed state and then the released state gives visible press feedback
         ' before the action runs.
         If btnOk.HitTest(MousePosition.X, MousePosition.Y) Then
            btnOk.Pushed = True
            Redraw(btnOk.ClientArea)
            btnOk.Pushed = False
            Redraw(btnOk.ClientArea)

            ' With no name yet, Ok acts like activating the focused item, or like saving the typed
            ' name in save mode; a Filename that is already set is accepted and the form closes.
            If Filename = String.Empty Then
               If Not lvFiles.FocusedItem Is Nothing Or Save Then
                  lvFiles_ItemActivate(sender, e)
               End If
            Else
               If Not Config.BmpSettings2 Is Nothing Then Config.BmpSettings2.Dispose()
               Using WindowGraphics As Graphics = CreateGraphics(), Shot As Bitmap = Utils.GetScreenshot(WindowGraphics, ClientRectangle)
                  Config.BmpSettings2 = New Bitmap(Shot)
               End Using
               ' The timer is stopped and disposed before Close so that no later tick repaints the
               ' closing form.
               tmrStat.Enabled = False : tmrStat.Dispose() : Close() : Exit Sub
            End If
         End If

         If btnCancel.HitTest(MousePosition.X, MousePosition.Y) Then
            btnCancel.Pushed = True
            Redraw(btnCancel.ClientArea)
            btnCancel.Pushed = False
            Redraw(btnCancel.ClientArea)
            ' Clearing Filename is how the caller learns that the dialog was cancelled.
            Filename = String.Empty

            If Not Config.BmpSettings2 Is Nothing Then Config.BmpSettings2.Dispose()
            Using WindowGraphics As Graphics = CreateGraphics(), Shot As Bitmap = Utils.GetScreenshot(WindowGraphics, ClientRectangle)
               Config.BmpSettings2 = New Bitmap(Shot)
            End Using
            tmrStat.Enabled = False : tmrStat.Dispose() : Close() : Exit Sub
         End If
      Catch ex As Exception
         If Config.Debug Then Utils.WriteLog("File Dialog Click Error: " & ex.Message)
      End Try
   End Sub

   Private Sub FileDialog_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
      Try
         ' Moves the list top to 93 Scala units while keeping its bottom edge fixed; for example,
         ' Top 100 at Scala 1 adds 7 to Height.
         lvFiles.Height += lvFiles.Top - 93 * Config.Scala
         lvFiles.Top = 93 * Config.Scala
         If Config.Scala > 1 Then lvFiles.SmallImageList = imgFilesVGA

         cmbPath.Items.Clear()
         ' The folder name at split index i gets i leading spaces, so Pics in \Storage Card\Pics\
         ' gets two; cmbPath_SelectedIndexChanged trims this indentation away again.
         Dim path() As String = PathOut.Split("\"c)
         cmbPath.Items.Add("\")
         For i As Integer = 1 To path.Length - 1
            If Not path(i) Is String.Empty Then
               cmbPath.Items.Add(Space(i) & path(i))
            End If
         Next
         ' Selecting the deepest folder is what leads to the first listing, through
         ' cmbPath_SelectedIndexChanged.
         cmbPath.Text = cmbPath.Items(cmbPath.Items.Count - 1)

         ' Set buttons skin
         btnOk.ImageDown = Config.Ok_Push
         btnCancel.ImageDown = Config.Cancel_Push

         ' Focus
         lvFiles.Focus()

         ' TextBox
         txtFileName.Enabled = Save

         tmrStat.Interval = 500
         ' The first tick runs at once so that the icons and Cancel's position are set without
         ' waiting 500 ms.
         tmrStat.Enabled = True : tmrStat_Tick(sender, e)
      Catch ex As Exception
         If Config.Debug Then Utils.WriteLog("File Dialog Load Error: " & ex.Message)
      End Try
   End Sub

   ''' <summary>
   ''' Fills lv with ".." (image 0), then folders (image 1), then files (images 2 to 6 by
   ''' extension); other handlers read ImageIndex to tell parent, folder and file apart.
   ''' </summary>
   Private Sub ListDirectory(ByVal Perc As String, ByVal lv As ListView)
      Try
         Windows.Forms.Cursor.Current = Cursors.WaitCursor
         Cursor.Show()

         lv.Items.Clear()
         ' Both lists are keyed by full path and sorted on it, so in one folder they sort by name;
         ' a file matched by two patterns makes Add throw, and the Catch then leaves the list
         ' empty.
         Dim D As New SortedList
         Dim F As New SortedList

         Dim di As DirectoryInfo = New DirectoryInfo(Perc)

         Dim sysinfo As FileSystemInfo
         For Each sysinfo In di.GetDirectories
            D.Add(sysinfo.FullName, sysinfo.Name)
         Next

         If Exts <> String.Empty Then
            For Each Estensione As String In Exts.Split("|"c)
               Dim sysinfo2 As FileInfo
               For Each sysinfo2 In di.GetFiles(Estensione)
                  F.Add(sysinfo2.FullName, sysinfo2.Name)
               Next
            Next
         Else
            Dim sysinfo2 As FileInfo
            For Each sysinfo2 In di.GetFiles
               F.Add(sysinfo2.FullName, sysinfo2.Name)
            Next
         End If


         ' ".." is left out only when Perc is exactly the root.
         If Perc <> "\" Then
            Dim li As New ListViewItem("..")
            li.ImageIndex = 0
            lv.Items.Add(li)
         End If

         For Each key As String In D.Values
            Dim li As New ListViewItem(key)
            li.ImageIndex = 1
            lv.Items.Add(li)
         Next

         For Each key As String In F.Values
            Dim li As New ListViewItem(key)

            ' Only the copy used for the extension test is lowercased; the item text keeps its
            ' original case.
            key = key.ToLower
            If key.EndsWith(".exe") Or key.EndsWith(".lnk") Then li.ImageIndex = 2 _
            Else If key.EndsWith(".jpg") Or key.EndsWith(".bmp") Or key.EndsWith(".jpeg") Or key.EndsWith(".png") Or key.EndsWith(".gif") Or key.EndsWith(".tif") Then li.ImageIndex = 3 _
            Else If key.EndsWith(".mp3") Or key.EndsWith(".wav") Or key.EndsWith(".mid") Then li.ImageIndex = 4 _
            Else If key.EndsWith(".ifonz") Then li.ImageIndex = 6 _
            Else li.ImageIndex = 5


            lv.Items.Add(li)
         Next
      Catch ex As Exception
         If Config.Debug Then Utils.WriteLog("File Dialog ListDirectory Error: " & ex.Message)
      Finally
         ' The cursor is restored in Finally, so an error during listing still clears the wait
         ' cursor.
         Cursor.Current = Cursors.Default
         Cursor.Hide()
      End Try
   End Sub

   ''' <summary>
   ''' Also called from the Ok button, miOpen_Click and, through it, cmMenu_Popup, not only from
   ''' list activation.
   ''' </summary>
   Private Sub lvFiles_ItemActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvFiles.ItemActivate
      Try
         If Save AndAlso txtFileName.Text <> String.Empty Then
            Filename = PathOut & txtFileName.Text

            ' Answering No keeps the form open and clears Filename.
            If File.Exists(Filename) Then
               If MessageBox.Show(Config.Message_OverwriteFile, Config.Message_RequestConfirm, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.No Then
                  ' Answering No keeps the dialog open, with no name chosen.
                  Filename = String.Empty : Exit Sub ' Prevent from overwriting
               End If
            End If

            If Not Config.BmpSettings2 Is Nothing Then Config.BmpSettings2.Dispose()
            Using WindowGraphics As Graphics = CreateGraphics(), Shot As Bitmap = Utils.GetScreenshot(WindowGraphics, ClientRectangle)
               Config.BmpSettings2 = New Bitmap(Shot)
            End Using
            tmrStat.Enabled = False : tmrStat.Dispose() : Close()
            Exit Sub
         End If

         If Not lvFiles.FocusedItem Is Nothing Then
            If lvFiles.FocusedItem.ImageIndex = 0 Then

               ' Parent dir
               PathOut = PathOut.Substring(0, PathOut.Length - 1)
               PathOut = PathOut.Substring(0, PathOut.LastIndexOf("\") + 1)

               cmbPath.Items.Clear()
               Dim path() As String = PathOut.Split("\"c)
               cmbPath.Items.Add("\")
               For i As Integer = 1 To path.Length - 1
                  If Not path(i) Is String.Empty Then
                     cmbPath.Items.Add(Space(i) & path(i))
                  End If
               Next
               cmbPath.Text = cmbPath.Items(cmbPath.Items.Count - 1)

            ElseIf lvFiles.FocusedItem.ImageIndex = 1 Then

               'Folder            
               PathOut = PathOut & lvFiles.FocusedItem.Text & "\"

               cmbPath.Items.Clear()
               Dim path() As String = PathOut.Split("\"c)
               cmbPath.Items.Add("\")
               For i As Integer = 1 To path.Length - 1
                  If Not path(i) Is String.Empty Then
                     cmbPath.Items.Add(Space(i) & path(i))
                  End If
               Next
               cmbPath.Text = cmbPath.Items(cmbPath.Items.Count - 1)

            Else

               ' For a file, txtFileName already holds the focused item's name, set by
               ' lvFiles_SelectedIndexChanged.
               Filename = PathOut & txtFileName.Text

               If Not Config.BmpSettings2 Is Nothing Then Config.BmpSettings2.Dispose()
               Using WindowGraphics As Graphics = CreateGraphics(), Shot As Bitmap = Utils.GetScreenshot(WindowGraphics, ClientRectangle)
                  Config.BmpSettings2 = New Bitmap(Shot)
               End Using
               tmrStat.Enabled = False : tmrStat.Dispose() : Close()
            End If
         End If
      Catch ex As Exception
         If Config.Debug Then Utils.WriteLog("File Dialog ItemActivate Error: " & ex.Message)
      End Try
   End Sub

   ''' <summary>
   ''' Parent and folder entries navigate like activation; files are started with Process.Start. A
   ''' Win32Exception is only logged, while any other error is also shown to the user.
   ''' </summary>
   Private Sub miOpen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles miOpen.Click
      Try
         If Not lvFiles.FocusedItem Is Nothing Then
            If lvFiles.FocusedItem.ImageIndex = 0 Or lvFiles.FocusedItem.ImageIndex = 1 Then
               lvFiles_ItemActivate(sender, e)
            Else
               Try
                  System.Diagnostics.Process.Start(PathOut & lvFiles.FocusedItem.Text, "")
               Catch ex As Win32Exception
                  If Config.Debug Then Utils.WriteLog("File Dialog miOpen_Click Win32Ex Error: " & ex.Message)
               Catch ex As Exception
                  MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button1)
                  If Config.Debug Then Utils.WriteLog("File Dialog miOpen_Click Start Process Error: " & ex.Message)
               End Try
            End If
         End If
      Catch ex As Exception
         If Config.Debug Then Utils.WriteLog("File Dialog miOpen_Click Error: " & ex.Message)
      End Try
   End Sub

   ''' <summary>
   ''' Removes every menu item and runs the open action on the focused entry, so the context gesture
   ''' acts as Open.
   ''' </summary>
   Private Sub cmMenu_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmMenu.Popup
      Try

         cmMenu.MenuItems.Clear()
         miOpen_Click(sender, e)

      Catch ex As Exception
         If Config.Debug Then Utils.WriteLog("File Dialog cmMenu_Popup Error: " & ex.Message)
      End Try
   End Sub

   Private Sub lvFiles_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvFiles.SelectedIndexChanged
      Try
         ' Outside save mode the box is cleared first, so focusing a folder leaves it empty; in
         ' save mode a typed name stays unless a file gets focus.
         If Save = False Then txtFileName.Text = String.Empty

         If Not lvFiles.FocusedItem Is Nothing Then
            If lvFiles.FocusedItem.ImageIndex <> 0 And lvFiles.FocusedItem.ImageIndex <> 1 Then
               txtFileName.Text = lvFiles.FocusedItem.Text
            End If
         End If
      Catch ex As Exception
         If Config.Debug Then Utils.WriteLog("File Dialog lvFiles_SelectedIndexChanged Error: " & ex.Message)
      End Try
   End Sub

   Private Sub txtFileName_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFileName.GotFocus
      Try
         ' ipTxt is enabled only while the name box has focus; LostFocus turns it off again.
         ipTxt.Enabled = True
      Catch ex As Exception
         If Config.Debug Then Utils.WriteLog("File Dialog txtFileName_GotFocus Error: " & ex.Message)
      End Try
   End Sub

   Private Sub txtFileName_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFileName.LostFocus
      Try
         ipTxt.Enabled = False
      Catch ex As Exception
         If Config.Debug Then Utils.WriteLog("File Dialog txtFileName_LostFocus Error: " & ex.Message)
      End Try
   End Sub

   Private Sub tmrStat_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrStat.Tick
      Phone.SetAndDrawTopIcons(Me)

      ' PrevRotation starts at -1, so the first tick always places Cancel.
      If PrevRotation <> Microsoft.WindowsMobile.Status.SystemState.DisplayRotation Then
         ' The right-aligned position is recomputed from the current screen width after a
         ' rotation.
         btnCancel.SetPos(New Point(Screen.PrimaryScreen.Bounds.Width - Config.Cancel.Width - 5 * Config.Scala, 27 * Config.Scala))
         PrevRotation = Microsoft.WindowsMobile.Status.SystemState.DisplayRotation
      End If

      ' Invalidate makes a repaint happen on every tick, even when nothing has changed.
      Invalidate()
   End Sub

   ''' <summary>
   ''' Rebuilds a path from the trimmed items up to the selected one; with items "\", " A", "  B"
   ''' and index 1 selected, str is "\\A\", and after Replace it is "\A\".
   ''' </summary>
   Private Sub cmbPath_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPath.SelectedIndexChanged
      Dim str As String = String.Empty

      For i As Integer = 0 To cmbPath.Items.Count - 1
         str = str & CStr(cmbPath.Items(i)).Trim & "\"

         If i = cmbPath.SelectedIndex Then
            Exit For
         End If
      Next

      str = str.Replace("\\", "\")

      ' Removes the items deeper than the selection, counting down to 1 so that the root item
      ' always stays.
      For i As Integer = cmbPath.Items.Count - 1 To 1 Step -1
         If i = cmbPath.SelectedIndex Then
            Exit For
         End If

         cmbPath.Items.RemoveAt(i)
      Next

      ' If the path does not exist, PathOut and the list stay unchanged, even though the deeper
      ' combo items were already removed.
      If Directory.Exists(str) Then
         PathOut = str
         ListDirectory(str, lvFiles)
         Filename = String.Empty
      End If
   End Sub

End Class
