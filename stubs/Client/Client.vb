' Stand-in for the game client (client.exe), which can't be had here: writes the arguments it was
' started with to client.log beside it.
Imports System.IO

Module Client
    Sub Main(ByVal args As String())
        File.WriteAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "client.log"), String.Join(" ", args))
    End Sub
End Module
