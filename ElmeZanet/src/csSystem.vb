''' <summary>
''' System information for the settings screen; frmSettings declares one.
''' </summary>
Public Class csSystem
End Class
