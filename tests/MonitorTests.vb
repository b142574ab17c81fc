Imports TellaLix.DemoBoards.DC1674AA

Public Class MonitorTests
    Inherits BoardTest

    <Fact>
    Public Sub EachTickShowsTheRegistersDecoded()
        ' Every field the form decodes from these seven bytes is checked right after start, before
        ' any tick has run.
        Dim form As D4155 = Start("E72A3B9FBF20FE")
        Assert.True(form.checkboxInputUVCL.Checked And form.radioLockoutID.Checked And form.radioU1250mA.Checked)
        Assert.True(form.radioWALLInput.Checked And form.radioTimer8.Checked And form.radioW2000mA.Checked)
        Assert.True(form.radioIcharge2500.Checked And form.radioVFLOAT415.Checked And form.radioCXSET5.Checked)
        Assert.True(form.checkboxUNMASKCHARGER.Checked And form.checkboxUNMASKINPUTUVCL.Checked And form.checkboxUSERFORCEOTG.Checked)
        Assert.Equal("Charging battery at Constant Voltage, I(BAT) < C/x", form.TextBox1.Text)
        Assert.Equal("Overtemperature", form.TextBox10.Text)
        Assert.Equal("Battery Conditioner enabled and conditioning battery", form.checkboxBatteryConditioner.Text)
        Assert.Equal("61.6", form.TextBox9.Text)
        Assert.Equal({"ID Detect = Enable OTG Boost Regulator", "OTG Boost Regulator Enabled", "External Power Available",
                      "USB Input Power Not Available", "WALL Power Available", "Input Current Limit Detected",
                      "Input UV Current Limit Detected", "Input OverVoltage Detected", "OTG Boost Regulator Fault Detected",
                      "Bad Battery Cell Detected", "Low Battery Detected"},
                     {form.checkboxIDDETECT.Text, form.checkboxENBOOST.Text, form.checkboxEXTPWRGD.Text,
                      form.checkboxUSBSENSGD.Text, form.checkboxWALLSENSGD.Text, form.checkboxATILIM.Text,
                      form.checkboxINPUTUVCLACTIVE.Text, form.checkboxOVPACTIVE.Text, form.checkboxOTGFAULT.Text,
                      form.checkboxBADCELL.Text, form.checkboxLOWBAT.Text})

        ' SetRegister changes the charger's registers behind the window; nothing on screen changes
        ' until Pump lets the next tick read them back.
        SetRegister(2, "0B")
        SetRegister(3, "21")
        SetRegister(4, "40")
        SetRegister(5, "7E")
        SetRegister(6, "00")
        Pump()
        Assert.Equal({"0B", "21", "40", "7E", "00"}, {form.textboxSubaddress2.Text, form.textboxSubaddress3.Text,
                     form.textboxSubaddress4.Text, form.textboxSubaddress5.Text, form.textboxSubaddress6.Text})
        Assert.True(form.radioIcharge0000.Checked)
        Assert.Equal("Low Battery voltage -- trickle charging", form.TextBox1.Text)
        Assert.Equal("NTC is Normal", form.TextBox10.Text)
        Assert.Equal("24.9", form.TextBox9.Text)
        Assert.Equal({"External Power Not Available", "OTG Regulator Not On", "Low Battery Detect Not Valid"},
                     {form.checkboxEXTPWRGD.Text, form.checkboxOTGFAULT.Text, form.checkboxLOWBAT.Text})
    End Sub

    <Fact>
    Public Sub PendingInterruptHoldsTheChargerStatusSeenWhenRaised()
        Dim form As D4155 = Start()
        ' A first tick shows the status before the interrupt is raised through the link and before
        ' register 3 is changed.
        Pump()
        Link("sSC0SF7SFFp")
        SetRegister(3, "60")
        Pump()
        Assert.Equal("Interrupt Pending", form.InterruptFlag.Text)
        Assert.Equal(Color.Red, form.InterruptFlag.BackColor)
        ' TextBox1 follows the current register 3, while TextBox11 keeps the status from the tick
        ' that saw the interrupt raised.
        Assert.Equal("Charging battery at Constant Voltage, I(BAT) > C/x", form.TextBox1.Text)
        Assert.Equal("Charging battery at Constant Current", form.TextBox11.Text)
    End Sub

    <Fact>
    Public Sub ClearInterruptReleasesTheLineAndTakesTheStatusNow()
        ' Register 6 starts as 84 and the link is seeded with F7FF.
        Dim form As D4155 = Start("0580FC40C07E84", "F7FF")
        Pump()
        SetRegister(3, "80")
        Pump()
        ' TextBox11 still shows the status from before register 3 became 80.
        Assert.Equal("Charging battery at Constant Current", form.TextBox11.Text)
        ' Clearing leaves register 6 at 84 and the link reading FF; the next tick then copies
        ' register 3's current status into TextBox11.
        form.comClearInterrupt.PerformClick()
        Assert.Equal("FF", Link("sSC1Rp", 2))
        Assert.Equal("84", Register(6))
        Pump()
        Assert.Equal("No Interrupt Pending", form.InterruptFlag.Text)
        Assert.Equal(Color.Green, form.InterruptFlag.BackColor)
        Assert.Equal("Charging battery at Constant Voltage, I(BAT) < C/x", form.TextBox11.Text)
    End Sub

    <Fact>
    Public Sub NotAckingWarnsAndRetryKeepsTheWindow()
        ' The environment variable makes the link refuse acknowledgements, so Start raises a
        ' warning; after Retry the main window stays shown with every register box at 00.
        Environment.SetEnvironmentVariable("DC1674AA_I2C", "nack")
        Dim warning As String = Nothing
        Answering(Sub() Start(), Sub(box)
                                     warning = Message(box)
                                     Press(box, "Retry")
                                 End Sub)
        Assert.Equal("OBDEREN4155 is not ACKing I2C transactions", warning)
        Assert.True(Main.Visible)
        Assert.Equal({"00", "00", "00", "00", "00", "00", "00"},
                     {Main.textboxSubaddress0.Text, Main.textboxSubaddress1.Text, Main.textboxSubaddress2.Text, Main.textboxSubaddress3.Text,
                      Main.textboxSubaddress4.Text, Main.textboxSubaddress5.Text, Main.textboxSubaddress6.Text})
    End Sub

    <Fact>
    Public Sub LostBoardWarnsAndCancelEndsTheProgram()
        ' Cancel ends the program, so the run happens in a process of its own, as in the Child
        ' module, and RunAlone's result must be the lost-board warning.
        Assert.Equal("Communication with OBDEREN4155 target board lost", RunAlone("DC1674AA_I2C", "lost", "Cancel"))
    End Sub

End Class
