Imports TellaLix.DemoBoards.DC1674AA

Public Class StartTests
    Inherits BoardTest

    <Fact>
    Public Sub MainWindowEnablesTheChargerAndShowsTheRegistersDecoded()
        Dim form As D4155 = Start("0580FC40C07E00", "FFBF")

        ' The link is seeded with FFBF, and reading it back after start gives FFFF, so opening the
        ' window changed it.
        Assert.Equal("FFFF", Link("sSC1QRp", 4))
        Assert.Equal({"05", "80", "FC", "40", "C0", "7E", "00"},
                     {form.textboxSubaddress0.Text, form.textboxSubaddress1.Text, form.textboxSubaddress2.Text, form.textboxSubaddress3.Text,
                      form.textboxSubaddress4.Text, form.textboxSubaddress5.Text, form.textboxSubaddress6.Text})
        Assert.True(form.radioU900mA.Checked)
        Assert.True(form.radioIcharge100.Checked)
        Assert.Equal("Charging battery at Constant Current", form.TextBox1.Text)
        Assert.Equal("24.9", form.TextBox9.Text)
        Assert.Equal("No Interrupt Pending", form.InterruptFlag.Text)
    End Sub

    <Fact>
    Public Sub AbsentDC590BFailsToOpenAndTheProgramEndsAfterOK()
        Environment.SetEnvironmentVariable("DC590B_DESCRIPTION", "ANOTHER BOARD")
        ' With the description variable naming another board, opening by name returns Open failed;
        ' the program then shows its not-found box and ends after OK, so that part runs in a
        ' process of its own.
        Assert.Equal("Open failed", New FTDIinterface().FTDIopenbyname("USB SERIAL CONTROLLER"))
        Assert.Equal("OBDEREN4155 GUI: DC590 board not found!", RunAlone("DC590B_DESCRIPTION", "ANOTHER BOARD", "OK"))
    End Sub

End Class
