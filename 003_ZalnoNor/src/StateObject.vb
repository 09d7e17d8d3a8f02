Imports System
Imports System.Net.Sockets


Public Class StateObject
    ' Global work Socket.
    Public workSocket As Socket = Nothing
    ' Size of receive buffer
    Public Const BufferSize As Integer = 4096
    ' Receive buffer
    Public buffer(BufferSize) As Byte
    ' Header Builder
    Public sb As New Text.StringBuilder()
End Class
