Module Child
    Sub Main(args As String())
    End Sub
End Module
