Module Module_Login
    Public Function GetElementsByClassName(ByVal Source As HtmlDocument, ByVal ClassName As String) As HtmlElement()
        Dim E As New List(Of HtmlElement)
        For i = 0 To Source.All.Count - 1
            Try
                ' Matches the whole class string only, so an element with classes "a b" never
                ' matches "a".
                If Source.All(i).GetAttribute("className") = ClassName Then
                    E.Add(Source.All(i))
                End If
            Catch ex As Exception

            End Try
        Next
        Return E.ToArray
    End Function
End Module
