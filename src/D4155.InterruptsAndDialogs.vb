' Handles the interrupt-mask checkboxes, the clear-interrupt and search buttons, the beta and
' resistor dialogs, and saving settings when the form closes. Each mask checkbox reads the hex
' text in textboxSubaddress6, sets or clears one bit, writes the result back as two digits and
' calls SendSubaddress6. That text box is therefore the state all of them share, and each click
' builds on whatever the previous one left there. updatecurrentlabels turns Rclprog1, Rclprog2 and
' Rprog into current labels, and MainForm_UnLoad saves those fields and beta before closing the
' device link.
Imports System.IO

Partial Class D4155
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Marked Serializable so BinaryFormatter can write its public fields in MainForm_UnLoad;
    ''' renaming or retyping a field changes what is written to the settings file.
    ''' </summary>
    <Serializable()> _
    Public Class OBDEREN4155PersistentData
        Public Beta As Integer
        Public RCLPROG1 As Single
        Public RCLPROG2 As Single
        Public RPROG As Single
    End Class

    ''' <summary>
    ''' Checked ORs ForceOTGBoostMask into the current register text; unchecked ANDs with 253
    ''' (&amp;HFD), clearing bit 1 only. The box is parsed in both branches so the other bits keep
    ''' their present state; an empty or non-hex box makes Val return 0, so every other bit starts
    ''' out cleared.
    ''' </summary>
    Private Sub checkboxUSERFORCEOTG_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles checkboxUSERFORCEOTG.Click
        Dim value_to_send As Byte

        If checkboxUSERFORCEOTG.Checked Then
            ' The box is parsed as hex. The conversion to Byte raises an exception if the parsed
            ' value falls outside 0 to 255.
            value_to_send = Val("&H" & textboxSubaddress6.Text)
            value_to_send = (value_to_send Or ForceOTGBoostMask)
        Else
            value_to_send = Val("&H" & textboxSubaddress6.Text)
            value_to_send = (value_to_send And 253)
        End If

        'check values
        If (value_to_send < 16) Then
            ' Below 16 Hex returns one uppercase digit, so a zero is prefixed to keep two digits:
            ' 10 becomes "0A", while 200 stays "C8".
            textboxSubaddress6.Text = "0" & Hex(value_to_send)
        Else
            textboxSubaddress6.Text = Hex(value_to_send)
        End If

        'debug text box & variables to values
        SendSubaddress6()
    End Sub

    ''' <summary>
    ''' Same read-modify-write on bit 7: unchecked ANDs with 127 (&amp;H7F). Example: box "C8" (200)
    ''' unchecked gives 200 And 127 = 72, written back as "48".
    ''' </summary>
    Private Sub checkboxUNMASKCHARGER_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles checkboxUNMASKCHARGER.Click
        Dim value_to_send As Byte

        value_to_send = Val("&H" & textboxSubaddress6.Text)
        If checkboxUNMASKCHARGER.Checked Then
            value_to_send = (value_to_send Or ChargerInterruptMask)
        Else
            value_to_send = (value_to_send And 127)
        End If

        'check values
        If (value_to_send < 16) Then
            textboxSubaddress6.Text = "0" & Hex(value_to_send)
        Else
            textboxSubaddress6.Text = Hex(value_to_send)
        End If

        'debug text box & variables to values
        SendSubaddress6()
    End Sub
    ''' <summary>
    ''' Bit 6 variant, clearing with 191 (&amp;HBF). Example: "48" (72) unchecked gives 72 And 191 =
    ''' 8, written back padded as "08".
    ''' </summary>
    Private Sub checkboxUNMASKFAULTS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles checkboxUNMASKFAULTS.Click
        Dim value_to_send As Byte

        value_to_send = Val("&H" & textboxSubaddress6.Text)
        If checkboxUNMASKFAULTS.Checked Then
            value_to_send = (value_to_send Or FaultsInterruptMask)
        Else
            value_to_send = (value_to_send And 191)
        End If

        'check values
        If (value_to_send < 16) Then
            textboxSubaddress6.Text = "0" & Hex(value_to_send)
        Else
            textboxSubaddress6.Text = Hex(value_to_send)
        End If

        'debug text box & variables to values
        SendSubaddress6()
    End Sub
    ''' <summary>
    ''' Bit 5 variant, clearing with 223 (&amp;HDF).
    ''' </summary>
    Private Sub checkboxUNMASKEXTPOWER_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles checkboxUNMASKEXTPOWER.Click
        Dim value_to_send As Byte

        value_to_send = Val("&H" & textboxSubaddress6.Text)
        If checkboxUNMASKEXTPOWER.Checked Then
            value_to_send = (value_to_send Or ExtpowerInterruptMask)
        Else
            value_to_send = (value_to_send And 223)
        End If

        'check values
        If (value_to_send < 16) Then
            textboxSubaddress6.Text = "0" & Hex(value_to_send)
        Else
            textboxSubaddress6.Text = Hex(value_to_send)
        End If

        'debug text box & variables to values
        SendSubaddress6()
    End Sub
    ''' <summary>
    ''' Bit 4 variant, clearing with 239 (&amp;HEF).
    ''' </summary>
    Private Sub checkboxUNMASKOTG_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles checkboxUNMASKOTG.Click
        Dim value_to_send As Byte

        value_to_send = Val("&H" & textboxSubaddress6.Text)
        If checkboxUNMASKOTG.Checked Then
            value_to_send = (value_to_send Or OTGInterruptMask)
        Else
            value_to_send = (value_to_send And 239)
        End If

        'check values
        If (value_to_send < 16) Then
            textboxSubaddress6.Text = "0" & Hex(value_to_send)
        Else
            textboxSubaddress6.Text = Hex(value_to_send)
        End If

        'debug text box & variables to values
        SendSubaddress6()
    End Sub
    ''' <summary>
    ''' Bit 3 variant, clearing with 247 (&amp;HF7).
    ''' </summary>
    Private Sub checkboxUNMASKATILIM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles checkboxUNMASKATILIM.Click
        Dim value_to_send As Byte

        value_to_send = Val("&H" & textboxSubaddress6.Text)
        If checkboxUNMASKATILIM.Checked Then
            value_to_send = (value_to_send Or AtILIMInterruptMask)
        Else
            value_to_send = (value_to_send And 247)
        End If

        'check values
        If (value_to_send < 16) Then
            textboxSubaddress6.Text = "0" & Hex(value_to_send)
        Else
            textboxSubaddress6.Text = Hex(value_to_send)
        End If

        'debug text box & variables to values
        SendSubaddress6()
    End Sub

    ''' <summary>
    ''' Bit 2 variant, clearing with 251 (&amp;HFB).
    ''' </summary>
    Private Sub checkboxUNMASKINPUTUVCL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles checkboxUNMASKINPUTUVCL.Click
        Dim value_to_send As Byte 'OBDEREN4155 interrupt mask reg

        value_to_send = Val("&H" & textboxSubaddress6.Text)
        If checkboxUNMASKINPUTUVCL.Checked Then
            value_to_send = (value_to_send Or InputUVCLInterruptMask)
        Else
            value_to_send = (value_to_send And 251)
        End If

        'check values
        If (value_to_send < 16) Then
            textboxSubaddress6.Text = "0" & Hex(value_to_send)
        Else
            textboxSubaddress6.Text = Hex(value_to_send)
        End If

        'debug text box & variables to values
        SendSubaddress6()
    End Sub


    ''' <summary>
    ''' The box text goes out unchanged inside a fixed command string, so it relies on the two-digit
    ''' hex form the checkbox handlers write. PreviousChargerStatus is then re-read from
    ''' textboxSubaddress3: ChargerStatusMask keeps the charger bits and &gt;&gt; 5 moves bit 5 down
    ''' to bit 0.
    ''' </summary>
    Private Sub comClearInterrupt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comClearInterrupt.Click
        DC590B.FTDIsend("sS12S06S" & textboxSubaddress6.Text & "p")
        PreviousChargerStatus = (Val("&H" & textboxSubaddress3.Text) And ChargerStatusMask) >> 5    'mask charger state bits
    End Sub

    ''' <summary>
    ''' ShellExecuteA returns a value above 32 on success, so any result of 32 or less is reported
    ''' as a failure to open the search page.
    ''' </summary>
    Private Sub cmdQSView_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdQSView.Click
        Dim rv As Integer
        rv = FTDIinterface.ShellExecuteA(0, "open", "http://www.vendor.example/search/searchResults.do?siteSearch=Search&siteCriteria=OBDEREN4155", 0, 0, 1)
        If rv <= 32 Then
            MsgBox("Error accessing Manufacturer Website")
        End If
    End Sub


    Private Sub buttonManageBeta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonManageBeta.Click
        Dim frmmanagebeta As New ManageBeta
        frmmanagebeta.ShowDialog()
        ' Disposed here, on this thread: Mono's finalizer would dispose it on its own thread and lay
        ' out this window from there, which can crash the program.
        frmmanagebeta.Dispose()
        ' The dialog may have stored a new beta, so the label is rebuilt after it closes.
        Label10.Text = "°C (ß = " & beta.ToString() & ")"
    End Sub

    ''' <summary>
    ''' Each current is the nominal value scaled by 1.21 / resistance, so a resistor of 1.21 shows
    ''' the nominal values and doubling it halves them: Rclprog2 = 2.42 turns the 3000 option into
    ''' 1500mA.
    ''' </summary>
    Sub updatecurrentlabels()
        Label10.Text = "°C (ß = " & beta.ToString() & ")"

        'adjust charging currents
        radioUCLPROG1.Text = Math.Round(1000 * (1.21F / Rclprog1), 0).ToString & "mA"
        ' Only the CLPROG1 label above uses Rclprog1; every other option scales with Rclprog2.
        radioU3000mA.Text = Math.Round(3000 * (1.21F / Rclprog2), 0).ToString & "mA"
        radioU2750mA.Text = Math.Round(2750 * (1.21F / Rclprog2), 0).ToString & "mA"
        radioU2500mA.Text = Math.Round(2500 * (1.21F / Rclprog2), 0).ToString & "mA"
        radioU2250mA.Text = Math.Round(2250 * (1.21F / Rclprog2), 0).ToString & "mA"
        radioU2000mA.Text = Math.Round(2000 * (1.21F / Rclprog2), 0).ToString & "mA"
        radioU1750mA.Text = Math.Round(1750 * (1.21F / Rclprog2), 0).ToString & "mA"
        radioU1500mA.Text = Math.Round(1500 * (1.21F / Rclprog2), 0).ToString & "mA"
        radioU1250mA.Text = Math.Round(1250 * (1.21F / Rclprog2), 0).ToString & "mA"
        radioU1000mA.Text = Math.Round(1000 * (1.21F / Rclprog2), 0).ToString & "mA"
        radioU900mA.Text = Math.Round(900 * (1.21F / Rclprog2), 0).ToString & "mA"
        radioU800mA.Text = Math.Round(800 * (1.21F / Rclprog2), 0).ToString & "mA"
        radioU700mA.Text = Math.Round(700 * (1.21F / Rclprog2), 0).ToString & "mA"
        radioU600mA.Text = Math.Round(600 * (1.21F / Rclprog2), 0).ToString & "mA"
        radioU500mA.Text = Math.Round(500 * (1.21F / Rclprog2), 0).ToString & "mA"
        radioU100mA.Text = Math.Round(100 * (1.21F / Rclprog2), 0).ToString & "mA"
        ' The lowest option starts from 2.5 and rounds to one decimal, so it keeps a fractional
        ' digit: with Rclprog2 = 1.21 it reads 2.5mA.
        radioU25mA.Text = Math.Round(2.5 * (1.21F / Rclprog2), 1).ToString & "mA"

        ' The W group repeats the U group's formulas exactly, so both groups show the same
        ' figures; a change to one formula needs the same change in the other.
        radioWCLPROG1.Text = Math.Round(1000 * (1.21F / Rclprog1), 0).ToString & "mA"
        radioW3000mA.Text = Math.Round(3000 * (1.21F / Rclprog2), 0).ToString & "mA"
        radioW2750mA.Text = Math.Round(2750 * (1.21F / Rclprog2), 0).ToString & "mA"
        radioW2500mA.Text = Math.Round(2500 * (1.21F / Rclprog2), 0).ToString & "mA"
        radioW2250mA.Text = Math.Round(2250 * (1.21F / Rclprog2), 0).ToString & "mA"
        radioW2000mA.Text = Math.Round(2000 * (1.21F / Rclprog2), 0).ToString & "mA"
        radioW1750mA.Text = Math.Round(1750 * (1.21F / Rclprog2), 0).ToString & "mA"
        radioW1500mA.Text = Math.Round(1500 * (1.21F / Rclprog2), 0).ToString & "mA"
        radioW1250mA.Text = Math.Round(1250 * (1.21F / Rclprog2), 0).ToString & "mA"
        radioW1000mA.Text = Math.Round(1000 * (1.21F / Rclprog2), 0).ToString & "mA"
        radioW900mA.Text = Math.Round(900 * (1.21F / Rclprog2), 0).ToString & "mA"
        radioW800mA.Text = Math.Round(800 * (1.21F / Rclprog2), 0).ToString & "mA"
        radioW700mA.Text = Math.Round(700 * (1.21F / Rclprog2), 0).ToString & "mA"
        radioW600mA.Text = Math.Round(600 * (1.21F / Rclprog2), 0).ToString & "mA"
        radioW500mA.Text = Math.Round(500 * (1.21F / Rclprog2), 0).ToString & "mA"
        radioW100mA.Text = Math.Round(100 * (1.21F / Rclprog2), 0).ToString & "mA"
        radioW25mA.Text = Math.Round(2.5 * (1.21F / Rclprog2), 1).ToString & "mA"

        ' Full scale is 1.2 / Rprog amps rounded to two places; Rprog = 0.6 gives "100% = 2A".
        Label13.Text = "100% = " & Math.Round(1.2 / Rprog, 2) & "A"
        TextBox2.Text = Rclprog1.ToString
        TextBox3.Text = Rclprog2.ToString
        TextBox4.Text = Rprog.ToString
    End Sub

    ''' <summary>
    ''' Opens the resistor dialog modally and disposes it as soon as ShowDialog returns, as with the
    ''' beta dialog.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim frmmanageResistors As New ManageResistors
        frmmanageResistors.ShowDialog()
        frmmanageResistors.Dispose()
    End Sub

    ''' <summary>
    ''' Runs on FormClosing: saves beta and the three resistor fields, then stops Timer1 and closes
    ''' the device link. The file name is relative, so the file is placed in the process's current
    ''' working directory.
    ''' </summary>
    Public Sub MainForm_UnLoad(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.FormClosing
        Dim data As OBDEREN4155PersistentData = New OBDEREN4155PersistentData()
        Dim stream As Stream = New FileStream("OBDEREN4155Data.dat", FileMode.OpenOrCreate)
        Dim formatter As New Runtime.Serialization.Formatters.Binary.BinaryFormatter()

        'save Beta and resistor values
        data.Beta = beta
        data.RCLPROG1 = Rclprog1
        data.RCLPROG2 = Rclprog2
        data.RPROG = Rprog

        formatter.Serialize(stream, data)
        stream.Close()


        Timer1.Enabled = False 'disable timer
        DC590B.FTDIclose()

    End Sub

End Class
