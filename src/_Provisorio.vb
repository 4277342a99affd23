' PROVISIONAL (lead's scaffolding, removed as the issues land): compile-only placeholders for classes
' that other work items write. Every member throws: nothing here is a working implementation.
Public Class cl_Comissoes
    Public Function Comissoes_Empresa_Ler(ParamArray a() As Object) As Object
        Throw New NotImplementedException()
    End Function
    Public Function Comissoes_Agente_Ler(ParamArray a() As Object) As Object
        Throw New NotImplementedException()
    End Function
    Public Function Comissoes_Comerciais_ler(ParamArray a() As Object) As Object
        Throw New NotImplementedException()
    End Function
    Public Function Comissoes_Empresa_Gravar(ParamArray a() As Object) As Object
        Throw New NotImplementedException()
    End Function
    Public Function Comissoes_Agente_Gravar(ParamArray a() As Object) As Object
        Throw New NotImplementedException()
    End Function
    Public Function Comissoes_Comerciais_Gravar(ParamArray a() As Object) As Object
        Throw New NotImplementedException()
    End Function
    Public Function MovimentosFinanceiros_Adicionar(ParamArray a() As Object) As Object
        Throw New NotImplementedException()
    End Function
    Public Function Financeiras_Validar(ParamArray a() As Object) As Object
        Throw New NotImplementedException()
    End Function
    Public Function Agentes_Validar(ParamArray a() As Object) As Object
        Throw New NotImplementedException()
    End Function
    Public Function Comerciais_Validar(ParamArray a() As Object) As Object
        Throw New NotImplementedException()
    End Function
End Class
Public Class frmArquivoDigital : Inherits Form
    Public iNumeroSector As Integer, iNumeroProcesso As Integer, sPontoVenda As String
End Class
Public Class frmContasCorrentes : Inherits Form
    Public Enum tipo
        Financeiras
        Agentes
        Comerciais
    End Enum
    Public ccTipo As tipo, myParent As FrmMain
End Class
Public Class frmCodPostal : Inherits Form : End Class
Public Class frmConfiguracoes : Inherits Form : End Class
Public Class frmATR : Inherits Form : End Class
Public Class FrmComerciais : Inherits Form : End Class
Public Class FrmFinanceiras : Inherits Form : End Class
Public Class frmConsultaLog : Inherits Form : End Class
Public Class frmAjuda : Inherits Form : End Class
Partial Class frmProcesso
    Private Sub preparaEcran()
        Throw New NotImplementedException()
    End Sub
End Class
Namespace Global.Geral
    Public Class Mail
        Public PercursoFicheiroConfiguracao As String
        Public Sub Configurar()
            Throw New NotImplementedException()
        End Sub
        Public Function Enviar(ParamArray a() As Object) As Boolean
        Throw New NotImplementedException()
    End Function
    End Class
    Public Class Cristal2013
        Public NomeDoMapa, SqlServidor, SqlNomeBaseDados, SqlUser, SqlPassword, PercursoMapa, Connection As String
        Public JanelaMae As Form
        Public ParametrosLIvres As New List(Of String)
        Public Parametros As New DataTable
        Public Sub ExtraiMapa()
            Throw New NotImplementedException()
        End Sub
        Public Sub ExecutaMapa()
            Throw New NotImplementedException()
        End Sub
    End Class
End Namespace
