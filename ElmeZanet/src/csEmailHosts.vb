''' <summary>
''' The known e-mail hosts for the settings screen; frmSettings declares one.
''' </summary>
Public Class csEmailHosts
End Class
