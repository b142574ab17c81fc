Imports TellaLix.DemoBoards.DC1674AA

Public Class SettingsTests
    Inherits BoardTest

    ''' <summary>
    ''' Clicks the control with its register at the value before, then checks the box and the
    ''' charger's register for the value after, and that the next tick reads the control back.
    ''' </summary>
    <Theory>
    <InlineData("radioU3000mA", 0, "E5", "EE")>
    <InlineData("radioW25mA", 1, "A5", "AF")>
    <InlineData("radioWALLInput", 1, "A5", "25")>
    <InlineData("radioTimer1", 1, "A5", "C5")>
    <InlineData("radioIcharge6875", 2, "3B", "AB")>
    <InlineData("radioVFLOAT410", 2, "FB", "F7")>
    <InlineData("radioCXSET2", 2, "FD", "FE")>
    <InlineData("checkboxInputUVCL", 0, "65", "E5")>
    <InlineData("radioLockoutID", 0, "C5", "E5")>
    <InlineData("checkboxUNMASKFAULTS", 6, "A4", "E4")>
    <InlineData("checkboxUSERFORCEOTG", 6, "FC", "FE")>
    Public Sub ClickWritesItsFieldOfItsRegister(control As String, n As Integer, before As String, after As String)
        ' Register n's two hex digits sit at characters 2n and 2n+1, so for n = 2 and 3B the start
        ' string becomes 05803B40C07E00.
        Dim form As D4155 = Start("0580FC40C07E00".Remove(2 * n, 2).Insert(2 * n, before))
        ' The search also goes into nested containers; Single fails unless exactly one control has
        ' that name.
        Dim clicked As Object = form.Controls.Find(control, True).Single()
        Click(clicked)
        ' The register box and the charger must both hold the new byte straight after the click,
        ' before any tick.
        Assert.Equal(after, form.Controls.Find("textboxSubaddress" & n, True).Single().Text)
        Assert.Equal(after, Register(n))
        Pump()
        ' clicked is typed as Object, so Checked is bound late and serves both radio buttons and
        ' check boxes.
        Assert.True(clicked.Checked)
    End Sub

    <Fact>
    Public Sub BatteryConditionerWritesBit6WithItsTextAndColour()
        Dim form As D4155 = Start("9F80FC40C07E00")
        ' 9F and DF differ only in bit 6, and each click also sets the box's text and colour.
        Click(form.checkboxBatteryConditioner)
        Assert.Equal("DF", Register(0))
        Assert.Equal("Battery Conditioner enabled pending NTC validation", form.checkboxBatteryConditioner.Text)
        Assert.Equal(Color.LightGreen, form.checkboxBatteryConditioner.BackColor)
        Click(form.checkboxBatteryConditioner)
        Assert.Equal("9F", Register(0))
        Assert.Equal("Battery Conditioner Disabled", form.checkboxBatteryConditioner.Text)
        Assert.Equal(Color.Yellow, form.checkboxBatteryConditioner.BackColor)
    End Sub

End Class
