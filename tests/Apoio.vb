Imports System.Reflection

<Assembly: Xunit.CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' What the tests share: the main window as the program makes it, its controls by name, the
''' stand-in board, and answers to the modal windows (message boxes and file dialogs).
''' </summary>
Module Apoio
    Public Const PortaPlaca As String = "/dev/ttyUSB7"
    Private Const Oculto As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance

    ''' <summary>The main window, created by My.Application's own start and shown, so its Load runs.</summary>
    Function JanelaPrincipal() As Form
        Dim tipo = GetType(Telecomando_GSM.frmTelecomandoGSM).Assembly.GetType("Telecomando_GSM.My.MyApplication")
        Dim aplicacao = Activator.CreateInstance(tipo, True)
        tipo.GetMethod("OnCreateMainForm", Oculto).Invoke(aplicacao, Nothing)
        Dim janela As Form = tipo.GetProperty("MainForm", Oculto).GetValue(aplicacao)
        janela.Show()
        Application.DoEvents()
        Return janela
    End Function

    Function Campo(dono As Control, nome As String) As Object
        Return dono.Controls.Find(nome, True)(0)
    End Function

    Function Membro(dono As Object, nome As String) As Object
        Return dono.GetType().GetProperty(nome, Oculto).GetValue(dono)
    End Function

    ''' <summary>Pumps the window messages until the condition holds or the time runs out.</summary>
    Function Esperar(condicao As Func(Of Boolean), milissegundos As Integer) As Boolean
        Dim relogio = Stopwatch.StartNew()
        Do Until condicao()
            If relogio.ElapsedMilliseconds > milissegundos Then Return False
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
        Return True
    End Function

    ''' <summary>
    ''' Runs acao and answers every modal window it opens: a message box is read and closed with
    ''' its button; a file dialog gets arquivo typed as its file name and its Save/Open button, or
    ''' Cancel when arquivo is Nothing. Returns the texts of the message boxes.
    ''' </summary>
    Function Responder(acao As Action, Optional arquivo As String = Nothing) As List(Of String)
        Dim mensagens As New List(Of String)
        Dim relogio As New Timer With {.Interval = 50}
        AddHandler relogio.Tick,
            Sub()
                For Each modal In Application.OpenForms.Cast(Of Form).Where(Function(f) f.Modal).ToList()
                    Dim botoes = modal.Controls.OfType(Of Button).Where(Function(b) b.Visible).ToList()
                    If modal.GetType().Name = "MessageBoxForm" Then
                        mensagens.Add(modal.GetType().GetField("msgbox_text", Oculto).GetValue(modal))
                        botoes(0).PerformClick()
                    ElseIf arquivo Is Nothing Then
                        botoes.First(Function(b) b.Text = "Cancel").PerformClick()
                    Else
                        modal.Controls.OfType(Of ComboBox).First(Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.DropDownStyle = ComboBoxStyle.DropDown).Text = arquivo
                        botoes.First(Function(b) b.Text <> "Cancel").PerformClick()
                    End If
                Next
            End Sub
        relogio.Start()
        Try
            acao()
        Finally
            relogio.Stop()
            relogio.Dispose()
        End Try
        Return mensagens
    End Function
End Module
