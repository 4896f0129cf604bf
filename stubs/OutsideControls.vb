' Stand-ins for two outside controls that no registry serves here, FileExplorerControl and
' MediaPreviewControl: plain UserControls, since the project uses none of their members.
Public Class FileExplorerControl
    Inherits UserControl
End Class

Namespace Controls.MediaPreview
    Public Class MediaPreviewControl
        Inherits UserControl
    End Class
End Namespace
