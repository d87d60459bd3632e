Imports System.Text
Imports Xunit

''' <summary>What the main window does, run through its buttons as a user runs them.</summary>
Public Class JanelaTests

    ''' <summary>
    ''' Valores(n) is typed into the control Textos(n); FrameEsperado and the save test read both
    ''' arrays by position, so an entry added or moved must be matched in both and in the indices
    ''' FrameEsperado uses.
    ''' </summary>
    Private Shared ReadOnly Textos As String() = {"mskCentromsg", "mskNumerosms1", "mskNumerosms2", "mskNumerosms3",
        "txtMensagemE1", "txtMensagemE2", "txtMensagemE3", "txtMensagemE4", "txtMensagemS1", "txtMensagemS2",
        "txtMensagemS3", "txtMensagemS4", "txtMensagem1", "txtMensagem2", "txtUnidade1", "txtUnidade2",
        "mskFundoEscala1", "mskFundoEscala2", "mskValorAlto1", "mskValorAlto2", "mskValorBaixo1", "mskValorBaixo2",
        "mskTempo1", "mskTempo2"}
    ''' <summary>
    ''' The four-digit values feed 16-bit frame fields and the last two feed single bytes; every
    ''' text fits its padded width (11 for numbers, 20 for messages, 4 for units).
    ''' </summary>
    Private Shared ReadOnly Valores As String() = {"1133334444", "11987650001", "21987650002", "31987650003",
        "Porta aberta", "Alarme de fumaca", "Falta de energia", "Intruso na sala", "Sirene ligada", "Luz externa",
        "Bomba d'agua", "Portao", "Temperatura", "Umidade relativa", "oC", "%UR",
        "1000", "0100", "0900", "0080", "0050", "0010", "15", "99"}
    ''' <summary>
    ''' Indices(n) is the SelectedIndex set on Escolhas(n). FrameEsperado uses positions 0–3 for
    ''' cmbComandoE, 4–7 for cmbNumeros, 8–9 for cmbPorEvento, 10–11 for cmbPorTempo, 12–13 for
    ''' cmbEnviarPara and 14 for cmbBandaOperacao.
    ''' </summary>
    Private Shared ReadOnly Escolhas As String() = {"cmbComandoE1", "cmbComandoE2", "cmbComandoE3", "cmbComandoE4",
        "cmbNumeros1", "cmbNumeros2", "cmbNumeros3", "cmbNumeros4", "cmbPorEvento1", "cmbPorEvento2",
        "cmbPorTempo1", "cmbPorTempo2", "cmbEnviarPara1", "cmbEnviarPara2", "cmbBandaOperacao"}
    Private Shared ReadOnly Indices As Integer() = {0, 1, 1, 0, 0, 3, 6, 2, 1, 3, 0, 1, 4, 6, 1}

    Private Shared Sub Preencher(janela As Form)
        For n = 0 To Textos.Length - 1
            CType(Campo(janela, Textos(n)), Control).Text = Valores(n)
        Next
        For n = 0 To Escolhas.Length - 1
            CType(Campo(janela, Escolhas(n)), ComboBox).SelectedIndex = Indices(n)
        Next
        ' SelectedItem only takes effect if PortaPlaca is among the items, which Inicio shows come
        ' from GetPortNames when the window opens; so each test that selects it creates Placa
        ' before the window.
        CType(Campo(janela, "cmbPortas"), ComboBox).SelectedItem = PortaPlaca
    End Sub

    ''' <summary>The frame as documented in btnEnviar_Click, built from the values above.</summary>
    Private Shared Function FrameEsperado() As Byte()
        ' Byte count: 2 header bytes, four numbers of 11 (44), four blocks of 20 text plus 2
        ' choices (88), four texts of 20 (80), two blocks of 20 + 4 + 6 + 4 (68), then the band
        ' byte and the final 170, giving 2 + 44 + 88 + 80 + 68 + 2 = 284.
        Dim frame As New List(Of Byte) From {202, 204}
        ' PadRight fills with spaces and never truncates, so a value longer than tamanho would
        ' lengthen the frame.
        Dim texto = Sub(valor As String, tamanho As Integer) frame.AddRange(Encoding.ASCII.GetBytes(valor.PadRight(tamanho)))
        ' High byte first, then low: "1000" gives 3, 232 and "0100" gives 0, 100.
        Dim dezesseis = Sub(valor As String) frame.AddRange({CByte(CInt(valor) \ 256), CByte(CInt(valor) Mod 256)})
        For Each n In {1, 2, 3, 0}
            texto(Valores(n), 11)
        Next
        For n = 0 To 3
            texto(Valores(4 + n), 20)
            ' The command index goes as is and the number index plus one: for the second block
            ' Indices(1) = 1 and Indices(5) = 3 give 1, 4.
            frame.Add(Indices(n))
            frame.Add(Indices(4 + n) + 1)
        Next
        For n = 8 To 11
            texto(Valores(n), 20)
        Next
        For ea = 0 To 1
            texto(Valores(12 + ea), 20)
            texto(Valores(14 + ea), 4)
            dezesseis(Valores(16 + ea))
            dezesseis(Valores(18 + ea))
            dezesseis(Valores(20 + ea))
            frame.Add(Indices(8 + ea))
            ' cmbPorTempo goes inverted (index 0 gives 1, 1 gives 0), mskTempo as one byte (15,
            ' 99), and cmbEnviarPara as index plus one (4 gives 5, 6 gives 7).
            frame.Add(1 - Indices(10 + ea))
            frame.Add(CByte(Valores(22 + ea)))
            frame.Add(Indices(12 + ea) + 1)
        Next
        frame.Add(Indices(14))
        frame.Add(170)
        Return frame.ToArray()
    End Function

    Private Shared Function PortaAberta(janela As Form) As Boolean
        ' Reads the SerialPort property of the form's ProtocoloSerial by reflection through Membro
        ' to check whether the port stayed open.
        Return CType(Membro(Campo(janela, "ProtocoloSerial1"), "SerialPort"), IO.Ports.SerialPort).IsOpen
    End Function

    <Fact>
    Public Sub Inicio_AbreAJanelaComAsPortasDoSistema()
        ' The port list must equal GetPortNames in the same order, and the window must have five
        ' tabs.
        Using janela = JanelaPrincipal()
            Dim portas = CType(Campo(janela, "cmbPortas"), ComboBox).Items.Cast(Of String)()
            Assert.Equal(IO.Ports.SerialPort.GetPortNames(), portas)
            Assert.Equal(5, CType(Campo(janela, "tabControl1"), TabControl).TabPages.Count)
        End Using
    End Sub

    <Fact>
    Public Sub Enviar_MandaOFrameDe284BytesEFechaAPorta()
        Using placa As New Placa(), janela = JanelaPrincipal()
            Preencher(janela)
            Dim painel As Control = Campo(janela, "StatusComm1")
            Dim apareceu = False
            ' Or-ing keeps apareceu True after the panel hides again, so a show that ends before
            ' the click returns still counts.
            AddHandler painel.VisibleChanged, Sub() apareceu = apareceu Or painel.Visible
            Dim mensagens = Responder(Sub() CType(Campo(janela, "btnEnviar"), Button).PerformClick())

            Assert.Empty(mensagens)
            Assert.Equal(FrameEsperado(), placa.Recebido())
            Assert.True(apareceu)
            ' The port is closed by the time the click returns, while the panel still hides on its
            ' own countdown within four seconds.
            Assert.False(PortaAberta(janela))
            Assert.True(Esperar(Function() Not painel.Visible, 4000))
        End Using
    End Sub

    ''' <summary>
    ''' Validation happens before any byte is sent: an empty mskCentromsg and a nine-digit
    ''' mskNumerosms2 each give one message, and the board log stays empty.
    ''' </summary>
    <Fact>
    Public Sub Enviar_RecusaNumeroInvalidoSemEnviarNada()
        Using placa As New Placa(), janela = JanelaPrincipal()
            Preencher(janela)
            Dim enviar As Button = Campo(janela, "btnEnviar")
            CType(Campo(janela, "mskCentromsg"), Control).Text = ""
            Assert.Equal({"Número da central de mensagens inválido!"}, Responder(AddressOf enviar.PerformClick))
            CType(Campo(janela, "mskCentromsg"), Control).Text = Valores(0)
            CType(Campo(janela, "mskNumerosms2"), Control).Text = "119876543"
            Assert.Equal({"Número SMS 2 inválido!"}, Responder(AddressOf enviar.PerformClick))
            Assert.Empty(placa.Recebido())
        End Using
    End Sub

    <Fact>
    Public Sub Enviar_SemPortaSelecionadaAvisaENaoEnvia()
        Using placa As New Placa(), janela = JanelaPrincipal()
            Preencher(janela)
            CType(Campo(janela, "cmbPortas"), ComboBox).SelectedIndex = -1
            Assert.Equal({"Selecione a porta serial para comunicação"}, Responder(AddressOf CType(Campo(janela, "btnEnviar"), Button).PerformClick))
            Assert.Empty(placa.Recebido())
        End Using
    End Sub

    ''' <summary>
    ''' Only the first byte 202 reaches a board that gives no echo, so sending stops at the first
    ''' byte whose echo is missing; the error message and label follow and the port is closed.
    ''' </summary>
    <Fact>
    Public Sub Enviar_PlacaMudaParaNoPrimeiroByteEFechaAPorta()
        Using placa As New Placa(responde:=False), janela = JanelaPrincipal()
            Preencher(janela)
            Dim mensagens = Responder(AddressOf CType(Campo(janela, "btnEnviar"), Button).PerformClick)

            Assert.Equal({"Erro de comunicação serial. Sem resposta."}, mensagens)
            Assert.Equal({CByte(202)}, placa.Recebido())
            Assert.Equal("Erro de comunicação.", CType(Campo(janela, "lblStatusComm"), Label).Text)
            Assert.False(PortaAberta(janela))
        End Using
    End Sub

    ''' <summary>
    ''' The failed attempt must send nothing: the board log is cumulative, and after the corrected
    ''' click it holds exactly one full frame. The failure still leaves the port closed and the
    ''' error label shown.
    ''' </summary>
    <Fact>
    Public Sub Enviar_CampoNumericoVazioAvisaEFechaAPorta()
        Using placa As New Placa(), janela = JanelaPrincipal()
            Preencher(janela)
            Dim enviar As Button = Campo(janela, "btnEnviar")
            CType(Campo(janela, "mskFundoEscala1"), Control).Text = ""
            Assert.Single(Responder(AddressOf enviar.PerformClick))
            Assert.False(PortaAberta(janela))
            Assert.Equal("Erro de comunicação.", CType(Campo(janela, "lblStatusComm"), Label).Text)
            CType(Campo(janela, "mskFundoEscala1"), Control).Text = Valores(16)
            Assert.Empty(Responder(AddressOf enviar.PerformClick))
            Assert.Equal(FrameEsperado(), placa.Recebido())
        End Using
    End Sub

    ''' <summary>
    ''' On tabVoz, the first click sends 172, 170, comando, 0, 250, 251 and turns the caption into
    ''' STOP; the second sends the same frame with comando + 1 and restores the caption (REC 3 then
    ''' 4, PLAY 1 then 2).
    ''' </summary>
    <Theory>
    <InlineData("btnREC", "REC", 3)>
    <InlineData("btnPlay", "PLAY", 1)>
    Public Sub Voz_IniciaEParaComOsFramesDeSeisBytes(botao As String, legenda As String, comando As Byte)
        Using placa As New Placa(), janela = JanelaPrincipal()
            CType(Campo(janela, "cmbPortas"), ComboBox).SelectedItem = PortaPlaca
            CType(Campo(janela, "tabControl1"), TabControl).SelectedTab = Campo(janela, "tabVoz")
            Dim voz As Button = Campo(janela, botao)
            Assert.Empty(Responder(AddressOf voz.PerformClick))
            Assert.Equal("STOP", voz.Text)
            Assert.Empty(Responder(AddressOf voz.PerformClick))
            Assert.Equal(legenda, voz.Text)
            Assert.Equal(New Byte() {172, 170, comando, 0, 250, 251, 172, 170, comando + 1, 0, 250, 251}, placa.Recebido())
        End Using
    End Sub

    <Fact>
    Public Sub SalvarEAbrir_GravamERecuperamTodosOsCampos()
        Dim arquivo = IO.Path.Combine(IO.Path.GetTempPath(), "config-teste.tgs")
        Using placa As New Placa(), janela = JanelaPrincipal()
            Preencher(janela)
            Responder(AddressOf CType(Campo(janela, "btnSalvar"), Button).PerformClick, arquivo)
            ' The file holds each field's value followed by ';' in this order; combo boxes are
            ' saved as their SelectedIndex, except cmbPortas and cmbBaudRate, which valor reads as
            ' their text.
            Dim ordem = {"cmbPortas", "cmbBaudRate", "cmbBandaOperacao", "mskCentromsg", "mskNumerosms1",
                "txtMensagemE1", "txtMensagemE2", "txtMensagemE3", "txtMensagemE4", "txtMensagemS1", "txtMensagemS2",
                "txtMensagemS3", "txtMensagemS4", "txtMensagem1", "txtMensagem2", "mskNumerosms2", "mskNumerosms3",
                "cmbNumeros1", "cmbNumeros2", "cmbNumeros3", "cmbNumeros4", "txtUnidade1", "txtUnidade2",
                "mskFundoEscala1", "mskFundoEscala2", "mskValorAlto1", "mskValorAlto2", "mskValorBaixo1", "mskValorBaixo2",
                "cmbPorEvento1", "cmbPorEvento2", "cmbPorTempo1", "cmbPorTempo2", "mskTempo1", "mskTempo2",
                "cmbEnviarPara1", "cmbEnviarPara2", "cmbComandoE1", "cmbComandoE2", "cmbComandoE3", "cmbComandoE4"}
            Dim valor = Function(nome As String) If(Escolhas.Contains(nome), Indices(Array.IndexOf(Escolhas, nome)).ToString(),
                If(Textos.Contains(nome), Valores(Array.IndexOf(Textos, nome)), CType(Campo(janela, nome), Control).Text))
            Assert.Equal(String.Concat(ordem.Select(Function(nome) valor(nome) & ";")), IO.File.ReadAllText(arquivo))

            ' A second window with its fields cleared shows that Abrir restores every text, every
            ' index and the port from the file alone.
            Using outra = JanelaPrincipal()
                For Each nome In Textos
                    CType(Campo(outra, nome), Control).Text = ""
                Next
                For Each nome In Escolhas
                    CType(Campo(outra, nome), ComboBox).SelectedIndex = -1
                Next
                Responder(AddressOf CType(Campo(outra, "btnAbrir"), Button).PerformClick, arquivo)
                Assert.Equal(Valores, Textos.Select(Function(nome) CType(Campo(outra, nome), Control).Text))
                Assert.Equal(Indices, Escolhas.Select(Function(nome) CType(Campo(outra, nome), ComboBox).SelectedIndex))
                Assert.Equal(PortaPlaca, CType(Campo(outra, "cmbPortas"), ComboBox).Text)
            End Using
        End Using
        IO.File.Delete(arquivo)
    End Sub

    ''' <summary>
    ''' With no arquivo, Responder presses Cancel on both dialogs even though their FileName points
    ''' at an existing file, so the file keeps its content and the window keeps its startup values
    ''' (empty mskCentromsg, cmbBandaOperacao index 0).
    ''' </summary>
    <Fact>
    Public Sub SalvarEAbrir_CancelarNaoMudaNada()
        Dim arquivo = IO.Path.Combine(IO.Path.GetTempPath(), "config-cancelada.tgs")
        IO.File.WriteAllText(arquivo, String.Join(";", Valores) & ";")
        Using janela = JanelaPrincipal()
            CType(Membro(janela, "SaveFileDialog1"), FileDialog).FileName = arquivo
            CType(Membro(janela, "OpenFileDialog1"), FileDialog).FileName = arquivo
            Responder(AddressOf CType(Campo(janela, "btnSalvar"), Button).PerformClick)
            Responder(AddressOf CType(Campo(janela, "btnAbrir"), Button).PerformClick)
            Assert.Equal(String.Join(";", Valores) & ";", IO.File.ReadAllText(arquivo))
            Assert.Equal("", CType(Campo(janela, "mskCentromsg"), Control).Text)
            Assert.Equal(0, CType(Campo(janela, "cmbBandaOperacao"), ComboBox).SelectedIndex)
        End Using
        IO.File.Delete(arquivo)
    End Sub

    <Fact>
    Public Sub Sair_FechaAJanela()
        Dim janela = JanelaPrincipal()
        CType(Campo(janela, "btnExit"), Button).PerformClick()
        Assert.True(janela.IsDisposed)
    End Sub

    <Fact>
    Public Sub PainelDeStatus_ApareceEEscondeDoisSegundosDepois()
        Using janela = JanelaPrincipal()
            Dim painel As StatusComm.StatusComm = Campo(janela, "StatusComm1")
            ' A ShowStatus after EndStatus must cancel the pending hide: 2.5 s after the first
            ' EndStatus the panel is still visible, and the second EndStatus then hides it 1.8–3 s
            ' later.
            painel.ShowStatus()
            Assert.True(painel.Visible)
            painel.EndStatus()
            Esperar(Function() False, 1000)
            painel.ShowStatus()
            Esperar(Function() False, 1500)
            Assert.True(painel.Visible)
            painel.EndStatus()
            Dim relogio = Stopwatch.StartNew()
            Assert.True(Esperar(Function() Not painel.Visible, 4000))
            Assert.InRange(relogio.ElapsedMilliseconds, 1800, 3000)
        End Using
    End Sub
End Class
