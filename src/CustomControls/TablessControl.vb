Namespace CustomControls
''' <summary>
''' A TabControl whose pages show without their tabs; the program switches pages by SelectedIndex.
''' </summary>
Public Class TablessControl
    Inherits TabControl

    Public Sub New()
        Appearance = TabAppearance.FlatButtons
        SizeMode = TabSizeMode.Fixed
        ItemSize = New Size(0, 1)
    End Sub

End Class
End Namespace
