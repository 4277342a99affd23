' Shared helpers for forms and SQL building. FormataRibbon switches off customisation features on
' any ribbon object it is given. MostraErro turns a numeric code into a fixed message and shows it
' with an icon chosen by level. The sqlF* functions turn values into text for SQL statements,
' mapping DBNull to NULL. The TransformaEm* functions convert values and return a default instead
' of throwing. None of them keep state between calls, so they can be called in any order.
Imports GestaoCreditos.GestaoCreditos

Module RotinasBase

    ''' <summary>
    ''' The object is late-bound, so this needs Option Strict Off, and a ribbon without any of these
    ''' properties fails at run time with MissingMemberException rather than at compile time; the
    ''' function always returns True.
    ''' </summary>
    Public Function FormataRibbon(oObjecto As Object) As Boolean
        With oObjecto
            .ShowRibbonDisplayOptionButton = False
            .CaptionAlignment = 2
            .CausesValidation = False
            .CollapsePanel = False
            .EnableRibbonCustomization = False
            .HideMenuButtonToolTip = True
            .HideToolTip = True
            .MenuButtonEnabled = False
            .QuickPanelVisible = False
            .ShowContextMenu = False
            .ShowLauncher = False
            .ShowQuickItemsDropDownButton = False
            .ShowQuickPanelBelowRibbon = False
            .ShowQuickItemsDropDownButton = False

        End With

        Return True

    End Function

    ''' <summary>
    ''' Beeps on every call, even when no box is shown; iNivel 0, 1 and 2 give Information,
    ''' Exclamation and Critical icons, and any other level shows nothing. For example,
    ''' MostraErro(3, 2) shows "o NIF está incorrecto !" as Critical. The function always returns
    ''' True.
    ''' </summary>
    Public Function MostraErro(iErro As Integer, Optional iNivel As Integer = 0) As Boolean
        Dim sTexto = String.Empty
        Select Case iErro
            Case 1
                sTexto = "o Código Postal não existe !"
            Case 2
                sTexto = "o Comercial não existe !"
            Case 3
                sTexto = "o NIF está incorrecto !"
            Case 4
                sTexto = "Não é possivel apagar o agente. Existem processos deste agente!"
            Case 5
                sTexto = "Número de contribuinte errado !"
            Case 6
                sTexto = "Não é possivel apagar o preponente porque tem processos !"
            Case 7
                sTexto = "A financeira não existe !"
            Case 8
                sTexto = "Não foi possivel eliminar o registo !"
            Case 100
                sTexto = "Deve indicar o primeiro titular !"
            Case 101
                sTexto = "Entidade indicada não existe !"
            Case 102
                sTexto = "Cada entidade só pode ser indicada uma vez !"
            Case 103
                sTexto = "Deve indicar o agente !"
            Case 104
                sTexto = "O Agente indicado não existe !"
            Case 105
                sTexto = "Deve indicar o comercial !"
            Case 106
                sTexto = "Deve indicar o marca !"
            Case 107
                sTexto = "Deve indicar o modelo !"
            Case 108
                sTexto = "Matricula incorrecta !"
            Case 109
                sTexto = "Valor da viatura não pode ser zero !"
            Case 110
                sTexto = "O Ano da viatura não pode ser zero !"
            Case 111
                sTexto = "O valor do crédito tem de ser superior a zero !"
            Case 112
                sTexto = "O número de meses deve ser superior a zero !"
            Case 113
                sTexto = "O número de meses deve ser inferior a 121 !"
            Case 114
                sTexto = "O número de meses indicado não é permitido !"
            Case 115
                sTexto = "O valor de crédito não indicado não pode ser liquidado no número de meses indicado !"
            Case 116
                sTexto = "O valor da mensalidade tem de ser superior a zero !"
            Case 117
                sTexto = "Não existem pedidos de financiamento aprovados pelas financeiras !"
            Case 118
                sTexto = "Existem pedidos de financiamento aprovados, mas incorrectamente preenchidos !"
            Case 119
                sTexto = "Angariador não existe !"
            Case 200
                sTexto = "Não foi indicado qualquer valor!"
            Case 300
                sTexto = "Não foi possivel gravar codigo ATR !"
            ' A code with no case here still beeps and still shows a box, but the box is empty.
            Case Else
                sTexto = ""
        End Select

        Beep()
        Select Case iNivel
            Case 0
                MsgBox(sTexto, MsgBoxStyle.Information, "Gestão de Créditos")
            Case 1
                MsgBox(sTexto, MsgBoxStyle.Exclamation, "Gestão de Créditos")
            Case 2
                MsgBox(sTexto, MsgBoxStyle.Critical, "Gestão de Créditos")
        End Select


        Return True

    End Function


    ''' <summary>
    ''' Builds a SQL Server Convert expression from the date parts. The parts are not zero-padded,
    ''' so month 3 and minute 7 appear as "-3-" and ":7", not "-03-" and ":07".
    ''' </summary>
    Public Function sqlFD(oIn As Object) As String
        'VB à letra em SQL
        If IsDBNull(oIn) Then
            sqlFD = "NULL"
        Else
            ' 102 is the style code passed to SQL Server's Convert.
            sqlFD = "Convert(DateTime, '" & Year(oIn) & "-" & Month(oIn) & "-" & DateAndTime.Day(oIn) & " " & Hour(oIn) & ":" & Minute(oIn) & ":" & Second(oIn) & "', 102)"
        End If

        Return sqlFD

    End Function

    ''' <summary>
    ''' Goes through the text form and the current culture's Double parsing, then swaps the comma
    ''' for a dot so SQL reads it as a decimal. For example, 12,5 becomes 12.5. Non-numeric text
    ''' throws a FormatException that is not caught here. Nothing is not DBNull, so it reaches
    ''' ToString.
    ''' </summary>
    Public Function sqlFN(oIn As Object) As String
        'VB à letra em SQL
        If IsDBNull(oIn) Then
            sqlFN = "NULL"
        Else
            sqlFN = Replace(CStr(Convert.ToDouble(oIn.ToString)), ",", ".")
        End If

        Return sqlFN

    End Function

    ''' <summary>
    ''' Booleans become 1 or 0. Any value Convert.ToInt32 rejects, such as non-numeric text or an
    ''' overflowing number, gives "0" rather than an exception.
    ''' </summary>
    Public Function sqlFB(oIn As Object) As String
        'VB à letra em SQL
        Try
            If IsDBNull(oIn) Then
                sqlFB = "NULL"
            Else
                sqlFB = CStr(Convert.ToInt32(oIn))
            End If
        Catch ex As Exception
            sqlFB = "0"
        End Try

        Return sqlFB
    End Function

    ''' <summary>
    ''' Any value other than DBNull is returned as it is, as an Object, so the caller's
    ''' concatenation decides how it is formatted and quoted.
    ''' </summary>
    Public Function SqlF(oIN As Object) As Object
        If IsDBNull(oIN) Then
            SqlF = "NULL"
        Else
            SqlF = oIN
        End If

        Return SqlF

    End Function
#Region "operações de transformação de dados"
    ''' <summary>
    ''' A failed conversion gives False, so the text "1" gives False while "true" gives True.
    ''' Nothing gives False.
    ''' </summary>
    Public Function TransformaEmBoolean(ByRef Anything As Object) As Boolean

        TransformaEmBoolean = False
        Try
            TransformaEmBoolean = Convert.ToBoolean(Anything)
        Catch ex As Exception

        End Try
        Return TransformaEmBoolean
    End Function

    ''' <summary>
    ''' Unconvertible input gives Date.MinValue, and so does Nothing, so callers test for MinValue
    ''' rather than catching errors.
    ''' </summary>
    Public Function TransformaEmdata(dData As Object) As Date
        Try
            TransformaEmdata = Convert.ToDateTime(dData)
        Catch ex As Exception
            TransformaEmdata = Date.MinValue
        End Try
        Return TransformaEmdata
    End Function

    ''' <summary>
    ''' Strings are parsed with the current culture. A failure gives 0, which cannot be told apart
    ''' from a real zero.
    ''' </summary>
    Public Function TransformaEmDouble(ByRef anything As Object) As Double
        TransformaEmDouble = 0
        Try
            TransformaEmDouble = Convert.ToDouble(anything)
        Catch ex As Exception
            TransformaEmDouble = 0
        End Try

        Return TransformaEmDouble

    End Function

    ''' <summary>
    ''' Doubles are rounded to even, so 2.5 gives 2 and 3.5 gives 4. Overflow or unparsable text
    ''' gives 0.
    ''' </summary>
    Public Function TransformaEmInteiro(ByRef anything As Object) As Integer
        TransformaEmInteiro = 0
        Try
            TransformaEmInteiro = Convert.ToInt32(anything)
        Catch ex As Exception

        End Try

        Return TransformaEmInteiro

    End Function

    ''' <summary>
    ''' Nothing and DBNull both give an empty string, so the result is never Nothing for those
    ''' inputs.
    ''' </summary>
    Public Function TransformaEmString(ByRef anything As Object) As String
        TransformaEmString = String.Empty
        Try
            TransformaEmString = Convert.ToString(anything)
        Catch ex As Exception

        End Try

        Return TransformaEmString
    End Function
#End Region

End Module
