Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports CrystalDecisions.Windows.Forms

' The maker's library "Geral": its Crystal Reports wrapper, written from the callers (FrmMain.ExtrairMapa,
' frmProcesso's contracts).
Namespace Global.Geral

    ''' <summary>
    ''' Opens the report PercursoMapa &amp; NomeDoMapa, logs it on to the session's database, passes the
    ''' parameters by position (first the rows of Parametros in the order of their Parametro name,
    ''' "01…", "02…", then ParametrosLIvres as added) and shows it in a viewer window: an MDI child of
    ''' JanelaMae where one is given. A report the engine cannot open is told in a message box.
    ''' </summary>
    Public Class Cristal2013

        Public NomeDoMapa As String = String.Empty
        Public SqlServidor As String = String.Empty
        Public SqlNomeBaseDados As String = String.Empty
        Public SqlUser As String = String.Empty
        Public SqlPassword As String = String.Empty
        Public PercursoMapa As String = String.Empty
        Public Connection As String = String.Empty
        Public JanelaMae As Form
        Public ParametrosLIvres As New List(Of String)
        Public Parametros As New DataTable

        Public Sub New()
            Parametros.Columns.Add("Parametro", GetType(String))
            Parametros.Columns.Add("vNumero", GetType(Object))
        End Sub

        Public Sub ExtraiMapa()
            Dim oMapa As New ReportDocument

            Try
                oMapa.Load(PercursoMapa & NomeDoMapa)
                oMapa.SetDatabaseLogon(SqlUser, SqlPassword, SqlServidor, SqlNomeBaseDados)

                Dim i As Integer = 0
                For Each oRow As DataRow In Parametros.Select("", "Parametro")
                    oMapa.SetParameterValue(i, New ParameterDiscreteValue With {.Value = oRow.Item("vNumero")})
                    i += 1
                Next
                For Each sValor In ParametrosLIvres
                    oMapa.SetParameterValue(i, New ParameterDiscreteValue With {.Value = sValor})
                    i += 1
                Next
            Catch ex As Exception
                MsgBox("Não foi possível abrir o mapa " & NomeDoMapa & "." & vbCrLf & ex.Message, MsgBoxStyle.Critical, "Mapas")
                Exit Sub
            End Try

            Dim fJanela As New Form
            fJanela.Text = NomeDoMapa
            fJanela.Size = New Size(800, 600)
            fJanela.Controls.Add(New CrystalReportViewer With {.Dock = DockStyle.Fill, .ReportSource = oMapa})
            If JanelaMae IsNot Nothing AndAlso JanelaMae.IsMdiContainer Then
                fJanela.MdiParent = JanelaMae
            End If
            fJanela.Show()
        End Sub

        ''' <summary>The contracts' call (frmProcesso): the same report run as ExtraiMapa.</summary>
        Public Sub ExecutaMapa()
            ExtraiMapa()
        End Sub

    End Class

End Namespace
