''' <summary>
''' Grid setup lives entirely in the designer file.
''' </summary>
Public Class FrmGrelha

End Class
