Imports TellaLix.DemoBoards.DC1674AA.Tests.BoardTest

''' <summary>
''' Run by a test as a process of its own, since the program may End: starts the program as a user
''' does, prints the first message box's text and answers it with the button named first.
''' </summary>
Module Child
    Sub Main(args As String())
        Answering(Sub() Global.TellaLix.DemoBoards.DC1674AA.My.MyApplication.Main({}),
                  Sub(box)
                      Console.WriteLine(Message(box))
                      Press(box, args(0))
                  End Sub)
    End Sub
End Module
