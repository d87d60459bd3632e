Public Class frmTelecomandoGSM

    Private Sub frmTelecomandoGSM_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'carrega as portas disponíveis para a comunicação serial
        CarregaPortas()
    End Sub

    ''' <summary>
    ''' Fills the port list once, at load. Items are added without clearing the list, so a second
    ''' call would duplicate them. With no ports, nothing is selected and every send stops at the
    ''' port check.
    ''' </summary>
    Sub CarregaPortas()
        'carrega as portas disponíveis para a comunicação serial

        Dim portscomunicacao As Array
        Dim i As Integer

        'Obtém as portas disponíveis
        portscomunicacao = IO.Ports.SerialPort.GetPortNames()

        'alimenta o Combo Box com as intem disponíveis
        For i = 0 To portscomunicacao.Length - 1
            cmbPortas.Items.Add(portscomunicacao(i))
        Next

        If cmbPortas.Items.Count > 0 Then 'carregas as portas seriais disponíveis
            cmbPortas.SelectedIndex = 0
        End If
    End Sub


    ''' <summary>
    ''' Builds one 284-byte frame from every field on the form and sends it byte by byte over the
    ''' selected port. Layout by offset: 0-1 header, 2-45 phone numbers, 46-133 inputs ED1-ED4,
    ''' 134-213 outputs SD1-SD4, 214-247 EA1, 248-281 EA2, 282 band, 283 end byte.
    ''' </summary>
    Private Sub btnEnviar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnviar.Click
        Dim data(283) As Byte ' armazena a trama de dados e envio

        Dim bufferread(0) As Byte ' buffer do receive da porta serial
        Dim buffersend(0) As Byte 'armazena o byte que será enviado

        Dim i, flag As Integer

        'ajusta os números de telefones do centro de mensagens e números procurados
        Dim CentMsg, NumSMS1, NumSMS2, NumSMS3 As String
        ' The masks keep digits only (ExcludePromptAndLiterals), at most 11 of them, so padding
        ' makes every number exactly 11 characters. Example: a 10-digit number gets one trailing
        ' space. The checks below test the digits as typed, before padding.
        CentMsg = mskCentromsg.Text + Space(11 - mskCentromsg.Text.Length)
        NumSMS1 = mskNumerosms1.Text + Space(11 - mskNumerosms1.Text.Length)
        NumSMS2 = mskNumerosms2.Text + Space(11 - mskNumerosms2.Text.Length)
        NumSMS3 = mskNumerosms3.Text + Space(11 - mskNumerosms3.Text.Length)

        ' detecta numeros de telefones inválidos
        If mskCentromsg.Text.Length < 10 Then
            MsgBox("Número da central de mensagens inválido!", MsgBoxStyle.Information, "Erro")
            Exit Sub
        ElseIf mskNumerosms1.Text.Length < 10 Then
            MsgBox("Número SMS 1 inválido!", MsgBoxStyle.Information, "Erro")
            Exit Sub
        ElseIf mskNumerosms2.Text.Length < 10 Then
            MsgBox("Número SMS 2 inválido!", MsgBoxStyle.Information, "Erro")
            Exit Sub
        ElseIf mskNumerosms3.Text.Length < 10 Then
            MsgBox("Número SMS 3 inválido!", MsgBoxStyle.Information, "Erro")
            Exit Sub
        End If


        'verifica se existe uma porta serial selecionada para comunicação
        If cmbPortas.SelectedIndex = -1 Then
            MsgBox("Selecione a porta serial para comunicação", MsgBoxStyle.Information, "Erro")
            Exit Sub
        End If

        'seleciona a porta e a baud rate
        ProtocoloSerial1.PortaSerial = cmbPortas.Text
        ' The baud rate is taken from the combo box text, so a typed value is passed as is.
        ProtocoloSerial1.BaudRate = cmbBaudRate.Text

        If Not ProtocoloSerial1.AbrirPorta Then 'verifica se a porta foi aberrta com sucesso
            MsgBox("Erro ao abrir a porta serial. Ela pode estar sendo utilizada por outro aplicativo!", MsgBoxStyle.Information, "Erro")
            Exit Sub
        End If
        ' From here on a field that fails below (an empty number, or a text longer than its slot)
        ' goes to Enviar_ERROR, which shows the error and closes the port again.
        On Error GoTo Enviar_ERROR
        'mostra status  comunicação
        StatusComm1.ValorFinal = 284
        StatusComm1.CommPort = cmbPortas.Text
        StatusComm1.BaudRate = cmbBaudRate.Text
        StatusComm1.ShowStatus()
        ' ValorFinal must equal the frame length, 284, so the final CommSimular(284) shows the bar
        ' full.
        StatusComm1.Start()

        flag = 0 'controles de fluxo
        data(flag) = 202 'Sync byte
        flag = flag + 1

        data(flag) = 204 'T
        flag = flag + 1

        'adiciona os números de telefone
        i = 11
        Dim int1 As Integer = flag
        Dim int2 As Integer = flag + i - 1
        For flag = int1 To int2 'transmite numero sms1
            data(flag) = Asc(NumSMS1.Chars(flag - int1))
        Next

        ' After a completed For loop, flag holds int2 + 1, the first free offset, so each block
        ' starts right where the previous one ended.
        int1 = flag
        int2 = flag + i - 1 'transmite numero sms2
        For flag = int1 To int2
            data(flag) = Asc(NumSMS2.Chars(flag - int1))
        Next

        int1 = flag
        int2 = flag + i - 1  'transmite numero sms3
        For flag = int1 To int2
            data(flag) = Asc(NumSMS3.Chars(flag - int1))
        Next

        ' The message centre goes after the three SMS numbers in the frame, in a different
        ' position from its place on the form and in the saved file.
        int1 = flag
        int2 = flag + i - 1 'transmite numero do centro de msg
        For flag = int1 To int2
            data(flag) = Asc(CentMsg.Chars(flag - int1))
        Next

        'adiciona as mensagens
        i = 20 '20 caracteres
        ' MaxLength only limits typing. Text longer than 20 characters set from a loaded file
        ' gives Space a negative count, and Space throws.
        Dim astring As String = txtMensagemE1.Text + Space(20 - txtMensagemE1.Text.Length)
        'transmite mensagem ED1
        int1 = flag
        int2 = flag + i - 1
        For flag = int1 To int2
            data(flag) = Asc(astring.Chars(flag - int1))
        Next
        'transmite comando do sms
        data(flag) = cmbComandoE1.SelectedIndex
        flag = flag + 1
        ' The command byte above sends SMS as 0 and Voz as 1. The seven phone choices go as 1..7
        ' (index + 1).
        data(flag) = cmbNumeros1.SelectedIndex + 1
        flag = flag + 1

        Dim bstring As String = txtMensagemE2.Text + Space(20 - txtMensagemE2.Text.Length)
        ' transmite mensagem ED2
        int1 = flag
        int2 = flag + i - 1
        For flag = int1 To int2
            data(flag) = Asc(bstring.Chars(flag - int1))
        Next
        'transmite comando do sms
        data(flag) = cmbComandoE2.SelectedIndex
        flag = flag + 1
        data(flag) = cmbNumeros2.SelectedIndex + 1
        flag = flag + 1

        Dim cstring As String = txtMensagemE3.Text + Space(20 - txtMensagemE3.Text.Length)
        'transmite mensagem ED3
        int1 = flag
        int2 = flag + i - 1
        For flag = int1 To int2
            data(flag) = Asc(cstring.Chars(flag - int1))
        Next
        'transmite comando do sms
        data(flag) = cmbComandoE3.SelectedIndex
        flag = flag + 1
        data(flag) = cmbNumeros3.SelectedIndex + 1
        flag = flag + 1

        Dim dstring As String = txtMensagemE4.Text + Space(20 - txtMensagemE4.Text.Length)
        ' transmite mensagem ED4
        int1 = flag
        int2 = flag + i - 1
        For flag = int1 To int2
            data(flag) = Asc(dstring.Chars(flag - int1))
        Next
        'transmite comando do sms
        data(flag) = cmbComandoE4.SelectedIndex
        flag = flag + 1
        data(flag) = cmbNumeros4.SelectedIndex + 1
        flag = flag + 1

        ' The outputs carry only their 20-character message, with no command or phone bytes.
        Dim estring As String = txtMensagemS1.Text + Space(20 - txtMensagemS1.Text.Length)
        'transmite mensagem SD1
        int1 = flag
        int2 = flag + i - 1
        For flag = int1 To int2
            data(flag) = Asc(estring.Chars(flag - int1))
        Next

        Dim fstring As String = txtMensagemS2.Text + Space(20 - txtMensagemS2.Text.Length)
        'transmite mensagem SD2
        int1 = flag
        int2 = flag + i - 1
        For flag = int1 To int2
            data(flag) = Asc(fstring.Chars(flag - int1))
        Next

        Dim gstring As String = txtMensagemS3.Text + Space(20 - txtMensagemS3.Text.Length)
        'transmite mensagem SD3
        int1 = flag
        int2 = flag + i - 1
        For flag = int1 To int2
            data(flag) = Asc(gstring.Chars(flag - int1))
        Next

        Dim hstring As String = txtMensagemS4.Text + Space(20 - txtMensagemS4.Text.Length)
        'transmite mensagem SD4
        int1 = flag
        int2 = flag + i - 1
        For flag = int1 To int2
            data(flag) = Asc(hstring.Chars(flag - int1))
        Next

        Dim istring As String = txtMensagem1.Text + Space(20 - txtMensagem1.Text.Length)
        'transmite mensagem EA1
        int1 = flag
        int2 = flag + i - 1
        For flag = int1 To int2
            data(flag) = Asc(istring.Chars(flag - int1))
        Next

        Dim jstring As String = txtUnidade1.Text + Space(4 - txtUnidade1.Text.Length)
        'transmite unidade 1
        i = 4
        int1 = flag
        int2 = flag + i - 1
        For flag = int1 To int2
            data(flag) = Asc(jstring.Chars(flag - int1))
        Next

        'transmite fundo de escala 1
        data(flag) = CInt(mskFundoEscala1.Text) \ 256 '16 bits - bit alto
        flag = flag + 1
        ' Each limit goes high byte first. Example: 1000 is sent as 3, then 232. The "0000" mask
        ' caps the value at 9999, so the high byte is at most 39. An empty field makes CInt throw
        ' before anything is sent.
        data(flag) = CInt(mskFundoEscala1.Text) And 255 'bit baixo
        flag = flag + 1

        'transmite valor alto 1
        data(flag) = CInt(mskValorAlto1.Text) \ 256 '16 bits - bit alto
        flag = flag + 1
        data(flag) = CInt(mskValorAlto1.Text) And 255 'bit baixo
        flag = flag + 1

        'transmite valor baixo 1
        data(flag) = CInt(mskValorBaixo1.Text) \ 256 '16 bits - bit alto
        flag = flag + 1
        data(flag) = CInt(mskValorBaixo1.Text) And 255 'bit baixo
        flag = flag + 1

        'transmite enviar por evento 1
        data(flag) = cmbPorEvento1.SelectedIndex
        ' The next byte inverts the Sim/Não index, so Sim (0) is sent as 1 and Não (1) as 0. The
        ' saved file keeps the raw index instead.
        flag = flag + 1

        'transmite enviar por tempo 1
        data(flag) = 1 - cmbPorTempo1.SelectedIndex
        ' The "00" mask limits the time to 0..99, which fits in the single byte below.
        flag = flag + 1

        'transmite tempo 1 (8 bits)
        data(flag) = CInt(mskTempo1.Text)
        flag = flag + 1

        'trasmite enviar para 1
        data(flag) = cmbEnviarPara1.SelectedIndex + 1
        ' The seven "send to" choices go as 1..7.
        flag = flag + 1

        Dim kstring As String = txtMensagem2.Text + Space(20 - txtMensagem2.Text.Length)
        'transmite EA2
        i = 20
        int1 = flag
        int2 = flag + i - 1
        For flag = int1 To int2
            data(flag) = Asc(kstring.Chars(flag - int1))
        Next

        Dim lstring As String = txtUnidade2.Text + Space(4 - txtUnidade2.Text.Length)
        i = 4
        'transmite unidade 2
        int1 = flag
        int2 = flag + i - 1
        For flag = int1 To int2
            data(flag) = Asc(lstring.Chars(flag - int1))
        Next


        'transmite fundo de escala 2
        data(flag) = CInt(mskFundoEscala2.Text) \ 256 '16 bits - bit alto
        flag = flag + 1
        data(flag) = CInt(mskFundoEscala2.Text) And 255 'bit baixo
        flag = flag + 1

        'transmite valor alto 2
        data(flag) = CInt(mskValorAlto2.Text) \ 256 '16 bits - bit alto
        flag = flag + 1
        data(flag) = CInt(mskValorAlto2.Text) And 255 'bit baixo
        flag = flag + 1

        'transmite valor baixo 2
        data(flag) = CInt(mskValorBaixo2.Text) \ 256 '16 bits - bit alto
        flag = flag + 1
        data(flag) = CInt(mskValorBaixo2.Text) And 255 'bit baixo
        flag = flag + 1

        'transmite enviar por evento 2
        data(flag) = cmbPorEvento2.SelectedIndex
        flag = flag + 1

        'transmite por tempo 2
        data(flag) = 1 - cmbPorTempo2.SelectedIndex
        flag = flag + 1

        'transmite tempo 2
        data(flag) = CInt(mskTempo2.Text)
        flag = flag + 1

        'transmite enviar para 2
        data(flag) = cmbEnviarPara2.SelectedIndex + 1
        flag = flag + 1

        'transmite banda de operação
        data(flag) = cmbBandaOperacao.SelectedIndex
        ' The band byte is 0 for 900/1800 MHz and 1 for 850/1900 MHz.
        flag = flag + 1

        ' Offset check: 2 + 44 + 88 + 80 + 34 + 34 + 1 = 283, so the end byte fills the last slot
        ' of data(283).
        data(flag) = 170 'EOT byte

        'faz o envio da trama de dados e recebe o eco da interface
        For flag = 0 To 283
            ' The progress bar is updated every 15 bytes, at offsets 0, 15, ... 270, and shows the
            ' 1-based count.
            If flag Mod 15 = 0 Then
                StatusComm1.CommSimular(flag + 1)
            End If

            buffersend(0) = data(flag)
            ' bufferread is preset to the byte being sent, which is the echo the interface is
            ' expected to return.
            bufferread(0) = data(flag)
            If Not ProtocoloSerial1.SendFrame(buffersend, bufferread) Then 'Não transmitiu
                StatusComm1.CommError()
                Exit For
            End If
        Next

        ' flag reaches 284 only when the loop runs to the end. After Exit For it holds the index
        ' of the byte that failed, and the bar is not completed.
        If flag = 284 Then
            StatusComm1.CommSimular(284)
        End If

        StatusComm1.EndStatus()
        ProtocoloSerial1.FecharPorta()
        Exit Sub

