' Handles the proponent form's buttons: lookup lists fill the code and postal code boxes, while
' delete, save, cancel and exit act on the record whose code is in Tb_Codigo. Lookups take a
' chosen code from oLista, and delete and save go through oPreponente, writing a cl_Logs entry on
' each outcome. Successful saves and deletes end with Ecran_Limpa, while cancel and exit set
' myQueroSair first.
Option Strict Off
Option Explicit On

Imports Syncfusion.WinForms.Input.Events
Imports CrystalDecisions.CrystalReports.Engine
Imports Syncfusion.WinForms.Input
Imports Syncfusion.WinForms.Core.Controls

Partial Public Class FrmProponentes
    Inherits System.Windows.Forms.Form

    Private Sub bt_Lista_Click(sender As Object, e As EventArgs) Handles bt_Lista.Click
        Dim CodigoEscolhido As String = String.Empty
        CodigoEscolhido = oLista.Proponentes(False)
        ' The > comparison is true for any non-empty code, so an empty or Nothing result means
        ' nothing was chosen and focus just returns to the box.
        If CodigoEscolhido > "" Then
            Tb_Codigo.Text = CodigoEscolhido.ToString
            Tb_Codigo.Select()
            ' Sending TAB moves focus on from the box, as when the user types a code and tabs out.
            SendKeys.Send("{TAB}")
        Else
            Tb_Codigo.Select()
        End If
    End Sub

    Private Sub bt_Recusas_Click(sender As Object, e As EventArgs)
        Dim CodigoEscolhido As String = String.Empty
        CodigoEscolhido = oLista.RecusasPreponentes(Tb_Codigo.Text.ToString)
    End Sub


    Private Sub btAnular_Click(sender As Object, e As EventArgs) Handles btAnular.Click

        Dim resultado As Integer

        Dim Log As New cl_Logs


        'Verificar se é possível remover....
        If Not oPreponente.TemProcessos(Tb_Codigo.Text.ToString) Then

            ' vbDefaultButton2 makes No the default, so pressing Enter does not delete.
            resultado = MsgBox("Confirma a anulação do preponente ?", vbQuestion + vbYesNo + vbDefaultButton2,
                                "Gestão de Créditos")
            If resultado = vbYes Then
                If oPreponente.Apagar(Tb_Codigo.Text.ToString) Then
                    Log.Log_inserir("Foi apagado o promotor " & Tb_Codigo.Text.ToString)
                    Ecran_Limpa()
                Else
                    Log.Log_inserir("Tentativa de apagar o promotor " & Tb_Codigo.Text.ToString & " falhada!")
                End If
            End If
        Else
            'o preponente tem processos associados
            MostraErro(6, 0)
            Log.Log_inserir("Tentativa de apagar o promotor " & Tb_Codigo.Text.ToString & " falhada!")
        End If

        Log = Nothing

    End Sub

    Private Sub btCancelar_Click(sender As Object, e As EventArgs) Handles btCancelar.Click
        myQueroSair = True
        Ecran_Limpa()
    End Sub

    Private Sub BtConfirmar_Click(sender As Object, e As EventArgs) Handles BtConfirmar.Click
        ' The form's Gravar must succeed before oPreponente.Gravar saves myDataTable under the
        ' code in Tb_Codigo.
        If Gravar() Then
            oPreponente.Gravar(myDataTable, TransformaEmString(Tb_Codigo.Text.ToString))
            Dim Log As New cl_Logs
            ' rsMode is read before Ecran_Limpa, so the log says whether the record was created or
            ' updated.
            If rsMode = rsTipo.NewRecord Then
                Log.Log_inserir("Criar promotor" & Tb_Codigo.Text.ToString)
            Else
                Log.Log_inserir("Actualizar promotor" & Tb_Codigo.Text.ToString)
            End If
            Log = Nothing
            Ecran_Limpa()
        End If
    End Sub

    Private Sub btSair_Click(sender As Object, e As EventArgs) Handles btSair.Click
        myQueroSair = True
        Me.Close()
    End Sub

    Private Sub bt_codigoPostal_Click(sender As Object, e As EventArgs) Handles bt_codigoPostal.Click

        Dim CodigoEscolhido As String = String.Empty
        CodigoEscolhido = oLista.CodigoPostal()
        If CodigoEscolhido > "" Then
            Tb_CodigoPostal.Text = CodigoEscolhido.ToString
            Tb_CodigoPostal.Select()
            SendKeys.Send("{TAB}")
        Else
            Tb_CodigoPostal.Select()
        End If
    End Sub

End Class
