''' <summary>
''' Checks that the button's hit test uses screen coordinates, so a point counts as inside only
''' after mapping it through its form's screen position.
''' </summary>
Public Class iFonzButtonTests

    <Fact>
    Public Sub AButtonIsHitWhereverItsWindowStands()
        Using Frm As New Form With {.StartPosition = FormStartPosition.Manual, .Location = New Point(40, 60), .Size = New Size(150, 150)}
            Frm.Show()
            Application.DoEvents()
            Dim Btn As New iFonzButton("Ok", Frm, New Point(5, 27), Config.Ok)
            Dim OnIt As Point = Frm.PointToScreen(New Point(10, 30))
            Assert.True(Btn.HitTest(OnIt.X, OnIt.Y))
            ' The unmapped client point must miss, since the form at (40, 60) moves the button
            ' away from the screen origin.
            Assert.False(Btn.HitTest(10, 30))
            Assert.False(Btn.HitTest(OnIt.X + Config.Ok.Width, OnIt.Y))
        End Using
    End Sub

End Class
