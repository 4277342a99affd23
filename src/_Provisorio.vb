' PROVISIONAL (lead's scaffolding, removed as the issues land): compile-only placeholders for classes
' that other work items write. Every member throws: nothing here is a working implementation.
Public Class frmArquivoDigital : Inherits Form
    Public iNumeroSector As Integer, iNumeroProcesso As Integer, sPontoVenda As String
End Class
Public Class frmCodPostal : Inherits Form : End Class
