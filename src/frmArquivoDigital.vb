Imports System.IO

''' <summary>
''' The digital archive window: lists, adds, opens and removes the files kept for a sales point
''' (sPontoVenda) or for a sector and proposal (iNumeroSector, iNumeroProcesso), which the caller
''' sets before Show.
''' </summary>
Public Class frmArquivoDigital

    ''' <summary>
    ''' Set by the caller before Show. Load reads them for the title and the first list.
    ''' </summary>
    Public iNumeroSector As Integer
    Public iNumeroProcesso As Integer
    Public sPontoVenda As String = String.Empty

    Dim oArquivo As New cl_ArquivoDigital

    Private Sub frmArquivoDigital_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' A non-empty sales point takes precedence in the title. All three values are passed to
        ' Lista either way.
        If sPontoVenda > "" Then
            Text = "Arquivo Digital - " & sPontoVenda
        Else
            Text = "Arquivo Digital - Proposta " & iNumeroSector & "/" & iNumeroProcesso
        End If
        CarregaLista()
    End Sub

    Private Sub CarregaLista()
        FormataGrelha(Grelha, False, False, False)
        Grelha.DataSource = oArquivo.Lista(iNumeroSector, iNumeroProcesso, sPontoVenda)
        ' Id is hidden only from view; it stays in each record for Escolhido to read.
        If Grelha.DataSource IsNot Nothing Then Grelha.TableDescriptor.VisibleColumns.Remove("Id")
    End Sub

    ''' <summary>The Id of the chosen file, or 0.</summary>
    Private Function Escolhido() As Integer
        Dim oRecord As Syncfusion.Grouping.Record = Grelha.Table.CurrentRecord
        ' To the callers, 0 means no file is chosen.
        If oRecord Is Nothing Then Return 0
        Return CInt(oRecord.GetValue("Id"))
    End Function

    Private Sub btAdicionar_Click(sender As Object, e As EventArgs) Handles btAdicionar.Click
        Using fd As New OpenFileDialog
            fd.Title = Text
            If fd.ShowDialog(Me) <> DialogResult.OK Then Exit Sub
            ' The log and the reload happen only when Adicionar reports success. The log text
            ' starts with the window title, so it names the sales point or proposal.
            If oArquivo.Adicionar(iNumeroSector, iNumeroProcesso, sPontoVenda, fd.FileName) Then
                Call New cl_Logs().Log_inserir(Text & " - adicionado " & Path.GetFileName(fd.FileName))
                CarregaLista()
            End If
        End Using
    End Sub

    ''' <summary>Writes the file to the temporary folder and opens it with its program.</summary>
    Private Sub btAbrir_Click(sender As Object, e As EventArgs) Handles btAbrir.Click
        Dim iId As Integer = Escolhido()
        If iId = 0 Then Exit Sub
        Dim bConteudo As Byte() = oArquivo.Ler(iId)
        If bConteudo Is Nothing Then Exit Sub
        ' The Id prefix keeps files of different records that share a name apart in the shared
        ' temporary folder.
        Dim sFicheiro As String = Path.Combine(Path.GetTempPath(), iId & "_" & Grelha.Table.CurrentRecord.GetValue("Ficheiro").ToString)
        Try
            File.WriteAllBytes(sFicheiro, bConteudo)
            ' Process.Start on a file path opens the file with the program associated with its
            ' extension. A failure to write or open the file is shown, not thrown.
            Process.Start(sFicheiro)
        Catch ex As Exception
            MsgBox(ex.Message.ToString, MsgBoxStyle.Exclamation, Text)
        End Try
    End Sub

    Private Sub Grelha_TableControlCellDoubleClick(sender As Object, e As Syncfusion.Windows.Forms.Grid.Grouping.GridTableControlCellClickEventArgs) Handles Grelha.TableControlCellDoubleClick
        ' A double-click goes through the Abrir button so both paths behave the same.
        btAbrir.PerformClick()
    End Sub

    Private Sub btRemover_Click(sender As Object, e As EventArgs) Handles btRemover.Click
        Dim iId As Integer = Escolhido()
        If iId = 0 Then Exit Sub
        ' The name is read before Apagar and the reload change the grid's current record.
        Dim sFicheiro As String = Grelha.Table.CurrentRecord.GetValue("Ficheiro").ToString
        ' Button2 (No) is the default button, so pressing Enter does not delete.
        If MessageBox.Show("Confirma a anulação do registo", "Apagar registo", MessageBoxButtons.YesNo,
                           MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.No Then Exit Sub
        If oArquivo.Apagar(iId) Then
            Call New cl_Logs().Log_inserir(Text & " - removido " & sFicheiro)
            CarregaLista()
        End If
    End Sub

    Private Sub btSair_Click(sender As Object, e As EventArgs) Handles btSair.Click
        Close()
    End Sub

End Class
