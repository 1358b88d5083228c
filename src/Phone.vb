''' <summary>
''' The phone's top status bar, screen-wide, which every screen draws last, over its header.
''' </summary>
Module Phone

    Public TopBarBMP As Bitmap

    ''' <summary>
    ''' Redraws the bar (Config.ColorTopBar, with the current time in Config.ColorTextTop) and
    ''' draws it on the form. The screens call it on every tick of their status timer.
    ''' </summary>
    Public Sub SetAndDrawTopIcons(ByVal Frm As Form)
        Try
            Dim ResX As Integer = Screen.PrimaryScreen.Bounds.Width
            If Not TopBarBMP Is Nothing Then TopBarBMP.Dispose()
            TopBarBMP = New Bitmap(ResX, 18 * Config.Scala)
            Using gr As Graphics = Graphics.FromImage(TopBarBMP)
                gr.Clear(Config.ColorTopBar)
                Dim Time As String = Now.ToString("HH:mm")
                Dim sizeString As SizeF = gr.MeasureString(Time, Config.TopFont)
                Using TextBrush As New SolidBrush(Config.ColorTextTop)
                    gr.DrawString(Time, Config.TopFont, TextBrush, (ResX - sizeString.Width) / 2, (TopBarBMP.Height - sizeString.Height) / 2)
                End Using
            End Using
            Using gr As Graphics = Frm.CreateGraphics
                gr.DrawImage(TopBarBMP, 0, 0)
            End Using
        Catch ex As Exception
            If Config.Debug Then Utils.WriteLog("Phone SetAndDrawTopIcons Error: " & ex.Message)
        End Try
    End Sub

End Module
