Imports TellaLix.DemoBoards.DC1674AA

Public Class DialogTests
    Inherits BoardTest

    ''' <summary>
    ''' Single throws unless exactly one window of type T is open, so the caller also fails if the
    ''' dialog was already closed or was opened twice.
    ''' </summary>
    Private Shared Function Open(Of T As Form)() As T
        Return Application.OpenForms.OfType(Of T)().Single()
    End Function

    <Fact>
    Public Sub ChangeBetaStoresAValidBetaAndTheTemperatureFollows()
        ' Seven register bytes in hex, two digits each; with the beta the program starts with,
        ' this start shows 61.6 in the temperature box, the value that later changes when beta
        ' does.
        Dim form As D4155 = Start("0580FC40C02000")
        Assert.Equal("61.6", form.TextBox9.Text)
        Dim warning As String = Nothing, selected As String = Nothing, clamped As String = Nothing, betaAfterClamp As Integer, defaultText As String = Nothing
        ' The handlers take the windows in the order the click brings them up: the dialog, then
        ' the warning raised by the bad entry while the dialog stays open, then the dialog again
        ' after the warning is answered.
        Answering(Sub() form.buttonManageBeta.PerformClick(),
                  Sub(dialog)
                      With DirectCast(dialog, ManageBeta)
                          .textboxbeta.Text = "4a00"
                          .buttonApply.PerformClick()
                      End With
                  End Sub,
                  Sub(box)
                      warning = Message(box)
                      ' Read while the warning is still up, so it captures what the dialog
                      ' selected in the box: only the offending character.
                      selected = Open(Of ManageBeta).textboxbeta.SelectedText
                      Press(box, "OK")
                  End Sub,
                  Sub(dialog)
                      With DirectCast(dialog, ManageBeta)
                          .textboxbeta.Text = "9000"
                          ' 9000 is out of range, so the box is rewritten to 6000, yet form.beta
                          ' is still 3590 afterwards, the same value Set Default then puts in the
                          ' box.
                          .buttonApply.PerformClick()
                          clamped = .textboxbeta.Text
                          betaAfterClamp = form.beta
                          .buttonSetDefault.PerformClick()
                          defaultText = .textboxbeta.Text
                          .textboxbeta.Text = "4000"
                          ' OK stores 4000 into form.beta and rewrites Label10 at once.
                          .buttonOK.PerformClick()
                      End With
                  End Sub)
        Assert.Equal("'a' is not a valid numeric character", warning)
        Assert.Equal("a", selected)
        Assert.Equal("6000", clamped)
        Assert.Equal(3590, betaAfterClamp)
        Assert.Equal("3590", defaultText)
        Assert.Equal(4000, form.beta)
        Assert.Equal("°C (ß = 4000)", form.Label10.Text)
        ' The temperature text is recomputed only on a later tick, so Pump is needed before 61.6
        ' becomes 57.5 under the new beta.
        Pump()
        Assert.Equal("57.5", form.TextBox9.Text)

        Answering(Sub() form.buttonManageBeta.PerformClick(),
                  Sub(dialog)
                      With DirectCast(dialog, ManageBeta)
                          .textboxbeta.Text = "5000"
                          ' Cancel discards the typed 5000: beta stays 4000 and the dialog closes.
                          .buttonCancel.PerformClick()
                      End With
                  End Sub)
        Assert.Equal(4000, form.beta)
        Assert.Empty(Application.OpenForms.OfType(Of ManageBeta))
    End Sub

    <Fact>
    Public Sub ChangeResistorsStoresValidValuesAndRefreshesTheMainWindow()
        Dim form As D4155 = Start()
        Dim warning As String = Nothing, selected As String = Nothing, clamped As String = Nothing, rclprog1AfterClamp As Single
        ' Button1 opens the resistor dialog; the windows arrive in the same three-step order as in
        ' the beta test.
        Answering(Sub() form.Button1.PerformClick(),
                  Sub(dialog)
                      With DirectCast(dialog, ManageResistors)
                          .TextBox1.Text = "1a5"
                          .TextBox2.Text = "2.42"
                          .TextBox3.Text = "0.6"
                          .buttonOK.PerformClick()
                      End With
                  End Sub,
                  Sub(box)
                      warning = Message(box)
                      selected = Open(Of ManageResistors).TextBox1.SelectedText
                      Press(box, "OK")
                  End Sub,
                  Sub(dialog)
                      With DirectCast(dialog, ManageResistors)
                          .TextBox1.Text = "7"
                          ' 7 is above the limit and the box is clamped to 5, yet Rclprog1 still
                          ' holds 1.21; only the OK that follows stores 5.
                          .buttonApply.PerformClick()
                          clamped = .TextBox1.Text
                          rclprog1AfterClamp = form.Rclprog1
                          .buttonOK.PerformClick()
                      End With
                  End Sub)
        Assert.Equal("'a' is not a valid numeric character", warning)
        Assert.Equal("a", selected)
        Assert.Equal("5", clamped)
        Assert.Equal(1.21F, rclprog1AfterClamp)
        ' The final OK stores all three at once: 5 from the clamp, plus the 2.42 and 0.6 typed
        ' before the warning, which the first, refused OK did not store.
        Assert.Equal({5.0F, 2.42F, 0.6F}, {form.Rclprog1, form.Rclprog2, form.Rprog})
        Assert.Equal({"5", "2.42", "0.6"}, {form.TextBox2.Text, form.TextBox3.Text, form.TextBox4.Text})
        ' The UCLPROG1 text scales inversely with Rclprog1: 1000mA at 1.21, 484mA at 2.5 and 242mA
        ' at 5.
        Assert.Equal({"1500mA", "1500mA", "242mA"}, {form.radioU3000mA.Text, form.radioW3000mA.Text, form.radioUCLPROG1.Text})
        ' Label13 follows Rprog the same way: 0.6 gives 2A here and 0.499 gives 2.4A in the next
        ' test.
        Assert.Equal("100% = 2A", form.Label13.Text)
    End Sub

    <Fact>
    Public Sub ResistorDefaultsAndCancel()
        Dim form As D4155 = Start()
        ' Set directly on the form, so the defaults clicked in the dialog differ from the stored
        ' values and Cancel can be told apart from OK.
        form.Rclprog1 = 2.5F
        form.Rclprog2 = 2.42F
        form.Rprog = 0.6F
        Answering(Sub() form.Button1.PerformClick(),
                  Sub(dialog)
                      With DirectCast(dialog, ManageResistors)
                          .buttonRclprog1Default.PerformClick()
                          .ButtonRclprog2Default.PerformClick()
                          .TextBox3.Text = "3"
                          ' The default buttons and the typed text change only the dialog's boxes;
                          ' Cancel leaves all three form values as set above.
                          .buttonCancel.PerformClick()
                      End With
                  End Sub)
        Assert.Equal({2.5F, 2.42F, 0.6F}, {form.Rclprog1, form.Rclprog2, form.Rprog})
        Assert.Empty(Application.OpenForms.OfType(Of ManageResistors))

        Answering(Sub() form.Button1.PerformClick(),
                  Sub(dialog)
                      With DirectCast(dialog, ManageResistors)
                          .buttonRclprog1Default.PerformClick()
                          .ButtonRclprog2Default.PerformClick()
                          .ButtonRprogDefault.PerformClick()
                          .buttonOK.PerformClick()
                      End With
                  End Sub)
        ' The default buttons supply 1.21, 1.21 and 0.499, which OK stores and the main window
        ' then shows.
        Assert.Equal({1.21F, 1.21F, 0.499F}, {form.Rclprog1, form.Rclprog2, form.Rprog})
        Assert.Equal({"1.21", "1.21", "0.499"}, {form.TextBox2.Text, form.TextBox3.Text, form.TextBox4.Text})
        Assert.Equal({"3000mA", "1000mA", "100% = 2.4A"}, {form.radioU3000mA.Text, form.radioUCLPROG1.Text, form.Label13.Text})
    End Sub

    <Fact>
    Public Sub ProductPageGoesToTheShellAndAFailureIsShown()
        Dim folder As String = IO.Path.GetFullPath("shell")
        IO.Directory.CreateDirectory(folder)
        ' A script named xdg-open that writes its first argument to a file named opened, so the
        ' test can read what the click asked the shell to open.
        IO.File.WriteAllText(IO.Path.Combine(folder, "xdg-open"), "#!/bin/sh" & vbLf & "echo ""$1"" > """ & folder & "/opened""" & vbLf)
        ' The script must be executable before PATH points at the folder; WaitForExit makes sure
        ' chmod has finished before the click.
        Process.Start("chmod", "+x """ & folder & "/xdg-open""").WaitForExit()
        ' Kept so the Finally block can restore PATH even when an assertion fails.
        Dim path As String = Environment.GetEnvironmentVariable("PATH")
        Dim form As D4155 = Start()
        Dim shown As String = Nothing
        Try
            Environment.SetEnvironmentVariable("PATH", folder)
            form.cmdQSView.PerformClick()
            Assert.Equal("http://www.vendor.example/search/searchResults.do?siteSearch=Search&siteCriteria=OBDEREN4155",
                         IO.File.ReadAllText(IO.Path.Combine(folder, "opened")).Trim())
            ' A PATH naming a folder that does not exist leaves xdg-open unfindable, so the click
            ' fails and the window shows its error box instead.
            Environment.SetEnvironmentVariable("PATH", IO.Path.Combine(folder, "none"))
            Answering(Sub() form.cmdQSView.PerformClick(),
                      Sub(box)
                          shown = Message(box)
                          Press(box, "OK")
                      End Sub)
        Finally
            Environment.SetEnvironmentVariable("PATH", path)
        End Try
        Assert.Equal("Error accessing Manufacturer Website", shown)
    End Sub

    <Fact>
    Public Sub ClosingSavesBetaAndResistorsAndTheNextStartShowsThem()
        Dim form As D4155 = Start()
        form.beta = 4000
        form.Rclprog1 = 2.5F
        form.Rclprog2 = 2.42F
        form.Rprog = 0.6F
        ' Closing the window is what writes the data file to the working directory.
        form.Close()
        Assert.True(IO.File.Exists("OBDEREN4155Data.dat"))

        ' Register 0 still comes from the start string (E5), while beta and the three resistors
        ' come from the saved file and drive the labels, for example 484mA for Rclprog1 2.5.
        form = Start("E580FC40C07E00")
        Assert.Equal("E5", form.textboxSubaddress0.Text)
        Assert.Equal("°C (ß = 4000)", form.Label10.Text)
        Assert.Equal({"2.5", "2.42", "0.6"}, {form.TextBox2.Text, form.TextBox3.Text, form.TextBox4.Text})
        Assert.Equal({"484mA", "1500mA", "100% = 2A"}, {form.radioUCLPROG1.Text, form.radioU3000mA.Text, form.Label13.Text})
        form.Close()

        Using file As New IO.FileStream("OBDEREN4155Data.dat", IO.FileMode.Create)
            Call New Runtime.Serialization.Formatters.Binary.BinaryFormatter().Serialize(file, New List(Of Single) From {2.5F, 2.42F, 0.6F})
        End Using
        Dim refused As Exception = Nothing
        ' The start's failure on a file holding only the three resistor values reaches
        ' Application.ThreadException instead of being thrown here; Finally removes the handler so
        ' it cannot outlive this test.
        Dim handler As Threading.ThreadExceptionEventHandler = Sub(sender, e) refused = e.Exception
        AddHandler Application.ThreadException, handler
        Try
            Start()
        Finally
            RemoveHandler Application.ThreadException, handler
        End Try
        Assert.IsType(Of Runtime.Serialization.SerializationException)(refused)
    End Sub

End Class
