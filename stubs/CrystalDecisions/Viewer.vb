' Stands in for the Crystal Reports Windows Forms viewer (CrystalDecisions.Windows.Forms.CrystalReportViewer),
' a renderer that can't be had here: instead of the rendered report it shows, as text, the report file, the
' database logon and the parameter values the engine stand-in received.
Imports System.IO
Imports CrystalDecisions.CrystalReports.Engine

Namespace CrystalDecisions.Windows.Forms

    Public Class CrystalReportViewer
        Inherits TextBox

        Private myReportSource As Object

        Public Sub New()
            Multiline = True
            [ReadOnly] = True
            ScrollBars = ScrollBars.Both
            WordWrap = False
            TabStop = False
        End Sub

        Public Property ReportSource As Object
            Get
                Return myReportSource
            End Get
            Set(ByVal value As Object)
                myReportSource = value
                Dim r = TryCast(value, ReportDocument)
                If r Is Nothing Then
                    Text = ""
                    Exit Property
                End If
                Dim s As New Text.StringBuilder
                s.AppendLine("Relatório: " & r.FileName & If(File.Exists(r.FileName), "", "  (ficheiro não encontrado)"))
                s.AppendLine("Servidor: " & r.Servidor)
                s.AppendLine("Base de dados: " & r.BaseDados)
                s.AppendLine("Utilizador: " & r.Utilizador)
                s.AppendLine("Palavra-passe: " & New String("*"c, Len(r.PalavraPasse)))
                s.AppendLine("Parâmetros:")
                For Each p In r.Valores
                    s.AppendLine("  " & p.Key & ": " & Convert.ToString(p.Value))
                Next
                s.AppendLine()
                s.AppendLine("(Substituto do motor Crystal Reports: o relatório não é desenhado.)")
                Text = s.ToString()
            End Set
        End Property

    End Class

End Namespace
