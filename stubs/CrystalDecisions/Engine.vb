' Stands in for the Crystal Reports engine (CrystalDecisions.CrystalReports.Engine, a renderer that can't be
' had here). Only what Geral.Cristal2013 calls: it renders nothing, it keeps the report file, the database
' logon and the parameter values it is given, for the viewer to show. The report files (.rpt) can't be
' written, so a missing file is accepted; a path that names no file fails as the engine's Load does.
Imports System.IO

Namespace CrystalDecisions.CrystalReports.Engine

    Public Class LoadSaveReportException
        Inherits ApplicationException
        Public Sub New(ByVal message As String)
            MyBase.New(message)
        End Sub
    End Class

    Public Class ReportDocument

        Friend Servidor, BaseDados, Utilizador, PalavraPasse As String
        Friend ReadOnly Valores As New SortedDictionary(Of Integer, Object)

        Public ReadOnly Property FileName As String = ""

        Public Sub Load(ByVal filename As String)
            If filename = "" OrElse filename.EndsWith("\") OrElse filename.EndsWith("/") OrElse Directory.Exists(filename) Then
                Throw New LoadSaveReportException("Load report failed." & vbCrLf & filename)
            End If
            _FileName = filename
        End Sub

        Public Sub SetDatabaseLogon(ByVal user As String, ByVal password As String, ByVal server As String, ByVal database As String)
            Utilizador = user
            PalavraPasse = password
            Servidor = server
            BaseDados = database
        End Sub

        Public Sub SetParameterValue(ByVal index As Integer, ByVal val As Object)
            Dim v = TryCast(val, CrystalDecisions.Shared.ParameterDiscreteValue)
            Valores(index) = If(v Is Nothing, val, v.Value)
        End Sub

    End Class

End Namespace

Namespace CrystalDecisions.Shared

    Public Class ParameterDiscreteValue
        Public Property Value As Object
    End Class

End Namespace
