Imports System.Reflection
Imports TellaLix.DemoBoards.DC1674AA

''' <summary>
''' Starts each test with the stand-in board powered down, its settings at their defaults and no
''' saved values, and reaches the main window as the program makes it: D4155's default instance.
''' </summary>
Public MustInherit Class BoardTest
    Implements IDisposable

    Protected Sub New()
        For Each name In {"DC590B_DESCRIPTION", "DC590B_GPIO", "DC1674AA_REGISTERS", "DC1674AA_I2C"}
            Environment.SetEnvironmentVariable(name, Nothing)
        Next
        IO.File.Delete("OBDEREN4155Data.dat")
    End Sub

    Protected Shared Property Main As D4155
        Get
            Return Global.TellaLix.DemoBoards.DC1674AA.My.MyProject.Forms.D4155
        End Get
        Set(value As D4155)
            Global.TellaLix.DemoBoards.DC1674AA.My.MyProject.Forms.D4155 = value
        End Set
    End Property

    ''' <summary> Powers the stand-in up with these charger registers and shows the main window. </summary>
    Protected Shared Function Start(Optional registers As String = Nothing, Optional gpio As String = Nothing) As D4155
        Environment.SetEnvironmentVariable("DC1674AA_REGISTERS", registers)
        Environment.SetEnvironmentVariable("DC590B_GPIO", gpio)
        Main.Show()
        Return Main
    End Function

    ''' <summary> Lets the window's timer run for a while. </summary>
    Protected Shared Sub Pump(Optional ms As Integer = 400)
        Dim until As Date = Now.AddMilliseconds(ms)
        While Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        End While
    End Sub

    ''' <summary> Talks to the stand-in board over a second link, as a charger changes. </summary>
    Protected Shared Function Link(command As String, Optional count As Integer = 0) As String
        Dim dc590 As New FTDIinterface
        Assert.Equal("Open success", dc590.FTDIopenbyname("USB SERIAL CONTROLLER"))
        dc590.FTDIsend(command)
        dc590.FTDIreceive(count)
        dc590.FTDIclose()
        Return dc590.strReadBuffer
    End Function

    Protected Shared Function Register(n As Integer) As String
        Return Link("sS12S0" & n & "sS13Qp", 2)
    End Function

    Protected Shared Sub SetRegister(n As Integer, value As String)
        Link("sS12S0" & n & "S" & value & "p")
    End Sub

    ''' <summary> Clicks a control as a user does, through its own OnClick. </summary>
    Protected Shared Sub Click(control As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(control, {EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' Runs the action, which opens modal windows; each step then runs on a timer tick, in turn,
    ''' against the window opened last. Mono's timer does not tick while its own handler runs, so
    ''' the next step's timer starts before a step that may open a modal window. The windows that
    ''' closed are disposed while the main window lives, as Mono fails to finalize them later.
    ''' </summary>
    Friend Shared Sub Answering(action As Action, ParamArray steps As Action(Of Form)())
        Dim queue As New Queue(Of Action(Of Form))(steps)
        Dim seen As New List(Of Form)
        Dim timer As Timer = Nothing
        Dim arm As Action = Nothing
        arm = Sub()
                  timer = New Timer With {.Interval = 300}
                  AddHandler timer.Tick, Sub(sender, e)
                                             CType(sender, Timer).Dispose()
                                             If queue.Count = 0 Then Return
                                             Dim answer As Action(Of Form) = queue.Dequeue()
                                             arm()
                                             seen.Add(Application.OpenForms(Application.OpenForms.Count - 1))
                                             answer(seen.Last())
                                         End Sub
                  timer.Start()
              End Sub
        arm()
        action()
        timer.Dispose()
        seen.Where(Function(f) Not f.Visible).ToList().ForEach(Sub(f) f.Dispose())
        Assert.Empty(queue)
    End Sub

    ''' <summary>
    ''' Starts the program in a process of its own with this setting, as it may End; answers its
    ''' first message box with the button, checks that the program then ended, and returns the
    ''' box's text.
    ''' </summary>
    Protected Shared Function RunAlone(setting As String, value As String, button As String) As String
        Dim child As New ProcessStartInfo("mono", """" & New Uri(GetType(Child).Assembly.CodeBase).LocalPath & """ " & button) With
            {.UseShellExecute = False, .RedirectStandardOutput = True}
        child.EnvironmentVariables(setting) = value
        Using program As Process = Process.Start(child)
            Dim ended As Boolean = program.WaitForExit(30000)
            If Not ended Then program.Kill()
            Assert.True(ended)
            Assert.Equal(0, program.ExitCode)
            Return program.StandardOutput.ReadToEnd().Trim()
        End Using
    End Function

    ''' <summary> The text of a message box. </summary>
    Friend Shared Function Message(box As Form) As String
        Return CStr(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box))
    End Function

    Friend Shared Sub Press(box As Form, button As String)
        box.Controls.OfType(Of Button)().First(Function(b) b.Text = button).PerformClick()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Application.OpenForms.OfType(Of D4155)().ToList().ForEach(Sub(f) f.Close())
        Main = Nothing
        IO.File.Delete("OBDEREN4155Data.dat")
    End Sub

End Class
