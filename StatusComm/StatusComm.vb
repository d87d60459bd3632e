Public Class StatusComm
#Region "Variáveis, Enums, Atributos, Eventos, Construtor"
    Dim LastImage As Integer ' variável da taxa de animação do símbolo de comunicação 

#End Region

#Region "Properties"
    Property ValorInicial()
        Get
            Return ProgressBar1.Minimum
        End Get
        Set(ByVal value)
            ProgressBar1.Minimum = value
        End Set
    End Property
    Property ValorFinal()
        Get
            Return ProgressBar1.Maximum
        End Get
        Set(ByVal value)
            ProgressBar1.Maximum = value
        End Set
    End Property
    Property CommPort()
        Get
            Return lblPorta.Text
        End Get
        Set(ByVal value)
            lblPorta.Text = value
        End Set
    End Property
    Property BaudRate()
        Get
            Return lblBaudRate.Text
        End Get
        Set(ByVal value)
            lblBaudRate.Text = value
        End Set
    End Property
#End Region

#Region "Public Functions"
    Public Sub ShowStatus() 'Função para mostrar o conteiner
        pctComm.Image = ImageList1.Images(0)
        lblStatusComm.Text = "Status da comunicação serial."
        ' Zero must lie within ValorInicial..ValorFinal for this reset.
        ProgressBar1.Value = 0
        ' A hide countdown left from the previous transfer is stopped, so it cannot hide this one.
        Timer1.Enabled = False
        RaiseEvent Aparecer()
    End Sub
    Public Sub [Start]() 'Função para iniciar a troca de informações 
        pctComm.Image = ImageList1.Images(0)
        lblStatusComm.Text = "Estabelecendo a comunicação..."
    End Sub
    Public Sub EndStatus() 'Função para encerrar 
        ' While a hide countdown is running, for example after CommError, the error text stays and
        ' the countdown is not restarted.
        If Timer1.Enabled = False Then
            pctComm.Image = ImageList1.Images(0)
            lblStatusComm.Text = "Comunicação efetuada com sucesso."
            Timer1.Interval = 2000
            Timer1.Enabled = True
        End If
    End Sub
    Public Sub CommTX(ByVal Valor As Integer)  'Função para uma etapa de envio 
        pctComm.Image = ImageList1.Images(1)
        ' Valor must lie between ValorInicial and ValorFinal, or ProgressBar throws
        ' ArgumentOutOfRangeException.
        ProgressBar1.Value = Valor
    End Sub
    Public Sub CommRX(ByVal Valor As Integer)  'Função para uma etapa de recebimento 
        pctComm.Image = ImageList1.Images(2)
        ProgressBar1.Value = Valor
    End Sub
    Public Sub CommSimular(ByVal valor As Integer) 'Função para simular a troca de info 
        ' LastImage starts at 0, so the first call shows the send icon (1). Later calls alternate
        ' with the receive icon (2).
        If LastImage = 1 Then
            pctComm.Image = ImageList1.Images(2)
            LastImage = 2
        Else
            pctComm.Image = ImageList1.Images(1)
            LastImage = 1
        End If
        ProgressBar1.Value = valor
    End Sub
    Public Sub CommPause() 'Função para pausar 
        pctComm.Image = ImageList1.Images(0)
    End Sub

    Public Sub CommError()
        pctComm.Image = ImageList1.Images(0)
        lblStatusComm.Text = "Erro de comunicação."
        ' There is no guard here, so an error during a success countdown replaces the text and
        ' restarts the full 2000 ms. The timer is stopped first, as setting the same Interval
        ' again does not restart it under Mono.
        Timer1.Enabled = False
        Timer1.Interval = 2000
        Timer1.Enabled = True

    End Sub
#End Region

    ''' <summary>
    ''' Disabling the timer first makes it fire only once, so each EndStatus or CommError raises
    ''' Esconder a single time, two seconds later.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False
        RaiseEvent Esconder()

    End Sub

#Region "Events"
    Public Event Aparecer()
    Public Event Esconder()


#End Region


End Class
