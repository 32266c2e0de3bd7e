' A plain stand-in for the Windows app platform's Windows.UI, Windows.UI.Core and
' Windows.ApplicationModel.Activation: only what src/ calls.
Namespace Windows.UI
    Public Structure Color
        Public A, R, G, B As Byte
    End Structure

    Public NotInheritable Class Colors
        Public Shared ReadOnly Property Navy As New Color With {.A = 255, .B = 128}
        Public Shared ReadOnly Property Red As New Color With {.A = 255, .R = 255}
    End Class
End Namespace

Namespace Windows.UI.Core
    Public NotInheritable Class CoreDispatcher
    End Class
End Namespace

Namespace Windows.ApplicationModel.Activation
    Public NotInheritable Class LaunchActivatedEventArgs
    End Class
End Namespace
