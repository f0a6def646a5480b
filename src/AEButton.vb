''' <summary>
''' The form's flat clickable text: the download, open-folder and transfer buttons and the
''' "Viewing" label.
''' </summary>
Public Class AEButton
    Inherits Label
End Class
