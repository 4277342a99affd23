Imports System.Threading

''' <summary>
''' One UI thread for every test, with its own message loop: forms are created and driven there
''' (Ui.Run). A timer on that thread answers message boxes (keeping their text in Mensagens) and
''' hands the next modal window to the test's Dialogos queue.
''' </summary>
Public Module Ui

    Public ReadOnly Mensagens As New List(Of String)
    ''' <summary>Answers for the next message boxes; without one, Yes (or OK) is pressed.</summary>
    Public ReadOnly Respostas As New Queue(Of DialogResult)
    ''' <summary>What to do with the next modal windows other than message boxes.</summary>
    Public ReadOnly Dialogos As New Queue(Of Action(Of Form))

    Private myControlo As Control
    Private ReadOnly myVistos As New HashSet(Of Form)

    Private Sub Arranca()
        If myControlo IsNot Nothing Then Exit Sub
        Dim pronto As New ManualResetEvent(False)
        Dim t As New Thread(Sub()
                                myControlo = New Control()
                                myControlo.CreateControl()
                                Dim h = myControlo.Handle
                                Dim relogio As New System.Windows.Forms.Timer With {.Interval = 50}
                                AddHandler relogio.Tick, AddressOf Vigia
                                relogio.Start()
                                pronto.Set()
                                Application.Run()
                            End Sub)
        t.SetApartmentState(ApartmentState.STA)
        t.IsBackground = True
        t.Start()
        pronto.WaitOne()
    End Sub

    ''' <summary>Runs the action on the UI thread and waits for it; its exception reaches the test.</summary>
    Public Sub Run(ByVal acao As Action)
        SyncLock myVistos
            Arranca()
        End SyncLock
        Dim erro As Exception = Nothing
        Dim r = myControlo.BeginInvoke(New MethodInvoker(Sub()
                                                             Try
                                                                 acao()
                                                             Catch ex As Exception
                                                                 erro = ex
                                                             End Try
                                                         End Sub))
        If Not r.AsyncWaitHandle.WaitOne(TimeSpan.FromSeconds(60)) Then Throw New TimeoutException("A janela não respondeu: " & String.Join(" | ", Mensagens))
        If erro IsNot Nothing Then Throw New Exception(erro.Message, erro)
    End Sub

    Public Function Run(Of T)(ByVal funcao As Func(Of T)) As T
        Dim r As T
        Run(Sub() r = funcao())
        Return r
    End Function

    ''' <summary>Lets the UI thread work (events, timers) for a while.</summary>
    Public Sub Espera(Optional ByVal ms As Integer = 300)
        Run(Sub()
                Dim fim = DateTime.Now.AddMilliseconds(ms)
                Do While DateTime.Now < fim
                    Application.DoEvents()
                    Thread.Sleep(10)
                Loop
            End Sub)
    End Sub

    ''' <summary>The last message box text, or "".</summary>
    Public Function UltimaMensagem() As String
        SyncLock Mensagens
            If Mensagens.Count = 0 Then Return ""
            Return Mensagens(Mensagens.Count - 1)
        End SyncLock
    End Function

    ''' <summary>A double-click on a grid row, as the user makes it (TableControlCellDoubleClick).</summary>
    Public Sub DuploClique(ByVal grelha As Syncfusion.Windows.Forms.Grid.Grouping.GridGroupingControl, ByVal iLinha As Integer)
        grelha.Table.CurrentRecord = grelha.Table.Records(iLinha)
        GetType(DataGridView).GetMethod("OnCellDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).
            Invoke(grelha.TableControl, New Object() {New DataGridViewCellEventArgs(0, iLinha)})
    End Sub

    ''' <summary>The next pick window (Lista) chooses the row whose first column is sCodigo; Nothing closes it.</summary>
    Public Sub EscolheNaLista(ByVal sCodigo As String)
        Dialogos.Enqueue(Sub(f)
                             Dim g = DirectCast(f, FrmGrelha).Grid
                             Dim dt = DirectCast(g.DataSource, DataTable)
                             For i = 0 To g.Table.Records.Count - 1
                                 If sCodigo IsNot Nothing AndAlso g.Table.Records(i).GetValue(dt.Columns(0).ColumnName).ToString() = sCodigo Then
                                     DuploClique(g, i)
                                     Exit Sub
                                 End If
                             Next
                             f.Close()
                         End Sub)
    End Sub

    ''' <summary>The next file dialog (Mono's own window) opens sFicheiro: its name typed in the box, then Open.</summary>
    Public Sub EscolheFicheiro(ByVal sFicheiro As String)
        Dialogos.Enqueue(Sub(d)
                             Dim fd = d.GetType().GetField("owner", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(d)
                             Dim Campo = Function(s As String) GetType(FileDialog).GetField(s, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(fd)
                             DirectCast(Campo("fileNameComboBox"), ComboBox).Text = sFicheiro
                             DirectCast(Campo("openSaveButton"), Button).PerformClick()
                         End Sub)
    End Sub

    ''' <summary>A new main window, shown, as the program opens it after the login.</summary>
    Public Function AbreMain() As FrmMain
        Return Run(Function()
                       Dim m As New FrmMain
                       m.Show()
                       Return m
                   End Function)
    End Function

    Private Sub Vigia(sender As Object, e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If Not f.Visible OrElse myVistos.Contains(f) Then Continue For
            If f.GetType().Name = "MessageBoxForm" Then
                myVistos.Add(f)
                SyncLock Mensagens
                    Mensagens.Add(TextoDaCaixa(f))
                End SyncLock
                Dim r As DialogResult = If(Respostas.Count > 0, Respostas.Dequeue(), DialogResult.Yes)
                f.DialogResult = r
                f.Close()
            ElseIf f.Modal AndAlso Dialogos.Count > 0 Then
                myVistos.Add(f)
                Dim acao = Dialogos.Dequeue()
                ' Not inside the tick: a message box the dialog opens must still be answered.
                myControlo.BeginInvoke(New MethodInvoker(Sub() acao(f)))
            End If
        Next
    End Sub

    Private Function TextoDaCaixa(ByVal f As Form) As String
        For Each campo In f.GetType().GetFields(Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            If campo.FieldType Is GetType(String) AndAlso campo.Name.ToLower().Contains("text") Then
                Return CStr(campo.GetValue(f))
            End If
        Next
        Return f.Text
    End Function

End Module
