' Carries the high-DPI mode through ApplyHighDpiMode; handlers may overwrite it before the raiser
' reads it back.
Namespace My
    Public Class ApplyHighDpiModeEventArgs
        Inherits EventArgs

        Public Sub New(ByVal highDpiMode As System.Windows.Forms.HighDpiMode)
            Me.HighDpiMode = highDpiMode
        End Sub

        Public Property HighDpiMode As System.Windows.Forms.HighDpiMode

    End Class
End Namespace
