''' <summary>
''' The flat clickable text of the warning shown when the mods folder is missing.
''' </summary>
Public Class AEInfoButton
    Inherits Label
End Class
