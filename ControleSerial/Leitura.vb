''' <summary>
''' Pairs a public Array with a public String value; it has no behavior of its own.
''' </summary>
Public Class Leitura
    Public a As Array
    Public Valor As String


End Class
