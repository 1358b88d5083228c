''' <summary>
''' A button drawn by its form rather than a control: the form paints it and hit-tests its clicks
''' against the mouse position.
''' </summary>
Public Class iFonzButton

    Private Parent As Form
    Private Image As Bitmap
    Private Pos As Point

    ''' <summary>Drawn instead of the image while Pushed is set.</summary>
    Public ImageDown As Bitmap
    Public Pushed As Boolean

    Public Sub New(ByVal Name As String, ByVal Parent As Form, ByVal Pos As Point, ByVal Image As Bitmap)
        Me.Parent = Parent
        Me.Pos = Pos
        Me.Image = Image
    End Sub

    Public ReadOnly Property X() As Integer
        Get
            Return Pos.X
        End Get
    End Property

    Public ReadOnly Property Width() As Integer
        Get
            Return Image.Width
        End Get
    End Property

    ''' <summary>The button's rectangle on the form.</summary>
    Public ReadOnly Property ClientArea() As Rectangle
        Get
            Return New Rectangle(Pos, Image.Size)
        End Get
    End Property

    Public Sub SetPos(ByVal Pos As Point)
        Me.Pos = Pos
    End Sub

    Public Sub Paint(ByVal g As Graphics)
        g.DrawImage(If(Pushed AndAlso ImageDown IsNot Nothing, ImageDown, Image), Pos.X, Pos.Y)
    End Sub

    ''' <summary>
    ''' x and y are a screen point (Control.MousePosition); it is turned into the form's client
    ''' point, so the button is hit wherever the window stands.
    ''' </summary>
    Public Function HitTest(ByVal x As Integer, ByVal y As Integer) As Boolean
        Return ClientArea.Contains(Parent.PointToClient(New Point(x, y)))
    End Function

End Class
