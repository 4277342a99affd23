''' <summary>
''' Maintains sector rows in isi_Sectores. It deletes a sector only when no process refers to it,
''' saves edited rows, reads one sector and lists all sectors or a filtered subset. Problems are
''' reported in two ways: Apagar and Lista raise the Mensagem event with level 16, while Ler writes
''' to the log through cl_Logs. Every method creates its own data access object, using the
''' connection string held by mySession.
''' </summary>
Public Class cl_Sectores
    Public Sub New()

    End Sub


    ''' <summary>
    ''' Apaga o sector
    ''' </summary>
    ''' <param name="iSector_Id">código do sector</param>
    ''' <returns>boolean</returns>
    Public Function Apagar(ByVal iSector_Id As Integer) As Boolean
        Dim sSql As String = String.Empty
        Dim dtDados As New DataTable
        Dim odbBase As New Geral.AcessoDados With {.ConectionString = mySession.ConnectionString.ToString}
        Dim iConta As Integer = 0

        Try
            ' COUNT without GROUP BY returns a single row, so a table with no rows only guards
            ' against an unexpected result and is treated as zero.
            sSql = "SELECT COUNT(Sector_Id)  FROM isi_processo WHERE (Sector_Id = " & iSector_Id & ")"
            dtDados = odbBase.DataTable_Get(sSql)

            If dtDados.Rows.Count > 0 Then
                iConta = dtDados.Rows(0).Item(0)
            Else
                iConta = 0
            End If
            dtDados = Nothing


            ' Any process in isi_processo for this sector blocks the delete. The caller gets False
            ' and a Mensagem event instead of an exception.
            If iConta > 0 Then
                RaiseEvent Mensagem("Apagar Sector", "Existem processos neste sector!" & vbCrLf & "Não é possivel apagar!", 16)
                Return False
            End If


            sSql = "DELETE FROM isi_Sectores WHERE (Sector_Id = " & iSector_Id & ")"

            ' The result is whatever ExecutaSql reports; a sector id that matches no row is not
            ' checked here.
            Return odbBase.ExecutaSql(sSql)
        Catch ex As Exception
            RaiseEvent Mensagem("Apagar Sector", ex.Message.ToString, 16)
            Return False
        Finally
            odbBase = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Saves the rows in dt through DataTable_Set, using a select limited to the given sector with
    ''' the same two columns that Ler returns.
    ''' </summary>
    Public Function Escrever(ByVal dt As DataTable, ByVal iSector_id As Integer) As Boolean
        Dim sSql As String = String.Empty

        sSql = "SELECT  Sector_Id, "
        sSql &= " Sector_Nome"

        sSql &= " FROM    isi_Sectores"
        sSql &= " WHERE   (Sector_Id =" & iSector_id & ")"

        Dim odbSectores As New Geral.AcessoDados With {.ConectionString = mySession.ConnectionString.ToString}
        Return odbSectores.DataTable_Set(dt, sSql)
    End Function

    ''' <summary>
    ''' Devolver a tabela dos Sector
    ''' </summary>
    Public Function Ler(ByVal iSector_id As Integer) As DataTable
        Dim dt As New DataTable
        Dim sSql As String = String.Empty

        sSql = "SELECT  Sector_Id, "
        sSql &= " Sector_Nome"

        sSql &= " FROM    isi_Sectores"
        sSql &= " WHERE   (Sector_Id =" & iSector_id & ")"

        Dim odbSectores As New Geral.AcessoDados With {.ConectionString = mySession.ConnectionString.ToString}
        Try
            ' On failure the error is only logged, and the empty table created above is returned,
            ' so callers should check Rows.Count.
            dt = odbSectores.DataTable_Get(sSql)
        Catch ex As Exception
            Dim crLog As New cl_Logs
            crLog.Log_inserir("Ler Sector - " & iSector_id & " -" & ex.Message.ToString)
        End Try
        odbSectores = Nothing
        Return dt
    End Function

    ''' <summary>
    ''' Retorna a listagem dos Sectoresw
    ''' </summary>
    ''' <returns>Devolve um table</returns>
    Public Function Lista(Optional ByVal sFiltro As String = "") As DataTable
        Dim dtListaSectores As New DataTable
        Dim sSql As String = String.Empty

        sSql = "SELECT  Sector_Id as Código, "
        sSql &= " Sector_Nome as Descrição"

        sSql &= " FROM    isi_Sectores"

        ' The filter is appended right after IN, so it must be a parenthesised list such as
        ' (1,2,5). An empty filter lists every sector.
        If sFiltro > "" Then
            sSql = sSql & " where Sector_id in " & sFiltro
        End If


        Dim odbSectores As New Geral.AcessoDados With {.ConectionString = mySession.ConnectionString.ToString}
        Try
            dtListaSectores = odbSectores.DataTable_Get(sSql)
        Catch ex As Exception
            ' On error the empty table is still returned, after the Mensagem event has been
            ' raised.
            RaiseEvent Mensagem("Lista Sector", ex.Message.ToString, 16)
        End Try
        odbSectores = Nothing
        Return dtListaSectores
    End Function


    Public Event Mensagem(sTitulo As String, sMensagem As String, iNivel As Integer)
End Class
