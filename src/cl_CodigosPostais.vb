' Maintains the velvovo_codpostal table: it deletes a code after a usage check, saves through a
' one-row SELECT, reads one code and lists all codes. Errors and refusals reach the caller through
' the Mensagem event with level 16.
Imports Geral
Public Class cl_CodigosPostais

    Public Event Mensagem(ByVal sTitulo As String, ByVal sMensagem As String, ByVal iNivel As Integer)

    Public Function Apagar(ByVal sCodigo As String) As Boolean
        ' Apaga a linha indicada

        Dim sSql As String = String.Empty
        Dim RS As New DataTable
        Dim oDb As New AcessoDados
        oDb.ConectionString = mySession.ConnectionString.ToString
        Dim iContador As Integer = 0

        Try
            ' COUNT returns one row even when nothing matches, so Contador is 0 for an unused
            ' code. The Else branch covers an empty result.
            sSql = "SELECT COUNT(CodPostal) AS Contador FROM velvovo_entidades WHERE (CodPostal = N'" & Replace(sCodigo, "'", "''") & "')"
            RS = oDb.DataTable_Get(sSql)
            If RS.Rows.Count > 0 Then
                iContador = CInt(RS.Rows(0)("Contador"))
            Else
                iContador = 0
            End If
            RS = Nothing

            ' A refusal raises Mensagem and returns False without touching velvovo_codpostal.
            If iContador > 0 Then
                RaiseEvent Mensagem("Apagar Códigos Postais", "Existem proponentes com este código postal!" & vbCrLf & "Não é possivel apagar!", 16)
                Return False
            Else
                'Se não tiver Movimentos apaga
                sSql = "DELETE FROM velvovo_codpostal WHERE (CodPostal = N'" & Replace(sCodigo, "'", "''") & "')"
                ' This is only reached when no velvovo_entidades row uses the code, and the result
                ' of ExecutaSql is passed straight back.
                Return oDb.ExecutaSql(sSql)
            End If


        Catch ex As Exception
            RaiseEvent Mensagem("Apagar Código Postal", ex.Message.ToString, 16)
            Return False
        Finally
            oDb = Nothing
        End Try

    End Function

    ''' <summary>
    ''' Uses the same Código and Nome aliases as Ler for the row selected by sCodigo, and returns
    ''' the result of DataTable_Set.
    ''' </summary>
    Public Function escrever(ByVal dt As DataTable, ByVal sCodigo As String) As Boolean
        Dim sSql As String = String.Empty

        sSql = "SELECT CodPostal AS Código, "
        sSql += " Descricao AS Nome "
        sSql += " From velvovo_codpostal "
        sSql += " WHERE  (CodPostal = N'" & Replace(sCodigo, "'", "''") & "')"

        Dim oDb As New AcessoDados
        oDb.ConectionString = mySession.ConnectionString.ToString
        Return oDb.DataTable_Set(dt, sSql)
    End Function

    Public Function Ler(ByVal sCodigoPostal As String) As DataTable

        Dim sSql As String = String.Empty

        sSql = "SELECT CodPostal AS Código, "
        sSql += " Descricao AS Nome "
        sSql += " From velvovo_codpostal "
        ' Unlike escrever, the code is trimmed before the lookup, so ' 1000-001 ' looks up
        ' 1000-001. A Nothing code raises an exception from ToString.
        sSql += " WHERE (CodPostal = N'" & Replace(sCodigoPostal.ToString.Trim, "'", "''") & "')"
        Return New AcessoDados().DataTable_Get(sSql.ToString)

    End Function
    Public Function Lista() As DataTable

        ' Lista labels the description column [Descrição Postal], which differs from the Nome
        ' alias used by Ler and escrever.
        Dim sSql As String = "SELECT CodPostal AS Código, Descricao AS [Descrição Postal] FROM velvovo_codpostal"


        Return New AcessoDados().DataTable_Get(sSql)
    End Function


End Class