Enviar_ERROR:
        StatusComm1.CommError()
        ProtocoloSerial1.FecharPorta()
        MsgBox(Err.Description, MsgBoxStyle.Information, "Erro")
    End Sub

    Private Sub StatusComm1_Aparecer() Handles StatusComm1.Aparecer
        StatusComm1.Visible = True
    End Sub

    Private Sub StatusComm1_Esconder() Handles StatusComm1.Esconder
        StatusComm1.Visible = False
    End Sub


    ''' <summary>
    ''' Saves 41 fields, each followed by ";", in the fixed order that btnAbrir_Click reads back.
    ''' Combo boxes are stored as SelectedIndex, and numbers as the digits kept by the masks.
    ''' </summary>
    Private Sub btnSalvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalvar.Click
        'permite salvar o arquivo com os dados carregados na malha
        Dim astr, target As String

        'busca o local como deseja salvar
        If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            target = SaveFileDialog1.FileName
        Else
            Exit Sub
        End If

        'monta a string de dados

        astr = cmbPortas.Text & ";" & cmbBaudRate.Text & ";" & cmbBandaOperacao.SelectedIndex & _
            ";" & mskCentromsg.Text & ";" & mskNumerosms1.Text & ";" & txtMensagemE1.Text & _
            ";" & txtMensagemE2.Text & ";" & txtMensagemE3.Text & ";" & txtMensagemE4.Text & _
            ";" & txtMensagemS1.Text & ";" & txtMensagemS2.Text & ";" & txtMensagemS3.Text & _
            ";" & txtMensagemS4.Text & ";" & txtMensagem1.Text & ";" & txtMensagem2.Text & _
            ";" & mskNumerosms2.Text & ";" & mskNumerosms3.Text & ";" & cmbNumeros1.SelectedIndex & _
            ";" & cmbNumeros2.SelectedIndex & ";" & cmbNumeros3.SelectedIndex & ";" & cmbNumeros4.SelectedIndex & _
            ";" & txtUnidade1.Text & ";" & txtUnidade2.Text & ";" & mskFundoEscala1.Text & _
            ";" & mskFundoEscala2.Text & ";" & mskValorAlto1.Text & ";" & mskValorAlto2.Text & _
            ";" & mskValorBaixo1.Text & ";" & mskValorBaixo2.Text & ";" & cmbPorEvento1.SelectedIndex & _
            ";" & cmbPorEvento2.SelectedIndex & ";" & cmbPorTempo1.SelectedIndex & _
            ";" & cmbPorTempo2.SelectedIndex & ";" & mskTempo1.Text & ";" & mskTempo2.Text & _
            ";" & cmbEnviarPara1.SelectedIndex & ";" & cmbEnviarPara2.SelectedIndex & ";" & cmbComandoE1.SelectedIndex & _
            ";" & cmbComandoE2.SelectedIndex & ";" & cmbComandoE3.SelectedIndex & ";" & cmbComandoE4.SelectedIndex & ";"

        ' An existing file at target is overwritten.
        IO.File.WriteAllText(target, astr) 'salva a tabela
    End Sub

    ''' <summary>
    ''' Loads a file written by btnSalvar_Click and fills the controls by field position.
    ''' </summary>
    Private Sub btnAbrir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbrir.Click
        Dim astr, target As String
        ' Only entries 0..40 are filled by a well-formed file. More than 86 separators would index
        ' past the array.
        Dim data(86) As String
        Dim i, j As Integer
        'busca o local como deseja abrir
        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            target = OpenFileDialog1.FileName
        Else
            Exit Sub
        End If

        astr = IO.File.ReadAllText(target) 'lê todo o arquivo

        j = 0 'Carrega no array de strings com os campos
        For i = 0 To astr.Length - 1
            ' A ";" typed inside any text field splits that field in two and shifts every later
            ' field.
            If Not astr(i) = ";" Then
                data(j) = data(j) + astr(i)
            Else
                j = j + 1
            End If
        Next

        'atualiza as caixas e textos
        cmbPortas.Text = data(0)
        cmbBaudRate.Text = data(1)
        ' The stored index string is converted implicitly to SelectedIndex, so a saved -1 clears
        ' the selection again.
        cmbBandaOperacao.SelectedIndex = data(2)
        mskCentromsg.Text = data(3)
        mskNumerosms1.Text = data(4)
        txtMensagemE1.Text = data(5)
        txtMensagemE2.Text = data(6)
        txtMensagemE3.Text = data(7)
        txtMensagemE4.Text = data(8)
        txtMensagemS1.Text = data(9)
        txtMensagemS2.Text = data(10)
        txtMensagemS3.Text = data(11)
        txtMensagemS4.Text = data(12)
        txtMensagem1.Text = data(13)
        txtMensagem2.Text = data(14)
        mskNumerosms2.Text = data(15)
        mskNumerosms3.Text = data(16)
        cmbNumeros1.SelectedIndex = data(17)
        cmbNumeros2.SelectedIndex = data(18)
        cmbNumeros3.SelectedIndex = data(19)
        cmbNumeros4.SelectedIndex = data(20)
        txtUnidade1.Text = data(21)
        txtUnidade2.Text = data(22)
        mskFundoEscala1.Text = data(23)
        mskFundoEscala2.Text = data(24)
        mskValorAlto1.Text = data(25)
        mskValorAlto2.Text = data(26)
        mskValorBaixo1.Text = data(27)
        mskValorBaixo2.Text = data(28)
        cmbPorEvento1.SelectedIndex = data(29)
        cmbPorEvento2.SelectedIndex = data(30)
        cmbPorTempo1.SelectedIndex = data(31)
        cmbPorTempo2.SelectedIndex = data(32)
        mskTempo1.Text = data(33)
        mskTempo2.Text = data(34)
        cmbEnviarPara1.SelectedIndex = data(35)
        cmbEnviarPara2.SelectedIndex = data(36)
        cmbComandoE1.SelectedIndex = data(37)
        cmbComandoE2.SelectedIndex = data(38)
        cmbComandoE3.SelectedIndex = data(39)
        cmbComandoE4.SelectedIndex = data(40)
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Close()
    End Sub

    ''' <summary>
    ''' Toggles recording. Start sends command 3 and stop sends command 4, each as a 6-byte frame,
    ''' one byte at a time.
    ''' </summary>
    Private Sub btnREC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnREC.Click
        ' inicia ou pára a gravação

        Dim data(5) As Byte ' armazena a trama de dados e envio
        Dim bufferread(0) As Byte ' buffer do receive da porta serial
        Dim buffersend(0) As Byte 'armazena o byte que será enviado
        Dim i As Integer


        ' The caption is the only state. "REC" means the next click starts recording, so renaming
        ' the caption changes the behaviour.
        If btnREC.Text = "REC" Then
            'trama de dados para gravação começar
            'ABh=170 + AAh=171 + len(MSB)+ len(LSB) + ID + [dados(n)] + checksum + FB
            '+ id = 3 + no data + checksum + FB
            data(0) = 172 'Sync byte
            data(1) = 170
            ' The third byte is the only one that differs between the four voice frames: 1 starts
            ' playback, 2 stops it, 3 starts recording, 4 stops it.
            data(2) = 3 'data regisgt
            data(3) = 0
            data(4) = 250 'ID regist
            data(5) = 251 'FB

            'verifica se existe uma porta serial selecionada para comunicação
            If cmbPortas.SelectedIndex = -1 Then
                MsgBox("Selecione a porta serial para comunicação", MsgBoxStyle.Information, "Erro")
                Exit Sub
            End If

            'seleciona a porta e a baud rate
            ProtocoloSerial1.PortaSerial = cmbPortas.Text
            ProtocoloSerial1.BaudRate = cmbBaudRate.Text

            If Not ProtocoloSerial1.AbrirPorta Then 'verifica se a porta foi aberrta com sucesso
                MsgBox("Erro ao abrir a porta serial. Ela pode estar sendo utilizada por outro aplicativo!", MsgBoxStyle.Information, "Erro")
                Exit Sub
            End If
            btnREC.Text = "STOP"
            btnREC.ImageIndex = 6
            'mostra status  comunicação
            StatusComm1.ValorFinal = 6
            StatusComm1.CommPort = cmbPortas.Text
            StatusComm1.BaudRate = cmbBaudRate.Text
            StatusComm1.ShowStatus()
            StatusComm1.Start()

            'faz o envio da trama de dados e recebe o eco da interface
            For i = 0 To 5
                StatusComm1.CommSimular(i + 1)
                buffersend(0) = data(i)
                bufferread(0) = data(i)
                If Not ProtocoloSerial1.SendFrame(buffersend, bufferread) Then 'Não transmitiu
                    StatusComm1.CommError()
                    Exit For
                End If
            Next

            ' i is 6 only when all six bytes were accepted. Exit For leaves it at the failing
            ' index.
            If i = 6 Then
                StatusComm1.CommSimular(6)
            End If

            StatusComm1.EndStatus()
            ProtocoloSerial1.FecharPorta()
        Else
            'trama de dados para gravação começar
            'ABh=170 + AAh=171 + len(MSB)+ len(LSB) + ID + [dados(n)] + checksum + FB
            '+ id = 3 + no data + checksum + FB
            data(0) = 172 'Sync byte
            data(1) = 170
            data(2) = 4 'data regisgt
            data(3) = 0
            data(4) = 250 'ID regist
            data(5) = 251 'FB

            'verifica se existe uma porta serial selecionada para comunicação
            If cmbPortas.SelectedIndex = -1 Then
                MsgBox("Selecione a porta serial para comunicação", MsgBoxStyle.Information, "Erro")
                Exit Sub
            End If

            'seleciona a porta e a baud rate
            ProtocoloSerial1.PortaSerial = cmbPortas.Text
            ProtocoloSerial1.BaudRate = cmbBaudRate.Text

            If Not ProtocoloSerial1.AbrirPorta Then 'verifica se a porta foi aberrta com sucesso
                MsgBox("Erro ao abrir a porta serial. Ela pode estar sendo utilizada por outro aplicativo!", MsgBoxStyle.Information, "Erro")
                Exit Sub
            End If
            btnREC.Text = "REC"
            btnREC.ImageIndex = 4
            'mostra status  comunicação
            StatusComm1.ValorFinal = 6
            StatusComm1.CommPort = cmbPortas.Text
            StatusComm1.BaudRate = cmbBaudRate.Text
            StatusComm1.ShowStatus()
            StatusComm1.Start()

            'faz o envio da trama de dados e recebe o eco da interface
            For i = 0 To 5
                StatusComm1.CommSimular(i + 1)
                buffersend(0) = data(i)
                bufferread(0) = data(i)
                If Not ProtocoloSerial1.SendFrame(buffersend, bufferread) Then 'Não transmitiu
                    StatusComm1.CommError()
                    Exit For
                End If
            Next

            If i = 6 Then
                StatusComm1.CommSimular(6)
            End If

            StatusComm1.EndStatus()
            ProtocoloSerial1.FecharPorta()
        End If
    End Sub

    ''' <summary>
    ''' Toggles playback. Start sends command 1 and stop sends command 2, with the same frame and
    ''' send loop as btnREC_Click.
    ''' </summary>
    Private Sub btnPlay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPlay.Click
        ' inicia ou pára o playback
        Dim data(5) As Byte ' armazena a trama de dados e envio
        Dim bufferread(0) As Byte ' buffer do receive da porta serial
        Dim buffersend(0) As Byte 'armazena o byte que será enviado
        Dim i As Integer

        ' The caption "PLAY" selects the start frame. ImageIndex 6 is STOP.png and 5 is PLAY.png
        ' in ImageList1.
        If btnPlay.Text = "PLAY" Then
            'trama de dados para gravação começar
            'ABh=170 + AAh=171 + len(MSB)+ len(LSB) + ID + [dados(n)] + checksum + FB
            '+ id = 3 + no data + checksum + FB
            data(0) = 172 'Sync byte
            data(1) = 170
            data(2) = 1 'data regisgt
            data(3) = 0
            data(4) = 250 'ID regist
            data(5) = 251 'FB

            'verifica se existe uma porta serial selecionada para comunicação
            If cmbPortas.SelectedIndex = -1 Then
                MsgBox("Selecione a porta serial para comunicação", MsgBoxStyle.Information, "Erro")
                Exit Sub
            End If

            'seleciona a porta e a baud rate
            ProtocoloSerial1.PortaSerial = cmbPortas.Text
            ProtocoloSerial1.BaudRate = cmbBaudRate.Text

            If Not ProtocoloSerial1.AbrirPorta Then 'verifica se a porta foi aberrta com sucesso
                MsgBox("Erro ao abrir a porta serial. Ela pode estar sendo utilizada por outro aplicativo!", MsgBoxStyle.Information, "Erro")
                Exit Sub
            End If
            btnPlay.Text = "STOP"
            btnPlay.ImageIndex = 6
            'mostra status  comunicação
            StatusComm1.ValorFinal = 6
            StatusComm1.CommPort = cmbPortas.Text
            StatusComm1.BaudRate = cmbBaudRate.Text
            StatusComm1.ShowStatus()
            StatusComm1.Start()

            'faz o envio da trama de dados e recebe o eco da interface
            For i = 0 To 5
                StatusComm1.CommSimular(i + 1)
                buffersend(0) = data(i)
                bufferread(0) = data(i)
                If Not ProtocoloSerial1.SendFrame(buffersend, bufferread) Then 'Não transmitiu
                    StatusComm1.CommError()
                    Exit For
                End If
            Next

            If i = 6 Then
                StatusComm1.CommSimular(6)
            End If

            StatusComm1.EndStatus()
            ProtocoloSerial1.FecharPorta()
        Else
            'trama de dados para gravação começar
            'ABh=170 + AAh=171 + len(MSB)+ len(LSB) + ID + [dados(n)] + checksum + FB
            '+ id = 3 + no data + checksum + FB
            data(0) = 172 'Sync byte
            data(1) = 170
            data(2) = 2 'data regisgt
            data(3) = 0
            data(4) = 250 'ID regist
            data(5) = 251 'FB

            'verifica se existe uma porta serial selecionada para comunicação
            If cmbPortas.SelectedIndex = -1 Then
                MsgBox("Selecione a porta serial para comunicação", MsgBoxStyle.Information, "Erro")
                Exit Sub
            End If

            'seleciona a porta e a baud rate
            ProtocoloSerial1.PortaSerial = cmbPortas.Text
            ProtocoloSerial1.BaudRate = cmbBaudRate.Text

            If Not ProtocoloSerial1.AbrirPorta Then 'verifica se a porta foi aberrta com sucesso
                MsgBox("Erro ao abrir a porta serial. Ela pode estar sendo utilizada por outro aplicativo!", MsgBoxStyle.Information, "Erro")
                Exit Sub
            End If
            btnPlay.Text = "PLAY"
            btnPlay.ImageIndex = 5
            'mostra status  comunicação
            StatusComm1.ValorFinal = 6
            StatusComm1.CommPort = cmbPortas.Text
            StatusComm1.BaudRate = cmbBaudRate.Text
            StatusComm1.ShowStatus()
            StatusComm1.Start()

            'faz o envio da trama de dados e recebe o eco da interface
            For i = 0 To 5
                StatusComm1.CommSimular(i + 1)
                buffersend(0) = data(i)
                bufferread(0) = data(i)
                If Not ProtocoloSerial1.SendFrame(buffersend, bufferread) Then 'Não transmitiu
                    StatusComm1.CommError()
                    Exit For
                End If
            Next

            If i = 6 Then
                StatusComm1.CommSimular(6)
            End If

            StatusComm1.EndStatus()
            ProtocoloSerial1.FecharPorta()
        End If
    End Sub
End Class
