<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmTelecomandoGSM
    Inherits System.Windows.Forms.Form

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'OBSERVAÇÃO: O procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTelecomandoGSM))
        Me.grpConfiguracoesPC = New System.Windows.Forms.GroupBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.cmbBaudRate = New System.Windows.Forms.ComboBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.cmbPortas = New System.Windows.Forms.ComboBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.cmbComandoE4 = New System.Windows.Forms.ComboBox()
        Me.cmbComandoE3 = New System.Windows.Forms.ComboBox()
        Me.cmbComandoE2 = New System.Windows.Forms.ComboBox()
        Me.cmbComandoE1 = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.cmbNumeros4 = New System.Windows.Forms.ComboBox()
        Me.cmbNumeros3 = New System.Windows.Forms.ComboBox()
        Me.cmbNumeros2 = New System.Windows.Forms.ComboBox()
        Me.cmbNumeros1 = New System.Windows.Forms.ComboBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txtMensagemE4 = New System.Windows.Forms.TextBox()
        Me.txtMensagemE3 = New System.Windows.Forms.TextBox()
        Me.txtMensagemE2 = New System.Windows.Forms.TextBox()
        Me.txtMensagemE1 = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtMensagemS4 = New System.Windows.Forms.TextBox()
        Me.txtMensagemS3 = New System.Windows.Forms.TextBox()
        Me.txtMensagemS2 = New System.Windows.Forms.TextBox()
        Me.txtMensagemS1 = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.mskNumerosms1 = New System.Windows.Forms.MaskedTextBox()
        Me.mskCentromsg = New System.Windows.Forms.MaskedTextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.btnSalvar = New System.Windows.Forms.Button()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.btnAbrir = New System.Windows.Forms.Button()
        Me.btnEnviar = New System.Windows.Forms.Button()
        Me.cmbBandaOperacao = New System.Windows.Forms.ComboBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.tabControl1 = New System.Windows.Forms.TabControl()
        Me.tabSMS = New System.Windows.Forms.TabPage()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.mskNumerosms3 = New System.Windows.Forms.MaskedTextBox()
        Me.mskNumerosms2 = New System.Windows.Forms.MaskedTextBox()
        Me.tabEntradas = New System.Windows.Forms.TabPage()
        Me.tabEntradasAnalogicas = New System.Windows.Forms.TabPage()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.cmbEnviarPara2 = New System.Windows.Forms.ComboBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.mskTempo2 = New System.Windows.Forms.MaskedTextBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.cmbPorTempo2 = New System.Windows.Forms.ComboBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.mskValorBaixo2 = New System.Windows.Forms.MaskedTextBox()
        Me.cmbPorEvento2 = New System.Windows.Forms.ComboBox()
        Me.mskValorAlto2 = New System.Windows.Forms.MaskedTextBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.mskFundoEscala2 = New System.Windows.Forms.MaskedTextBox()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.txtUnidade2 = New System.Windows.Forms.TextBox()
        Me.txtMensagem2 = New System.Windows.Forms.TextBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.cmbEnviarPara1 = New System.Windows.Forms.ComboBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.mskTempo1 = New System.Windows.Forms.MaskedTextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.cmbPorTempo1 = New System.Windows.Forms.ComboBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.mskValorBaixo1 = New System.Windows.Forms.MaskedTextBox()
        Me.cmbPorEvento1 = New System.Windows.Forms.ComboBox()
        Me.mskValorAlto1 = New System.Windows.Forms.MaskedTextBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.mskFundoEscala1 = New System.Windows.Forms.MaskedTextBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.txtUnidade1 = New System.Windows.Forms.TextBox()
        Me.txtMensagem1 = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.tabSaídas = New System.Windows.Forms.TabPage()
        Me.tabVoz = New System.Windows.Forms.TabPage()
        Me.btnPlay = New System.Windows.Forms.Button()
        Me.btnREC = New System.Windows.Forms.Button()
        Me.StatusComm1 = New StatusComm.StatusComm()
        Me.ProtocoloSerial1 = New ControleSerial.ProtocoloSerial()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.grpConfiguracoesPC.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.tabControl1.SuspendLayout()
        Me.tabSMS.SuspendLayout()
        Me.tabEntradas.SuspendLayout()
        Me.tabEntradasAnalogicas.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.tabSaídas.SuspendLayout()
        Me.tabVoz.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grpConfiguracoesPC
        '
        Me.grpConfiguracoesPC.Controls.Add(Me.Label25)
        Me.grpConfiguracoesPC.Controls.Add(Me.cmbBaudRate)
        Me.grpConfiguracoesPC.Controls.Add(Me.Label26)
        Me.grpConfiguracoesPC.Controls.Add(Me.cmbPortas)
        Me.grpConfiguracoesPC.Location = New System.Drawing.Point(12, 60)
        Me.grpConfiguracoesPC.Name = "grpConfiguracoesPC"
        Me.grpConfiguracoesPC.Size = New System.Drawing.Size(418, 53)
        Me.grpConfiguracoesPC.TabIndex = 0
        Me.grpConfiguracoesPC.TabStop = False
        Me.grpConfiguracoesPC.Text = "Configurações do computador"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(219, 23)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(58, 13)
        Me.Label25.TabIndex = 2
        Me.Label25.Text = "Baud Rate"
        '
        'cmbBaudRate
        '
        Me.cmbBaudRate.AutoCompleteCustomSource.AddRange(New String() {"115.200", "57.600", "38.400", "28.800", "19.200", "14.400", "9.600", "4.800", "2.400", "1.200"})
        Me.cmbBaudRate.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbBaudRate.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbBaudRate.FormattingEnabled = True
        Me.cmbBaudRate.Items.AddRange(New Object() {"115200", "57600", "38400", "28800", "19200", "14400", "9600", "4800", "2400", "1200"})
        Me.cmbBaudRate.Location = New System.Drawing.Point(283, 20)
        Me.cmbBaudRate.Name = "cmbBaudRate"
        Me.cmbBaudRate.Size = New System.Drawing.Size(73, 21)
        Me.cmbBaudRate.TabIndex = 3
        Me.cmbBaudRate.Text = "9600"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(51, 23)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(61, 13)
        Me.Label26.TabIndex = 0
        Me.Label26.Text = "Porta Serial"
        '
        'cmbPortas
        '
        Me.cmbPortas.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbPortas.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbPortas.FormattingEnabled = True
        Me.cmbPortas.Location = New System.Drawing.Point(118, 20)
        Me.cmbPortas.Name = "cmbPortas"
        Me.cmbPortas.Size = New System.Drawing.Size(73, 21)
        Me.cmbPortas.TabIndex = 1
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cmbComandoE4)
        Me.GroupBox1.Controls.Add(Me.cmbComandoE3)
        Me.GroupBox1.Controls.Add(Me.cmbComandoE2)
        Me.GroupBox1.Controls.Add(Me.cmbComandoE1)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.cmbNumeros4)
        Me.GroupBox1.Controls.Add(Me.cmbNumeros3)
        Me.GroupBox1.Controls.Add(Me.cmbNumeros2)
        Me.GroupBox1.Controls.Add(Me.cmbNumeros1)
        Me.GroupBox1.Controls.Add(Me.Label34)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.txtMensagemE4)
        Me.GroupBox1.Controls.Add(Me.txtMensagemE3)
        Me.GroupBox1.Controls.Add(Me.txtMensagemE2)
        Me.GroupBox1.Controls.Add(Me.txtMensagemE1)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(397, 308)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Entradas digitais"
        '
        'cmbComandoE4
        '
        Me.cmbComandoE4.FormattingEnabled = True
        Me.cmbComandoE4.Items.AddRange(New Object() {"SMS", "Voz"})
        Me.cmbComandoE4.Location = New System.Drawing.Point(202, 160)
        Me.cmbComandoE4.Name = "cmbComandoE4"
        Me.cmbComandoE4.Size = New System.Drawing.Size(59, 21)
        Me.cmbComandoE4.TabIndex = 10
        Me.cmbComandoE4.Text = "SMS"
        '
        'cmbComandoE3
        '
        Me.cmbComandoE3.FormattingEnabled = True
        Me.cmbComandoE3.Items.AddRange(New Object() {"SMS", "Voz"})
        Me.cmbComandoE3.Location = New System.Drawing.Point(202, 134)
        Me.cmbComandoE3.Name = "cmbComandoE3"
        Me.cmbComandoE3.Size = New System.Drawing.Size(59, 21)
        Me.cmbComandoE3.TabIndex = 7
        Me.cmbComandoE3.Text = "SMS"
        '
        'cmbComandoE2
        '
        Me.cmbComandoE2.FormattingEnabled = True
        Me.cmbComandoE2.Items.AddRange(New Object() {"SMS", "Voz"})
        Me.cmbComandoE2.Location = New System.Drawing.Point(202, 108)
        Me.cmbComandoE2.Name = "cmbComandoE2"
        Me.cmbComandoE2.Size = New System.Drawing.Size(59, 21)
        Me.cmbComandoE2.TabIndex = 4
        Me.cmbComandoE2.Text = "SMS"
        '
        'cmbComandoE1
        '
        Me.cmbComandoE1.FormattingEnabled = True
        Me.cmbComandoE1.Items.AddRange(New Object() {"SMS", "Voz"})
        Me.cmbComandoE1.Location = New System.Drawing.Point(202, 82)
        Me.cmbComandoE1.Name = "cmbComandoE1"
        Me.cmbComandoE1.Size = New System.Drawing.Size(59, 21)
        Me.cmbComandoE1.TabIndex = 1
        Me.cmbComandoE1.Text = "SMS"
        '
        'Label8
        '
        Me.Label8.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label8.Location = New System.Drawing.Point(199, 64)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(59, 18)
        Me.Label8.TabIndex = 16
        Me.Label8.Text = "Comando"
        '
        'cmbNumeros4
        '
        Me.cmbNumeros4.FormattingEnabled = True
        Me.cmbNumeros4.Items.AddRange(New Object() {"Telefone 1", "Telefone 2", "Telefone 3", "Telefone 1 e 2", "Telefone 1 e 3", "Telefone 2 e 3", "Telefone 1, 2 e 3"})
        Me.cmbNumeros4.Location = New System.Drawing.Point(267, 159)
        Me.cmbNumeros4.Name = "cmbNumeros4"
        Me.cmbNumeros4.Size = New System.Drawing.Size(105, 21)
        Me.cmbNumeros4.TabIndex = 11
        Me.cmbNumeros4.Text = "Telefone 1, 2 e 3"
        '
        'cmbNumeros3
        '
        Me.cmbNumeros3.FormattingEnabled = True
        Me.cmbNumeros3.Items.AddRange(New Object() {"Telefone 1", "Telefone 2", "Telefone 3", "Telefone 1 e 2", "Telefone 1 e 3", "Telefone 2 e 3", "Telefone 1, 2 e 3"})
        Me.cmbNumeros3.Location = New System.Drawing.Point(267, 133)
        Me.cmbNumeros3.Name = "cmbNumeros3"
        Me.cmbNumeros3.Size = New System.Drawing.Size(105, 21)
        Me.cmbNumeros3.TabIndex = 8
        Me.cmbNumeros3.Text = "Telefone 1, 2 e 3"
        '
        'cmbNumeros2
        '
        Me.cmbNumeros2.FormattingEnabled = True
        Me.cmbNumeros2.Items.AddRange(New Object() {"Telefone 1", "Telefone 2", "Telefone 3", "Telefone 1 e 2", "Telefone 1 e 3", "Telefone 2 e 3", "Telefone 1, 2 e 3"})
        Me.cmbNumeros2.Location = New System.Drawing.Point(267, 107)
        Me.cmbNumeros2.Name = "cmbNumeros2"
        Me.cmbNumeros2.Size = New System.Drawing.Size(105, 21)
        Me.cmbNumeros2.TabIndex = 5
        Me.cmbNumeros2.Text = "Telefone 1, 2 e 3"
        '
        'cmbNumeros1
        '
        Me.cmbNumeros1.FormattingEnabled = True
        Me.cmbNumeros1.Items.AddRange(New Object() {"Telefone 1", "Telefone 2", "Telefone 3", "Telefone 1 e 2", "Telefone 1 e 3", "Telefone 2 e 3", "Telefone 1, 2 e 3"})
        Me.cmbNumeros1.Location = New System.Drawing.Point(267, 81)
        Me.cmbNumeros1.Name = "cmbNumeros1"
        Me.cmbNumeros1.Size = New System.Drawing.Size(105, 21)
        Me.cmbNumeros1.TabIndex = 2
        Me.cmbNumeros1.Text = "Telefone 1, 2 e 3"
        '
        'Label34
        '
        Me.Label34.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label34.Location = New System.Drawing.Point(264, 63)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(125, 18)
        Me.Label34.TabIndex = 3
        Me.Label34.Text = "Enviar para"
        '
        'Label17
        '
        Me.Label17.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label17.Location = New System.Drawing.Point(14, 63)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(50, 18)
        Me.Label17.TabIndex = 1
        Me.Label17.Text = "Entradas"
        '
        'Label18
        '
        Me.Label18.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label18.Location = New System.Drawing.Point(68, 63)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(125, 18)
        Me.Label18.TabIndex = 2
        Me.Label18.Text = "Mensagem"
        '
        'txtMensagemE4
        '
        Me.txtMensagemE4.Font = New System.Drawing.Font("Franklin Gothic Medium", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMensagemE4.Location = New System.Drawing.Point(71, 159)
        Me.txtMensagemE4.MaxLength = 20
        Me.txtMensagemE4.Name = "txtMensagemE4"
        Me.txtMensagemE4.Size = New System.Drawing.Size(125, 21)
        Me.txtMensagemE4.TabIndex = 9
        '
        'txtMensagemE3
        '
        Me.txtMensagemE3.Font = New System.Drawing.Font("Franklin Gothic Medium", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMensagemE3.Location = New System.Drawing.Point(71, 133)
        Me.txtMensagemE3.MaxLength = 20
        Me.txtMensagemE3.Name = "txtMensagemE3"
        Me.txtMensagemE3.Size = New System.Drawing.Size(125, 21)
        Me.txtMensagemE3.TabIndex = 6
        '
        'txtMensagemE2
        '
        Me.txtMensagemE2.Font = New System.Drawing.Font("Franklin Gothic Medium", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMensagemE2.Location = New System.Drawing.Point(71, 107)
        Me.txtMensagemE2.MaxLength = 20
        Me.txtMensagemE2.Name = "txtMensagemE2"
        Me.txtMensagemE2.Size = New System.Drawing.Size(125, 21)
        Me.txtMensagemE2.TabIndex = 3
        '
        'txtMensagemE1
        '
        Me.txtMensagemE1.Font = New System.Drawing.Font("Franklin Gothic Medium", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMensagemE1.Location = New System.Drawing.Point(71, 81)
        Me.txtMensagemE1.MaxLength = 20
        Me.txtMensagemE1.Name = "txtMensagemE1"
        Me.txtMensagemE1.Size = New System.Drawing.Size(125, 21)
        Me.txtMensagemE1.TabIndex = 0
        '
        'Label13
        '
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(13, 26)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(347, 28)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "Mensagem a ser enviada quando a entrada mudar de estado."
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label7.Location = New System.Drawing.Point(18, 162)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(30, 15)
        Me.Label7.TabIndex = 13
        Me.Label7.Text = "ED4"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6.Location = New System.Drawing.Point(18, 136)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(30, 15)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "ED3"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.Location = New System.Drawing.Point(18, 110)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(30, 15)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "ED2"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.Location = New System.Drawing.Point(18, 84)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(30, 15)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "ED1"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label21)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.txtMensagemS4)
        Me.GroupBox2.Controls.Add(Me.txtMensagemS3)
        Me.GroupBox2.Controls.Add(Me.txtMensagemS2)
        Me.GroupBox2.Controls.Add(Me.txtMensagemS1)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Controls.Add(Me.Label16)
        Me.GroupBox2.Controls.Add(Me.Label19)
        Me.GroupBox2.Controls.Add(Me.Label20)
        Me.GroupBox2.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(397, 308)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Saídas digitais"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(44, -26)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(49, 13)
        Me.Label21.TabIndex = 1
        Me.Label21.Text = "Telefone"
        '
        'Label1
        '
        Me.Label1.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label1.Location = New System.Drawing.Point(14, 63)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(42, 18)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Saídas"
        '
        'Label2
        '
        Me.Label2.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label2.Location = New System.Drawing.Point(68, 63)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(125, 18)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Mensagem"
        '
        'txtMensagemS4
        '
        Me.txtMensagemS4.Font = New System.Drawing.Font("Franklin Gothic Medium", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMensagemS4.Location = New System.Drawing.Point(71, 159)
        Me.txtMensagemS4.MaxLength = 20
        Me.txtMensagemS4.Name = "txtMensagemS4"
        Me.txtMensagemS4.Size = New System.Drawing.Size(125, 21)
        Me.txtMensagemS4.TabIndex = 10
        '
        'txtMensagemS3
        '
        Me.txtMensagemS3.Font = New System.Drawing.Font("Franklin Gothic Medium", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMensagemS3.Location = New System.Drawing.Point(71, 133)
        Me.txtMensagemS3.MaxLength = 20
        Me.txtMensagemS3.Name = "txtMensagemS3"
        Me.txtMensagemS3.Size = New System.Drawing.Size(125, 21)
        Me.txtMensagemS3.TabIndex = 8
        '
        'txtMensagemS2
        '
        Me.txtMensagemS2.Font = New System.Drawing.Font("Franklin Gothic Medium", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMensagemS2.Location = New System.Drawing.Point(71, 107)
        Me.txtMensagemS2.MaxLength = 20
        Me.txtMensagemS2.Name = "txtMensagemS2"
        Me.txtMensagemS2.Size = New System.Drawing.Size(125, 21)
        Me.txtMensagemS2.TabIndex = 6
        '
        'txtMensagemS1
        '
        Me.txtMensagemS1.Font = New System.Drawing.Font("Franklin Gothic Medium", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMensagemS1.Location = New System.Drawing.Point(71, 81)
        Me.txtMensagemS1.MaxLength = 20
        Me.txtMensagemS1.Name = "txtMensagemS1"
        Me.txtMensagemS1.Size = New System.Drawing.Size(125, 21)
        Me.txtMensagemS1.TabIndex = 4
        '
        'Label11
        '
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(13, 26)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(356, 28)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "Mensagem a ser recebida para alterar o estado da saída."
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label15.Location = New System.Drawing.Point(18, 162)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(30, 15)
        Me.Label15.TabIndex = 9
        Me.Label15.Text = "SD4"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label16.Location = New System.Drawing.Point(18, 136)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(30, 15)
        Me.Label16.TabIndex = 7
        Me.Label16.Text = "SD3"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label19.Location = New System.Drawing.Point(18, 110)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(30, 15)
        Me.Label19.TabIndex = 5
        Me.Label19.Text = "SD2"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label20.Location = New System.Drawing.Point(18, 84)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(30, 15)
        Me.Label20.TabIndex = 3
        Me.Label20.Text = "SD1"
        '
        'mskNumerosms1
        '
        Me.mskNumerosms1.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.mskNumerosms1.Location = New System.Drawing.Point(113, 132)
        Me.mskNumerosms1.Mask = "(99) 000000000"
        Me.mskNumerosms1.Name = "mskNumerosms1"
        Me.mskNumerosms1.Size = New System.Drawing.Size(97, 20)
        Me.mskNumerosms1.TabIndex = 5
        Me.mskNumerosms1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.mskNumerosms1.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'mskCentromsg
        '
        Me.mskCentromsg.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.mskCentromsg.Location = New System.Drawing.Point(113, 61)
        Me.mskCentromsg.Mask = "(99) 000000000"
        Me.mskCentromsg.Name = "mskCentromsg"
        Me.mskCentromsg.Size = New System.Drawing.Size(97, 20)
        Me.mskCentromsg.TabIndex = 2
        Me.mskCentromsg.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.mskCentromsg.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(63, 64)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(49, 13)
        Me.Label22.TabIndex = 1
        Me.Label22.Text = "Telefone"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(54, 135)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(58, 13)
        Me.Label23.TabIndex = 4
        Me.Label23.Text = "Telefone 1"
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.Filter = "Arquivo Telecomando GSM (*.tgs)|*.tgs"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = "Arquivo Telecomando GSM (*.tgs)|*.tgs"
        '
        'btnSalvar
        '
        Me.btnSalvar.BackColor = System.Drawing.Color.White
        Me.btnSalvar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSalvar.ImageIndex = 1
        Me.btnSalvar.ImageList = Me.ImageList1
        Me.btnSalvar.Location = New System.Drawing.Point(104, 7)
        Me.btnSalvar.Name = "btnSalvar"
        Me.btnSalvar.Size = New System.Drawing.Size(86, 51)
        Me.btnSalvar.TabIndex = 4
        Me.btnSalvar.Text = "Salvar"
        Me.btnSalvar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSalvar.UseVisualStyleBackColor = False
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "Enviar cópia2.png")
        Me.ImageList1.Images.SetKeyName(1, "salvar vista cópia.png")
        Me.ImageList1.Images.SetKeyName(2, "abrir vista cópia.png")
        Me.ImageList1.Images.SetKeyName(3, "Exit.png")
        Me.ImageList1.Images.SetKeyName(4, "REC.jpg.png")
        Me.ImageList1.Images.SetKeyName(5, "PLAY.png")
        Me.ImageList1.Images.SetKeyName(6, "STOP.png")
        '
        'btnAbrir
        '
        Me.btnAbrir.BackColor = System.Drawing.Color.White
        Me.btnAbrir.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAbrir.ImageIndex = 2
        Me.btnAbrir.ImageList = Me.ImageList1
        Me.btnAbrir.Location = New System.Drawing.Point(12, 7)
        Me.btnAbrir.Name = "btnAbrir"
        Me.btnAbrir.Size = New System.Drawing.Size(86, 51)
        Me.btnAbrir.TabIndex = 3
        Me.btnAbrir.Text = "Abrir"
        Me.btnAbrir.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAbrir.UseVisualStyleBackColor = False
        '
        'btnEnviar
        '
        Me.btnEnviar.BackColor = System.Drawing.Color.White
        Me.btnEnviar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEnviar.ImageIndex = 0
        Me.btnEnviar.ImageList = Me.ImageList1
        Me.btnEnviar.Location = New System.Drawing.Point(290, 474)
        Me.btnEnviar.Name = "btnEnviar"
        Me.btnEnviar.Size = New System.Drawing.Size(86, 57)
        Me.btnEnviar.TabIndex = 2
        Me.btnEnviar.Text = "Enviar"
        Me.btnEnviar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnEnviar.UseVisualStyleBackColor = False
        '
        'cmbBandaOperacao
        '
        Me.cmbBandaOperacao.AutoCompleteCustomSource.AddRange(New String() {"115.200", "57.600", "38.400", "28.800", "19.200", "14.400", "9.600", "4.800", "2.400", "1.200"})
        Me.cmbBandaOperacao.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbBandaOperacao.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbBandaOperacao.FormattingEnabled = True
        Me.cmbBandaOperacao.Items.AddRange(New Object() {"900/1800 MHz", "850/1900 MHz"})
        Me.cmbBandaOperacao.Location = New System.Drawing.Point(113, 263)
        Me.cmbBandaOperacao.Name = "cmbBandaOperacao"
        Me.cmbBandaOperacao.Size = New System.Drawing.Size(97, 21)
        Me.cmbBandaOperacao.TabIndex = 12
        Me.cmbBandaOperacao.Text = "900/1800 MHz"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(48, 266)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(63, 13)
        Me.Label24.TabIndex = 11
        Me.Label24.Text = "Frequência:"
        '
        'tabControl1
        '
        Me.tabControl1.Controls.Add(Me.tabSMS)
        Me.tabControl1.Controls.Add(Me.tabEntradas)
        Me.tabControl1.Controls.Add(Me.tabEntradasAnalogicas)
        Me.tabControl1.Controls.Add(Me.tabSaídas)
        Me.tabControl1.Controls.Add(Me.tabVoz)
        Me.tabControl1.Location = New System.Drawing.Point(13, 119)
        Me.tabControl1.Name = "tabControl1"
        Me.tabControl1.SelectedIndex = 0
        Me.tabControl1.Size = New System.Drawing.Size(417, 346)
        Me.tabControl1.TabIndex = 1
        '
        'tabSMS
        '
        Me.tabSMS.Controls.Add(Me.Label33)
        Me.tabSMS.Controls.Add(Me.Label28)
        Me.tabSMS.Controls.Add(Me.Label24)
        Me.tabSMS.Controls.Add(Me.Label27)
        Me.tabSMS.Controls.Add(Me.cmbBandaOperacao)
        Me.tabSMS.Controls.Add(Me.Label32)
        Me.tabSMS.Controls.Add(Me.Label30)
        Me.tabSMS.Controls.Add(Me.mskNumerosms3)
        Me.tabSMS.Controls.Add(Me.mskNumerosms2)
        Me.tabSMS.Controls.Add(Me.Label22)
        Me.tabSMS.Controls.Add(Me.mskCentromsg)
        Me.tabSMS.Controls.Add(Me.Label23)
        Me.tabSMS.Controls.Add(Me.mskNumerosms1)
        Me.tabSMS.Location = New System.Drawing.Point(4, 22)
        Me.tabSMS.Name = "tabSMS"
        Me.tabSMS.Padding = New System.Windows.Forms.Padding(3)
        Me.tabSMS.Size = New System.Drawing.Size(409, 320)
        Me.tabSMS.TabIndex = 0
        Me.tabSMS.Text = "Geral"
        Me.tabSMS.UseVisualStyleBackColor = True
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label33.Location = New System.Drawing.Point(46, 237)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(104, 13)
        Me.Label33.TabIndex = 10
        Me.Label33.Text = "Banda de operação:"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(54, 187)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(58, 13)
        Me.Label28.TabIndex = 8
        Me.Label28.Text = "Telefone 3"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(54, 161)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(58, 13)
        Me.Label27.TabIndex = 6
        Me.Label27.Text = "Telefone 2"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label32.Location = New System.Drawing.Point(46, 105)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(78, 13)
        Me.Label32.TabIndex = 3
        Me.Label32.Text = "Envio de SMS:"
        '
        'Label30
        '
        Me.Label30.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label30.Location = New System.Drawing.Point(46, 33)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(186, 16)
        Me.Label30.TabIndex = 0
        Me.Label30.Text = "Centro de mensagens:"
        '
        'mskNumerosms3
        '
        Me.mskNumerosms3.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.mskNumerosms3.Location = New System.Drawing.Point(113, 184)
        Me.mskNumerosms3.Mask = "(99) 000000000"
        Me.mskNumerosms3.Name = "mskNumerosms3"
        Me.mskNumerosms3.Size = New System.Drawing.Size(97, 20)
        Me.mskNumerosms3.TabIndex = 9
        Me.mskNumerosms3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.mskNumerosms3.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'mskNumerosms2
        '
        Me.mskNumerosms2.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.mskNumerosms2.Location = New System.Drawing.Point(113, 158)
        Me.mskNumerosms2.Mask = "(99) 000000000"
        Me.mskNumerosms2.Name = "mskNumerosms2"
        Me.mskNumerosms2.Size = New System.Drawing.Size(97, 20)
        Me.mskNumerosms2.TabIndex = 7
        Me.mskNumerosms2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.mskNumerosms2.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'tabEntradas
        '
        Me.tabEntradas.Controls.Add(Me.GroupBox1)
        Me.tabEntradas.Location = New System.Drawing.Point(4, 22)
        Me.tabEntradas.Name = "tabEntradas"
        Me.tabEntradas.Padding = New System.Windows.Forms.Padding(3)
        Me.tabEntradas.Size = New System.Drawing.Size(409, 320)
        Me.tabEntradas.TabIndex = 1
        Me.tabEntradas.Text = "Entradas Digitais"
        Me.tabEntradas.UseVisualStyleBackColor = True
        '
        'tabEntradasAnalogicas
        '
        Me.tabEntradasAnalogicas.Controls.Add(Me.GroupBox3)
        Me.tabEntradasAnalogicas.Controls.Add(Me.GroupBox4)
        Me.tabEntradasAnalogicas.Location = New System.Drawing.Point(4, 22)
        Me.tabEntradasAnalogicas.Name = "tabEntradasAnalogicas"
        Me.tabEntradasAnalogicas.Size = New System.Drawing.Size(409, 320)
        Me.tabEntradasAnalogicas.TabIndex = 3
        Me.tabEntradasAnalogicas.Text = "Entradas Analógicas"
        Me.tabEntradasAnalogicas.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label39)
        Me.GroupBox3.Controls.Add(Me.cmbEnviarPara2)
        Me.GroupBox3.Controls.Add(Me.Label43)
        Me.GroupBox3.Controls.Add(Me.mskTempo2)
        Me.GroupBox3.Controls.Add(Me.Label44)
        Me.GroupBox3.Controls.Add(Me.cmbPorTempo2)
        Me.GroupBox3.Controls.Add(Me.Label45)
        Me.GroupBox3.Controls.Add(Me.Label46)
        Me.GroupBox3.Controls.Add(Me.Label47)
        Me.GroupBox3.Controls.Add(Me.mskValorBaixo2)
        Me.GroupBox3.Controls.Add(Me.cmbPorEvento2)
        Me.GroupBox3.Controls.Add(Me.mskValorAlto2)
        Me.GroupBox3.Controls.Add(Me.Label48)
        Me.GroupBox3.Controls.Add(Me.mskFundoEscala2)
        Me.GroupBox3.Controls.Add(Me.Label49)
        Me.GroupBox3.Controls.Add(Me.txtUnidade2)
        Me.GroupBox3.Controls.Add(Me.txtMensagem2)
        Me.GroupBox3.Controls.Add(Me.Label50)
        Me.GroupBox3.Controls.Add(Me.Label51)
        Me.GroupBox3.Location = New System.Drawing.Point(6, 165)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(397, 148)
        Me.GroupBox3.TabIndex = 40
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "EA2"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label39.Location = New System.Drawing.Point(230, 68)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(61, 13)
        Me.Label39.TabIndex = 39
        Me.Label39.Text = "Enviar para"
        '
        'cmbEnviarPara2
        '
        Me.cmbEnviarPara2.FormattingEnabled = True
        Me.cmbEnviarPara2.Items.AddRange(New Object() {"Telefone 1", "Telefone 2", "Telefone 3", "Telefone 1 e 2", "Telefone 1 e 3", "Telefone 2 e 3", "Telefone 1,2,3"})
        Me.cmbEnviarPara2.Location = New System.Drawing.Point(297, 68)
        Me.cmbEnviarPara2.Name = "cmbEnviarPara2"
        Me.cmbEnviarPara2.Size = New System.Drawing.Size(84, 21)
        Me.cmbEnviarPara2.TabIndex = 4
        Me.cmbEnviarPara2.Text = "Telefone 1"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label43.Location = New System.Drawing.Point(166, 124)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(85, 13)
        Me.Label43.TabIndex = 37
        Me.Label43.Text = "Tempo (minutos)"
        '
        'mskTempo2
        '
        Me.mskTempo2.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.mskTempo2.Location = New System.Drawing.Point(257, 121)
        Me.mskTempo2.Mask = "00"
        Me.mskTempo2.Name = "mskTempo2"
        Me.mskTempo2.Size = New System.Drawing.Size(44, 20)
        Me.mskTempo2.TabIndex = 8
        Me.mskTempo2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.mskTempo2.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label44.Location = New System.Drawing.Point(42, 120)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(55, 13)
        Me.Label44.TabIndex = 35
        Me.Label44.Text = "Por tempo"
        '
        'cmbPorTempo2
        '
        Me.cmbPorTempo2.FormattingEnabled = True
        Me.cmbPorTempo2.Items.AddRange(New Object() {"Sim", "Não"})
        Me.cmbPorTempo2.Location = New System.Drawing.Point(103, 121)
        Me.cmbPorTempo2.Name = "cmbPorTempo2"
        Me.cmbPorTempo2.Size = New System.Drawing.Size(44, 21)
        Me.cmbPorTempo2.TabIndex = 7
        Me.cmbPorTempo2.Text = "Sim"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label45.Location = New System.Drawing.Point(6, 68)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(91, 13)
        Me.Label45.TabIndex = 33
        Me.Label45.Text = "Enviar por evento"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label46.Location = New System.Drawing.Point(159, 98)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(93, 13)
        Me.Label46.TabIndex = 32
        Me.Label46.Text = "Valor alarme baixo"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label47.Location = New System.Drawing.Point(12, 94)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(85, 13)
        Me.Label47.TabIndex = 31
        Me.Label47.Text = "Valor alarme alto"
        '
        'mskValorBaixo2
        '
        Me.mskValorBaixo2.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.mskValorBaixo2.Location = New System.Drawing.Point(257, 95)
        Me.mskValorBaixo2.Mask = "0000"
        Me.mskValorBaixo2.Name = "mskValorBaixo2"
        Me.mskValorBaixo2.Size = New System.Drawing.Size(44, 20)
        Me.mskValorBaixo2.TabIndex = 6
        Me.mskValorBaixo2.Text = "0000"
        Me.mskValorBaixo2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.mskValorBaixo2.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'cmbPorEvento2
        '
        Me.cmbPorEvento2.FormattingEnabled = True
        Me.cmbPorEvento2.Items.AddRange(New Object() {"Alarme alto e baixo", "Alarme alto", "Alarme baixo", "Nenhum"})
        Me.cmbPorEvento2.Location = New System.Drawing.Point(103, 68)
        Me.cmbPorEvento2.Name = "cmbPorEvento2"
        Me.cmbPorEvento2.Size = New System.Drawing.Size(121, 21)
        Me.cmbPorEvento2.TabIndex = 3
        Me.cmbPorEvento2.Text = "Alarme alto e baixo"
        '
        'mskValorAlto2
        '
        Me.mskValorAlto2.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.mskValorAlto2.Location = New System.Drawing.Point(103, 95)
        Me.mskValorAlto2.Mask = "0000"
        Me.mskValorAlto2.Name = "mskValorAlto2"
        Me.mskValorAlto2.Size = New System.Drawing.Size(44, 20)
        Me.mskValorAlto2.TabIndex = 5
        Me.mskValorAlto2.Text = "0000"
        Me.mskValorAlto2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.mskValorAlto2.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label48.Location = New System.Drawing.Point(10, 42)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(87, 13)
        Me.Label48.TabIndex = 27
        Me.Label48.Text = "Fundo de Escala"
        '
        'mskFundoEscala2
        '
        Me.mskFundoEscala2.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.mskFundoEscala2.Location = New System.Drawing.Point(103, 42)
        Me.mskFundoEscala2.Mask = "0000"
        Me.mskFundoEscala2.Name = "mskFundoEscala2"
        Me.mskFundoEscala2.Size = New System.Drawing.Size(44, 20)
        Me.mskFundoEscala2.TabIndex = 1
        Me.mskFundoEscala2.Text = "0000"
        Me.mskFundoEscala2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.mskFundoEscala2.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label49.Location = New System.Drawing.Point(153, 46)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(47, 13)
        Me.Label49.TabIndex = 25
        Me.Label49.Text = "Unidade"
        '
        'txtUnidade2
        '
        Me.txtUnidade2.Font = New System.Drawing.Font("Franklin Gothic Medium", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUnidade2.Location = New System.Drawing.Point(203, 42)
        Me.txtUnidade2.MaxLength = 4
        Me.txtUnidade2.Name = "txtUnidade2"
        Me.txtUnidade2.Size = New System.Drawing.Size(49, 21)
        Me.txtUnidade2.TabIndex = 2
        '
        'txtMensagem2
        '
        Me.txtMensagem2.Font = New System.Drawing.Font("Franklin Gothic Medium", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMensagem2.Location = New System.Drawing.Point(103, 15)
        Me.txtMensagem2.MaxLength = 20
        Me.txtMensagem2.Name = "txtMensagem2"
        Me.txtMensagem2.Size = New System.Drawing.Size(274, 21)
        Me.txtMensagem2.TabIndex = 0
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label50.Location = New System.Drawing.Point(38, 18)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(59, 13)
        Me.Label50.TabIndex = 5
        Me.Label50.Text = "Mensagem"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label51.Location = New System.Drawing.Point(6, 0)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(29, 15)
        Me.Label51.TabIndex = 4
        Me.Label51.Text = "EA2"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label38)
        Me.GroupBox4.Controls.Add(Me.cmbEnviarPara1)
        Me.GroupBox4.Controls.Add(Me.Label37)
        Me.GroupBox4.Controls.Add(Me.mskTempo1)
        Me.GroupBox4.Controls.Add(Me.Label35)
        Me.GroupBox4.Controls.Add(Me.cmbPorTempo1)
        Me.GroupBox4.Controls.Add(Me.Label31)
        Me.GroupBox4.Controls.Add(Me.Label29)
        Me.GroupBox4.Controls.Add(Me.Label10)
        Me.GroupBox4.Controls.Add(Me.mskValorBaixo1)
        Me.GroupBox4.Controls.Add(Me.cmbPorEvento1)
        Me.GroupBox4.Controls.Add(Me.mskValorAlto1)
        Me.GroupBox4.Controls.Add(Me.Label42)
        Me.GroupBox4.Controls.Add(Me.mskFundoEscala1)
        Me.GroupBox4.Controls.Add(Me.Label41)
        Me.GroupBox4.Controls.Add(Me.txtUnidade1)
        Me.GroupBox4.Controls.Add(Me.txtMensagem1)
        Me.GroupBox4.Controls.Add(Me.Label36)
        Me.GroupBox4.Controls.Add(Me.Label40)
        Me.GroupBox4.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(397, 148)
        Me.GroupBox4.TabIndex = 0
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "EA1"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label38.Location = New System.Drawing.Point(229, 71)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(61, 13)
        Me.Label38.TabIndex = 39
        Me.Label38.Text = "Enviar para"
        '
        'cmbEnviarPara1
        '
        Me.cmbEnviarPara1.FormattingEnabled = True
        Me.cmbEnviarPara1.Items.AddRange(New Object() {"Telefone 1", "Telefone 2", "Telefone 3", "Telefone 1 e 2", "Telefone 1 e 3", "Telefone 2 e 3", "Telefone 1,2,3"})
        Me.cmbEnviarPara1.Location = New System.Drawing.Point(296, 68)
        Me.cmbEnviarPara1.Name = "cmbEnviarPara1"
        Me.cmbEnviarPara1.Size = New System.Drawing.Size(81, 21)
        Me.cmbEnviarPara1.TabIndex = 4
        Me.cmbEnviarPara1.Text = "Telefone 1"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label37.Location = New System.Drawing.Point(167, 124)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(85, 13)
        Me.Label37.TabIndex = 37
        Me.Label37.Text = "Tempo (minutos)"
        '
        'mskTempo1
        '
        Me.mskTempo1.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.mskTempo1.Location = New System.Drawing.Point(258, 121)
        Me.mskTempo1.Mask = "00"
        Me.mskTempo1.Name = "mskTempo1"
        Me.mskTempo1.Size = New System.Drawing.Size(44, 20)
        Me.mskTempo1.TabIndex = 8
        Me.mskTempo1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.mskTempo1.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label35.Location = New System.Drawing.Point(42, 124)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(55, 13)
        Me.Label35.TabIndex = 35
        Me.Label35.Text = "Por tempo"
        '
        'cmbPorTempo1
        '
        Me.cmbPorTempo1.FormattingEnabled = True
        Me.cmbPorTempo1.Items.AddRange(New Object() {"Sim", "Não"})
        Me.cmbPorTempo1.Location = New System.Drawing.Point(103, 121)
        Me.cmbPorTempo1.Name = "cmbPorTempo1"
        Me.cmbPorTempo1.Size = New System.Drawing.Size(44, 21)
        Me.cmbPorTempo1.TabIndex = 7
        Me.cmbPorTempo1.Text = "Sim"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label31.Location = New System.Drawing.Point(3, 71)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(91, 13)
        Me.Label31.TabIndex = 33
        Me.Label31.Text = "Enviar por evento"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label29.Location = New System.Drawing.Point(158, 98)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(94, 13)
        Me.Label29.TabIndex = 32
        Me.Label29.Text = "Valor alarme Baixo"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label10.Location = New System.Drawing.Point(12, 98)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(85, 13)
        Me.Label10.TabIndex = 31
        Me.Label10.Text = "Valor alarme alto"
        '
        'mskValorBaixo1
        '
        Me.mskValorBaixo1.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.mskValorBaixo1.Location = New System.Drawing.Point(258, 95)
        Me.mskValorBaixo1.Mask = "0000"
        Me.mskValorBaixo1.Name = "mskValorBaixo1"
        Me.mskValorBaixo1.Size = New System.Drawing.Size(44, 20)
        Me.mskValorBaixo1.TabIndex = 6
        Me.mskValorBaixo1.Text = "0000"
        Me.mskValorBaixo1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.mskValorBaixo1.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'cmbPorEvento1
        '
        Me.cmbPorEvento1.FormattingEnabled = True
        Me.cmbPorEvento1.Items.AddRange(New Object() {"Alarme alto e baixo", "Alarme alto", "Alarme baixo", "Nenhum"})
        Me.cmbPorEvento1.Location = New System.Drawing.Point(103, 68)
        Me.cmbPorEvento1.Name = "cmbPorEvento1"
        Me.cmbPorEvento1.Size = New System.Drawing.Size(121, 21)
        Me.cmbPorEvento1.TabIndex = 3
        Me.cmbPorEvento1.Text = "Alarme alto e baixo"
        '
        'mskValorAlto1
        '
        Me.mskValorAlto1.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.mskValorAlto1.Location = New System.Drawing.Point(103, 95)
        Me.mskValorAlto1.Mask = "0000"
        Me.mskValorAlto1.Name = "mskValorAlto1"
        Me.mskValorAlto1.Size = New System.Drawing.Size(44, 20)
        Me.mskValorAlto1.TabIndex = 5
        Me.mskValorAlto1.Text = "0000"
        Me.mskValorAlto1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.mskValorAlto1.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label42.Location = New System.Drawing.Point(6, 46)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(87, 13)
        Me.Label42.TabIndex = 27
        Me.Label42.Text = "Fundo de Escala"
        '
        'mskFundoEscala1
        '
        Me.mskFundoEscala1.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.mskFundoEscala1.Location = New System.Drawing.Point(103, 42)
        Me.mskFundoEscala1.Mask = "0000"
        Me.mskFundoEscala1.Name = "mskFundoEscala1"
        Me.mskFundoEscala1.Size = New System.Drawing.Size(44, 20)
        Me.mskFundoEscala1.TabIndex = 1
        Me.mskFundoEscala1.Text = "0000"
        Me.mskFundoEscala1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.mskFundoEscala1.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label41.Location = New System.Drawing.Point(153, 45)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(47, 13)
        Me.Label41.TabIndex = 25
        Me.Label41.Text = "Unidade"
        '
        'txtUnidade1
        '
        Me.txtUnidade1.Font = New System.Drawing.Font("Franklin Gothic Medium", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUnidade1.Location = New System.Drawing.Point(203, 42)
        Me.txtUnidade1.MaxLength = 4
        Me.txtUnidade1.Name = "txtUnidade1"
        Me.txtUnidade1.Size = New System.Drawing.Size(49, 21)
        Me.txtUnidade1.TabIndex = 2
        '
        'txtMensagem1
        '
        Me.txtMensagem1.Font = New System.Drawing.Font("Franklin Gothic Medium", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMensagem1.Location = New System.Drawing.Point(103, 15)
        Me.txtMensagem1.MaxLength = 20
        Me.txtMensagem1.Name = "txtMensagem1"
        Me.txtMensagem1.Size = New System.Drawing.Size(274, 21)
        Me.txtMensagem1.TabIndex = 0
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label36.Location = New System.Drawing.Point(38, 18)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(59, 13)
        Me.Label36.TabIndex = 5
        Me.Label36.Text = "Mensagem"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label40.Location = New System.Drawing.Point(6, 0)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(29, 15)
        Me.Label40.TabIndex = 4
        Me.Label40.Text = "EA1"
        '
        'tabSaídas
        '
        Me.tabSaídas.Controls.Add(Me.GroupBox2)
        Me.tabSaídas.Location = New System.Drawing.Point(4, 22)
        Me.tabSaídas.Name = "tabSaídas"
        Me.tabSaídas.Padding = New System.Windows.Forms.Padding(3)
        Me.tabSaídas.Size = New System.Drawing.Size(409, 320)
        Me.tabSaídas.TabIndex = 2
        Me.tabSaídas.Text = "Saídas Digitais"
        Me.tabSaídas.UseVisualStyleBackColor = True
        '
        'tabVoz
        '
        Me.tabVoz.Controls.Add(Me.btnPlay)
        Me.tabVoz.Controls.Add(Me.btnREC)
        Me.tabVoz.Location = New System.Drawing.Point(4, 22)
        Me.tabVoz.Name = "tabVoz"
        Me.tabVoz.Size = New System.Drawing.Size(409, 320)
        Me.tabVoz.TabIndex = 4
        Me.tabVoz.Text = "Voz"
        Me.tabVoz.UseVisualStyleBackColor = True
        '
        'btnPlay
        '
        Me.btnPlay.BackColor = System.Drawing.Color.White
        Me.btnPlay.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPlay.ImageIndex = 5
        Me.btnPlay.ImageList = Me.ImageList1
        Me.btnPlay.Location = New System.Drawing.Point(201, 126)
        Me.btnPlay.Name = "btnPlay"
        Me.btnPlay.Size = New System.Drawing.Size(86, 51)
        Me.btnPlay.TabIndex = 38
        Me.btnPlay.Text = "PLAY"
        Me.btnPlay.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnPlay.UseVisualStyleBackColor = False
        '
        'btnREC
        '
        Me.btnREC.BackColor = System.Drawing.Color.White
        Me.btnREC.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnREC.ImageIndex = 4
        Me.btnREC.ImageList = Me.ImageList1
        Me.btnREC.Location = New System.Drawing.Point(109, 126)
        Me.btnREC.Name = "btnREC"
        Me.btnREC.Size = New System.Drawing.Size(86, 51)
        Me.btnREC.TabIndex = 37
        Me.btnREC.Text = "REC"
        Me.btnREC.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnREC.UseVisualStyleBackColor = False
        '
        'StatusComm1
        '
        Me.StatusComm1.BackgroundImage = CType(resources.GetObject("StatusComm1.BackgroundImage"), System.Drawing.Image)
        Me.StatusComm1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.StatusComm1.BaudRate = CType("9600", Object)
        Me.StatusComm1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.StatusComm1.CommPort = CType("COM1", Object)
        Me.StatusComm1.Location = New System.Drawing.Point(85, 135)
        Me.StatusComm1.Name = "StatusComm1"
        Me.StatusComm1.Size = New System.Drawing.Size(275, 273)
        Me.StatusComm1.TabIndex = 31
        Me.StatusComm1.ValorFinal = CType(100, Object)
        Me.StatusComm1.ValorInicial = CType(0, Object)
        Me.StatusComm1.Visible = False
        '
        'ProtocoloSerial1
        '
        Me.ProtocoloSerial1.BaudRate = CType(9600, Object)
        Me.ProtocoloSerial1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ProtocoloSerial1.Location = New System.Drawing.Point(319, 577)
        Me.ProtocoloSerial1.Name = "ProtocoloSerial1"
        Me.ProtocoloSerial1.PortaSerial = CType("COM1", Object)
        Me.ProtocoloSerial1.Size = New System.Drawing.Size(61, 29)
        Me.ProtocoloSerial1.TabIndex = 30
        Me.ProtocoloSerial1.Visible = False
        '
        'btnExit
        '
        Me.btnExit.BackColor = System.Drawing.Color.White
        Me.btnExit.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnExit.ImageIndex = 3
        Me.btnExit.ImageList = Me.ImageList1
        Me.btnExit.Location = New System.Drawing.Point(382, 474)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(48, 57)
        Me.btnExit.TabIndex = 35
        Me.btnExit.Text = "Sair"
        Me.btnExit.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnExit.UseVisualStyleBackColor = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(12, 471)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(228, 60)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 36
        Me.PictureBox1.TabStop = False
        '
        'frmTelecomandoGSM
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(444, 543)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.StatusComm1)
        Me.Controls.Add(Me.tabControl1)
        Me.Controls.Add(Me.btnSalvar)
        Me.Controls.Add(Me.btnAbrir)
        Me.Controls.Add(Me.ProtocoloSerial1)
        Me.Controls.Add(Me.btnEnviar)
        Me.Controls.Add(Me.grpConfiguracoesPC)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmTelecomandoGSM"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Elneno Config - Telecomando GSM"
        Me.grpConfiguracoesPC.ResumeLayout(False)
        Me.grpConfiguracoesPC.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.tabControl1.ResumeLayout(False)
        Me.tabSMS.ResumeLayout(False)
        Me.tabSMS.PerformLayout()
        Me.tabEntradas.ResumeLayout(False)
        Me.tabEntradasAnalogicas.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.tabSaídas.ResumeLayout(False)
        Me.tabVoz.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnEnviar As System.Windows.Forms.Button
    Friend WithEvents grpConfiguracoesPC As System.Windows.Forms.GroupBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents cmbBaudRate As System.Windows.Forms.ComboBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents cmbPortas As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtMensagemE1 As System.Windows.Forms.TextBox
    Friend WithEvents txtMensagemE4 As System.Windows.Forms.TextBox
    Friend WithEvents txtMensagemE3 As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents txtMensagemE2 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtMensagemS4 As System.Windows.Forms.TextBox
    Friend WithEvents txtMensagemS3 As System.Windows.Forms.TextBox
    Friend WithEvents txtMensagemS2 As System.Windows.Forms.TextBox
    Friend WithEvents txtMensagemS1 As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents mskNumerosms1 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents ProtocoloSerial1 As ControleSerial.ProtocoloSerial
    Friend WithEvents mskCentromsg As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents StatusComm1 As StatusComm.StatusComm
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents btnSalvar As System.Windows.Forms.Button
    Friend WithEvents btnAbrir As System.Windows.Forms.Button
    Friend WithEvents cmbBandaOperacao As System.Windows.Forms.ComboBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents tabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents tabSMS As System.Windows.Forms.TabPage
    Friend WithEvents tabEntradas As System.Windows.Forms.TabPage
    Friend WithEvents tabSaídas As System.Windows.Forms.TabPage
    Friend WithEvents mskNumerosms3 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents mskNumerosms2 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents cmbNumeros1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents cmbNumeros4 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbNumeros3 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbNumeros2 As System.Windows.Forms.ComboBox
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents cmbComandoE4 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbComandoE3 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbComandoE2 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbComandoE1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents tabEntradasAnalogicas As System.Windows.Forms.TabPage
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents txtUnidade1 As System.Windows.Forms.TextBox
    Friend WithEvents txtMensagem1 As System.Windows.Forms.TextBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents mskFundoEscala1 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents mskValorAlto1 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents mskValorBaixo1 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents cmbPorEvento1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents cmbPorTempo1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents cmbEnviarPara1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents mskTempo1 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents cmbEnviarPara2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents mskTempo2 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents cmbPorTempo2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents mskValorBaixo2 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents cmbPorEvento2 As System.Windows.Forms.ComboBox
    Friend WithEvents mskValorAlto2 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents mskFundoEscala2 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents txtUnidade2 As System.Windows.Forms.TextBox
    Friend WithEvents txtMensagem2 As System.Windows.Forms.TextBox
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents tabVoz As System.Windows.Forms.TabPage
    Friend WithEvents btnPlay As System.Windows.Forms.Button
    Friend WithEvents btnREC As System.Windows.Forms.Button

End Class
