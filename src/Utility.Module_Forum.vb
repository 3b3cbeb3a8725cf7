''' <summary>
''' Matches HTML elements by whole class name, and tests whether a TCP port accepts a connection
''' within three seconds.
''' </summary>
Module Module_Login
    Public Function GetElementsByClassName(ByVal Source As HtmlDocument, ByVal ClassName As String) As HtmlElement()
        Dim E As New List(Of HtmlElement)
        For i = 0 To Source.All.Count - 1
            Try
                ' Splitting on spaces matches whole class tokens, so "btn" matches "btn primary"
                ' but not "btn-primary".
                If Source.All(i).GetAttribute("className").Split(" "c).Contains(ClassName) Then
                    E.Add(Source.All(i))
                End If
            Catch ex As Exception

            End Try
        Next
        Return E.ToArray
    End Function

    'Servidor online quando a porta aceita uma conexão TCP em pouco tempo.
    Public Function VerificarIP(ByVal IP As String, ByVal Porta As String) As Boolean
        Try
            Using cliente As New System.Net.Sockets.TcpClient
                ' A timeout returns False, and refused connections or non-numeric ports throw,
                ' which also gives False.
                Return cliente.ConnectAsync(IP, CInt(Porta)).Wait(3000)
            End Using
        Catch ex As Exception
            Return False
        End Try
    End Function
End Module
