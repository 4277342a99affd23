''' <summary>
''' The access log (isi_Log): Log_inserir and log_lista are AcessoDados'.
''' </summary>
Public Class cl_Logs
    Inherits AcessoDados
End Class
