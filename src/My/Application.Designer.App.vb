' Lets startup code choose the Windows Forms high-DPI mode before the application initializes.
' OnInitialize builds event arguments from the stored mode, or SystemAware when none was set, and
' raises ApplyHighDpiMode so handlers can change it. It then applies the resulting value before
' base initialization runs.
Namespace My
    Partial Class MyApplication

        Public Event ApplyHighDpiMode(ByVal sender As Object, ByVal e As ApplyHighDpiModeEventArgs)

        Private _highDpiMode As System.Windows.Forms.HighDpiMode?

        Friend Property HighDpiMode As System.Windows.Forms.HighDpiMode
            Get
                If _highDpiMode.HasValue Then
                    Return _highDpiMode.Value
                End If
                ' With no stored override, the getter reports the mode Windows Forms currently
                ' uses.
                Return System.Windows.Forms.Application.HighDpiMode
            End Get
            Set(ByVal value As System.Windows.Forms.HighDpiMode)
                _highDpiMode = value
            End Set
        End Property

        Protected Overrides Function OnInitialize(
            ByVal commandLineArgs As System.Collections.ObjectModel.ReadOnlyCollection(Of String)
            ) As Boolean
            Dim args As ApplyHighDpiModeEventArgs = New ApplyHighDpiModeEventArgs(If(_highDpiMode.HasValue, _highDpiMode.Value, System.Windows.Forms.HighDpiMode.SystemAware))
            RaiseEvent ApplyHighDpiMode(Me, args)
            System.Windows.Forms.Application.SetHighDpiMode(args.HighDpiMode)
            Return MyBase.OnInitialize(commandLineArgs)
        End Function
    End Class
End Namespace
