''' <summary>
''' Starts the stand-in board (stubs/board.sh) on PortaPlaca for one test and stops it on
''' Dispose. A board that does not answer is the same pseudo-terminal with no echo. Recebido
''' returns every byte the board received.
''' </summary>
Public Class Placa
    Implements IDisposable

    Private ReadOnly processo As Process
    Private ReadOnly registro As String = IO.Path.GetTempFileName()

    Sub New(Optional responde As Boolean = True)
        Dim stubs = IO.Path.GetFullPath(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../stubs"))
        If responde Then
            processo = Process.Start("sh", String.Format("""{0}/board.sh"" {1} ""{2}""", stubs, PortaPlaca, registro))
        Else
            processo = Process.Start("socat", String.Format("PTY,link={0},raw,echo=0 SYSTEM:""cat >> '{1}'""", PortaPlaca, registro))
        End If
        If Not Esperar(Function() IO.File.Exists(PortaPlaca), 5000) Then Throw New InvalidOperationException("stand-in board did not start")
    End Sub

    Function Recebido() As Byte()
        Threading.Thread.Sleep(100)
        Return IO.File.ReadAllBytes(registro)
    End Function

    Sub Dispose() Implements IDisposable.Dispose
        Process.Start("kill", processo.Id.ToString()).WaitForExit()
        processo.WaitForExit()
        Esperar(Function() Not IO.File.Exists(PortaPlaca), 5000)
        IO.File.Delete(registro)
    End Sub
End Class
