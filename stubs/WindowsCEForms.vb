' Stand-in for the Windows Mobile device (Microsoft.WindowsCE.Forms): the soft keyboard and the
' screen orientation, with only the members that iFonzSettings calls.
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace Microsoft.WindowsCE.Forms

    ''' <summary>The angles the display can be turned to; each value is its degrees.</summary>
    Public Enum ScreenOrientation
        Angle0 = 0
        Angle90 = 90
        Angle180 = 180
        Angle270 = 270
    End Enum

    ''' <summary>The soft keyboard: Enabled says whether it is shown.</summary>
    Public Class InputPanel
        Inherits Component

        Public Property Enabled As Boolean

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub
    End Class

    Public NotInheritable Class SystemSettings
        Private Shared Turned As ScreenOrientation?

        ''' <summary>
        ''' Until something turns the display, the orientation follows the screen's shape: portrait
        ''' is Angle0, landscape Angle90.
        ''' </summary>
        Public Shared Property ScreenOrientation As ScreenOrientation
            Get
                If Turned.HasValue Then Return Turned.Value
                Dim b As Drawing.Rectangle = Screen.PrimaryScreen.Bounds
                Return If(b.Width > b.Height, ScreenOrientation.Angle90, ScreenOrientation.Angle0)
            End Get
            Set(ByVal value As ScreenOrientation)
                Turned = value
            End Set
        End Property
    End Class

End Namespace
