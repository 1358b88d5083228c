' Stand-in for the Windows Mobile device (Microsoft.WindowsMobile.Status): the display rotation,
' the one state that iFonzSettings reads.
Imports Microsoft.WindowsCE.Forms

Namespace Microsoft.WindowsMobile.Status

    Public NotInheritable Class SystemState
        ''' <summary>The degrees the display is turned by.</summary>
        Public Shared ReadOnly Property DisplayRotation As Integer
            Get
                Return SystemSettings.ScreenOrientation
            End Get
        End Property
    End Class

End Namespace
