Imports ControleSerial
Imports Xunit

''' <summary>The two controls as libraries, through their public members.</summary>
Public Class ControlesTests

    ''' <summary>
    ''' Opens the board's port at 9600 baud and asserts that AbrirPorta returned True with no
    ''' message box; callers get the port open and close it with FecharPorta.
    ''' </summary>
    Private Shared Function AbertoNaPlaca() As ProtocoloSerial
        Dim serial As New ProtocoloSerial With {.PortaSerial = PortaPlaca, .BaudRate = 9600}
        Assert.Empty(Responder(Sub() Assert.True(serial.AbrirPorta())))
        Return serial
    End Function

    ''' <summary>
    ''' The answering board echoes what it receives, and each case puts the expected {1, 2, 3} at
    ''' another place in that echo: at the start, after two other bytes, and after a partial 1, 2.
    ''' SendFrame must find it each time and pass exactly those bytes to FrameRecebido.
    ''' </summary>
    <Theory>
    <InlineData(New Byte() {1, 2, 3})>
    <InlineData(New Byte() {9, 9, 1, 2, 3})>
    <InlineData(New Byte() {1, 2, 9, 1, 2, 3})>
    Public Sub SendFrame_AchaARespostaEsperadaNoEco(enviado As Byte())
        Using placa As New Placa(), protocolo = AbertoNaPlaca()
            Dim recebido As Byte() = Nothing
            AddHandler protocolo.FrameRecebido, Sub(frame) recebido = frame
            Dim achou = False
            Dim mensagens = Responder(Sub() achou = protocolo.SendFrame(enviado, {1, 2, 3}))
            protocolo.FecharPorta()
            Assert.Empty(mensagens)
            Assert.True(achou)
            Assert.Equal(New Byte() {1, 2, 3}, recebido)
            Assert.Equal(enviado, placa.Recebido())
        End Using
    End Sub

    ''' <summary>
    ''' With no echo, SendFrame must give up by itself about three seconds in (2900–4500 ms allows
    ''' slack), with one message box, one ErroDeComunicacao and no FrameRecebido.
    ''' </summary>
    <Fact>
    Public Sub SendFrame_SemRespostaFalhaDepoisDeTresSegundos()
        Using placa As New Placa(responde:=False), protocolo = AbertoNaPlaca()
            Dim erros = 0, frames = 0
            AddHandler protocolo.ErroDeComunicacao, Sub() erros += 1
            AddHandler protocolo.FrameRecebido, Sub(frame) frames += 1
            Dim resultado = True
            Dim relogio = Stopwatch.StartNew()
            Dim mensagens = Responder(Sub() resultado = protocolo.SendFrame({7}, {7}))
            protocolo.FecharPorta()

            Assert.False(resultado)
            Assert.InRange(relogio.ElapsedMilliseconds, 2900, 4500)
            Assert.Equal({"Erro de comunicação serial. Sem resposta."}, mensagens)
            Assert.Equal(1, erros)
            Assert.Equal(0, frames)
        End Using
    End Sub

    ''' <summary>
    ''' AbrirPorta reports a missing port both by returning False and by one message box, which
    ''' Responder closes.
    ''' </summary>
    <Fact>
    Public Sub AbrirPorta_PortaInexistenteDaFalso()
        Using protocolo As New ProtocoloSerial With {.PortaSerial = "/dev/ttyUSB99"}
            Dim aberta = True
            Assert.Single(Responder(Sub() aberta = protocolo.AbrirPorta()))
            Assert.False(aberta)
        End Using
    End Sub

    ''' <summary>
    ''' Comparacao gives False on unequal lengths even when one array is a prefix of the other, and
    ''' False when one byte differs.
    ''' </summary>
    <Fact>
    Public Sub Comparacao_ComparaTamanhoEConteudo()
        Using protocolo As New ProtocoloSerial
            Assert.False(protocolo.Comparacao(New Byte() {1, 2}, New Byte() {1, 2, 3}))
            Assert.True(protocolo.Comparacao(New Byte() {1, 2, 3}, New Byte() {1, 2, 3}))
            Assert.False(protocolo.Comparacao(New Byte() {1, 2, 3}, New Byte() {1, 5, 3}))
        End Using
    End Sub

    ''' <summary>The panel's image, told apart by the colour of its placeholder.</summary>
    Private Shared Function Imagem(painel As StatusComm.StatusComm) As Integer
        ' Matches the picture box's image to an ImageList1 image by the colour of pixel (0, 0);
        ' Single throws unless exactly one matches, so the three images must differ there.
        Dim imagens As ImageList = Membro(painel, "ImageList1")
        Dim cor = CType(CType(Campo(painel, "pctComm"), PictureBox).Image, Bitmap).GetPixel(0, 0)
        Return Enumerable.Range(0, 3).Single(Function(n) CType(imagens.Images(n), Bitmap).GetPixel(0, 0) = cor)
    End Function

    ''' <summary>
    ''' With ValorFinal 10: ShowStatus shows image 0, and CommSimular(1), (2), (3) give images 1, 2,
    ''' 1 with the bar at 3. CommTX gives image 1 and CommRX image 2, each moving the bar to its
    ''' argument; CommPause shows image 0 and keeps the bar.
    ''' </summary>
    <Fact>
    Public Sub StatusComm_MostraAImagemEAvancaABarra()
        Using painel As New StatusComm.StatusComm With {.ValorFinal = 10}
            Dim barra As ProgressBar = Campo(painel, "ProgressBar1")
            painel.ShowStatus()
            Assert.Equal(0, Imagem(painel))
            painel.CommSimular(1)
            Assert.Equal(1, Imagem(painel))
            painel.CommSimular(2)
            Assert.Equal(2, Imagem(painel))
            painel.CommSimular(3)
            Assert.Equal({1, 3}, {Imagem(painel), barra.Value})
            painel.CommTX(4)
            Assert.Equal({1, 4}, {Imagem(painel), barra.Value})
            painel.CommRX(5)
            Assert.Equal({2, 5}, {Imagem(painel), barra.Value})
            painel.CommPause()
            Assert.Equal({0, 5}, {Imagem(painel), barra.Value})
        End Using
    End Sub

    ''' <summary>
    ''' CommError one second after EndStatus must restart the hide countdown, so Esconder fires
    ''' 1.8–3 s after CommError. A following EndStatus must keep the error text, and that second
    ''' round adds exactly one Esconder.
    ''' </summary>
    <Fact>
    Public Sub StatusComm_ErroReiniciaAContagemEFimNaoApagaOErro()
        Using painel As New StatusComm.StatusComm
            Dim texto As Label = Campo(painel, "lblStatusComm")
            Dim escondidas = 0
            AddHandler painel.Esconder, Sub() escondidas += 1

            painel.EndStatus()
            ' A never-true condition turns Esperar into a delay that keeps pumping messages, so
            ' timers still fire.
            Esperar(Function() False, 1000)
            painel.CommError()
            Dim relogio = Stopwatch.StartNew()
            Assert.Equal("Erro de comunicação.", texto.Text)
            Assert.True(Esperar(Function() escondidas > 0, 4000))
            Assert.InRange(relogio.ElapsedMilliseconds, 1800, 3000)

            painel.CommError()
            painel.EndStatus()
            Assert.Equal("Erro de comunicação.", texto.Text)
            Esperar(Function() False, 3000)
            Assert.Equal(2, escondidas)
        End Using
    End Sub
End Class
