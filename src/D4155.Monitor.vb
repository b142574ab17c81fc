' Provides a Windows Forms front end for a battery-charger chip whose registers are held as
' two-digit hex text in the textboxSubaddress boxes. On each Timer1 tick, Readall runs, then
' ReadIRQb polls the interrupt line into InterruptFlag, then Updateknobs decodes registers 0 to 6
' into radio buttons, checkboxes, status text and an NTC temperature. In the other direction, the
' click handlers do a read-modify-write on register 0's text box, write the result back as two hex
' digits and then call SendSubaddress0. The text boxes are the state both directions share.
' PreviousChargerStatus holds the charger status steady while an interrupt is pending, and
' TryingToCharge and OTGRequest decide whether the low-battery flag is shown as valid.
Partial Public Class D4155
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Decodes the hex text of each subaddress box into control states, register by register from 0
    ''' to 6 and then register 3 once more. Later blocks read controls that earlier blocks set: the
    ''' NTC block reads the conditioner checkbox, and the TryingToCharge expression reads the power,
    ''' input and current controls. The blocks must therefore stay in this order. The method also
    ''' reads InterruptFlag, which ReadIRQb sets, and updates PreviousChargerStatus.
    ''' </summary>
    Private Sub Updateknobs() 'updates GUI knobs to reflect the IC 
        ' Holds registers 0 to 3 in turn, and from the status step on holds the 3-bit charger
        ' status code rather than a raw register.
        Dim TempByte As Byte
        ' Holds registers 4, 5 and 6, then register 3 again for the low-battery test.
        Dim RegisterByte As Byte
        'Registers are all updated here

        TempByte = Val("&H" & textboxSubaddress0.Text)
        ' Val parses the box as hex and the Double result converts implicitly to Byte, so a value
        ' above FF overflows that conversion. A nonzero masked result counts as True, so the test
        ' works whatever bit DisableUVCLMask occupies.
        If (TempByte And DisableUVCLMask) Then
            checkboxInputUVCL.Checked = True
        Else
            checkboxInputUVCL.Checked = False
        End If

        ' Only the disabled state gets its label and colour here. The enabled wording is chosen
        ' later in the NTC block, which needs register 3.
        If (TempByte And ConditionerMask) Then
            checkboxBatteryConditioner.Checked = True
        Else
            checkboxBatteryConditioner.Checked = False
            checkboxBatteryConditioner.Text = "Battery Conditioner Disabled"
            checkboxBatteryConditioner.BackColor = Color.Yellow
        End If

        ' LockoutID and EnOTGwID form a radio pair, so checking one unchecks the other. A set bit
        ' selects lockout.
        If (TempByte And LockoutIDMask) Then
            radioLockoutID.Checked = True
        Else
            radioEnOTGwID.Checked = True
        End If

        ' The limit field is matched exactly against each code. Case Else falls back to the 100 mA
        ' radio, so one USB limit radio is checked even for a code with no radio of its own.
        Select Case (TempByte And ILIMbitsMask)
            Case ILIMCLPROG1Mask
                radioUCLPROG1.Checked = True
            Case ILIM100mAMask
                radioU100mA.Checked = True
            Case ILIM25mAMask
                radioU25mA.Checked = True
            Case ILIM500mAMask
                radioU500mA.Checked = True
            Case ILIM600mAMask
                radioU600mA.Checked = True
            Case ILIM700mAMask
                radioU700mA.Checked = True
            Case ILIM800mAMask
                radioU800mA.Checked = True
            Case ILIM900mAMask
                radioU900mA.Checked = True
            Case ILIM1000mAMask
                radioU1000mA.Checked = True
            Case ILIM1250mAMask
                radioU1250mA.Checked = True
            Case ILIM1500mAMask
                radioU1500mA.Checked = True
            Case ILIM1750mAMask
                radioU1750mA.Checked = True
            Case ILIM2000mAMask
                radioU2000mA.Checked = True
            Case ILIM2250mAMask
                radioU2250mA.Checked = True
            Case ILIM2500mAMask
                radioU2500mA.Checked = True
            Case ILIM2750mAMask
                radioU2750mA.Checked = True
            Case ILIM3000mAMask
                radioU3000mA.Checked = True
            Case Else
                radioU100mA.Checked = True
        End Select


        TempByte = Val("&H" & textboxSubaddress1.Text)

        ' A set bit makes USB the priority input; a clear bit makes WALL the priority input.
        If (TempByte And PriorityMask) Then
            radioUSBInput.Checked = True
        Else
            radioWALLInput.Checked = True
        End If

        ' The first pattern whose bits are all set wins, so these tests must keep their order. A
        ' value matching none selects radioTimer4.
        If ((TempByte And TimerbitsMask) = TimerbitsMask) Then
            radioTimer2.Checked = True
        ElseIf ((TempByte And Timer8HourMask) = Timer8HourMask) Then
            radioTimer8.Checked = True
        ElseIf ((TempByte And Timer1Hourmask) = Timer1Hourmask) Then
            radioTimer1.Checked = True
        Else
            radioTimer4.Checked = True
        End If

        ' Uses the same exact-match decoding as register 0's limit field, applied to the WALL
        ' limit radios, with the same fallback to 100 mA.
        Select Case (TempByte And ILIMbitsMask)
            Case ILIMCLPROG1Mask
                radioWCLPROG1.Checked = True
            Case ILIM100mAMask
                radioW100mA.Checked = True
            Case ILIM25mAMask
                radioW25mA.Checked = True
            Case ILIM500mAMask
                radioW500mA.Checked = True
            Case ILIM600mAMask
                radioW600mA.Checked = True
            Case ILIM700mAMask
                radioW700mA.Checked = True
            Case ILIM800mAMask
                radioW800mA.Checked = True
            Case ILIM900mAMask
                radioW900mA.Checked = True
            Case ILIM1000mAMask
                radioW1000mA.Checked = True
            Case ILIM1250mAMask
                radioW1250mA.Checked = True
            Case ILIM1500mAMask
                radioW1500mA.Checked = True
            Case ILIM1750mAMask
                radioW1750mA.Checked = True
            Case ILIM2000mAMask
                radioW2000mA.Checked = True
            Case ILIM2250mAMask
                radioW2250mA.Checked = True
            Case ILIM2500mAMask
                radioW2500mA.Checked = True
            Case ILIM2750mAMask
                radioW2750mA.Checked = True
            Case ILIM3000mAMask
                radioW3000mA.Checked = True
            Case Else
                radioW100mA.Checked = True
        End Select


        TempByte = Val("&H" & textboxSubaddress2.Text)
        ' Uses the same first-full-match order as the timer field; no match selects
        ' radioVFLOAT405.
        If ((TempByte And VfloatMask) = VfloatMask) Then
            radioVFLOAT420.Checked = True
        ElseIf ((TempByte And Vfloat410Mask) = Vfloat410Mask) Then
            radioVFLOAT410.Checked = True
        ElseIf ((TempByte And Vfloat415Mask) = Vfloat415Mask) Then
            radioVFLOAT415.Checked = True
        Else
            radioVFLOAT405.Checked = True
        End If


        ' Uses the same first-full-match order again; no match selects radioCXSET10.
        If ((TempByte And CoverXMask) = CoverXMask) Then
            radioCXSET5.Checked = True
        ElseIf ((TempByte And CoverX20Mask) = CoverX20Mask) Then
            radioCXSET20.Checked = True
        ElseIf ((TempByte And CoverX02Mask) = CoverX02Mask) Then
            radioCXSET2.Checked = True
        Else
            radioCXSET10.Checked = True
        End If

        ' Matching the whole ICHARGEMask means every bit of the field is set, and 0 selects
        ' radioIcharge0000. With no Case Else, a value matching none of the listed codes leaves
        ' the earlier selection unchanged.
        Select Case (TempByte And ICHARGEMask)
            Case ICHARGEMask
                radioIcharge100.Checked = True
            Case ICHARGE9375Mask
                radioIcharge9375.Checked = True
            Case ICHARGE8750Mask
                radioIcharge8750.Checked = True
            Case ICHARGE8125Mask
                radioIcharge8125.Checked = True
            Case ICHARGE7500Mask
                radioIcharge7500.Checked = True
            Case ICHARGE6875Mask
                radioIcharge6875.Checked = True
            Case ICHARGE6250Mask
                radioIcharge6250.Checked = True
            Case ICHARGE5625Mask
                radioIcharge5625.Checked = True
            Case ICHARGE5000Mask
                radioIcharge5000.Checked = True
            Case ICHARGE4375Mask
                radioIcharge4375.Checked = True
            Case ICHARGE3750Mask
                radioIcharge3750.Checked = True
            Case ICHARGE3125Mask
                radioIcharge3125.Checked = True
            Case ICHARGE2500Mask
                radioIcharge2500.Checked = True
            Case ICHARGE1875Mask
                radioIcharge1875.Checked = True
            Case ICHARGE1250Mask
                radioIcharge1250.Checked = True
            Case 0
                radioIcharge0000.Checked = True
        End Select


        TempByte = Val("&H" & textboxSubaddress3.Text)
        ' Each register 3 flag is shown three ways at once: checked state, colour and wording.
        If (TempByte And IDDetectMask) = IDDetectMask Then
            checkboxIDDETECT.Checked = True
            checkboxIDDETECT.BackColor = Color.Green
            checkboxIDDETECT.Text = "ID Detect = Enable OTG Boost Regulator"
        Else
            checkboxIDDETECT.Checked = False
            checkboxIDDETECT.BackColor = Color.Yellow
            checkboxIDDETECT.Text = "ID Detect = Do Not Enable OTG Boost Regulator"
        End If

        If (TempByte And EnBoostMask) = EnBoostMask Then
            checkboxENBOOST.Checked = True
            checkboxENBOOST.BackColor = Color.Green
            checkboxENBOOST.Text = "OTG Boost Regulator Enabled"
        Else
            checkboxENBOOST.Checked = False
            checkboxENBOOST.BackColor = Color.Yellow
            checkboxENBOOST.Text = "OTG Boost Regulator Not Enabled"
        End If

        ' Precedence is overtemperature, then cold, then hot, otherwise normal. Only the
        ' overtemperature branch labels the conditioner as actively conditioning; the other three
        ' label it as pending. Each branch rewrites that label only when the conditioner checkbox,
        ' set from register 0 above, is checked.
        If (TempByte And NTCSTATMask) = NTCSTATMask Then
            TextBox10.Text = "Overtemperature"
            CheckBox1.Checked = True
            CheckBox1.BackColor = Color.Red
            CheckBox1.Text = "NTC Temperature Over 60°C"
            If (checkboxBatteryConditioner.Checked = True) Then
                checkboxBatteryConditioner.Text = "Battery Conditioner enabled and conditioning battery" 'The Battery Conditioner is enabled and is conditioning the battery
                checkboxBatteryConditioner.BackColor = Color.Green
            End If
        ElseIf (TempByte And NTCSTATColdMask) = NTCSTATColdMask Then
            TextBox10.Text = "NTC too cold to charge"
            CheckBox1.Checked = False
            CheckBox1.BackColor = Color.Yellow
            CheckBox1.Text = "NTC Temperature Below 0°C"
            If (checkboxBatteryConditioner.Checked = True) Then
                checkboxBatteryConditioner.Text = "Battery Conditioner enabled pending NTC validation" 'BC is enabled but is pending validation of the battery temperature
                checkboxBatteryConditioner.BackColor = Color.LightGreen
            End If
        ElseIf (TempByte And NTCSTATHotMask) = NTCSTATHotMask Then
            TextBox10.Text = "NTC too hot to charge"
            CheckBox1.Checked = False
            CheckBox1.BackColor = Color.Yellow
            CheckBox1.Text = "NTC Temperature Above 40°C"
            If (checkboxBatteryConditioner.Checked = True) Then
                checkboxBatteryConditioner.Text = "Battery Conditioner enabled pending NTC validation" 'BC is enabled but is pending validation of the battery temperature
                checkboxBatteryConditioner.BackColor = Color.LightGreen
            End If
        Else
            TextBox10.Text = "NTC is Normal"
            CheckBox1.Checked = False
            CheckBox1.BackColor = Color.Green
            CheckBox1.Text = "NTC Temperature Between 0°C and 40°C"
            If (checkboxBatteryConditioner.Checked = True) Then
                checkboxBatteryConditioner.Text = "Battery Conditioner enabled pending NTC validation" 'BC is enabled but is pending validation of the battery temperature
                checkboxBatteryConditioner.BackColor = Color.LightGreen
            End If
        End If

        ' Shifting a byte right by 5 leaves only its top three bits, so the code is always 0 to 7.
        ' For example, a masked value of &HA0 gives 5, "NTC Too Hot To Charge".
        TempByte = (TempByte And ChargerStatusMask) >> 5

        ' The value 8 can never equal a 0 to 7 code, so it marks a status not yet recorded, and
        ' the first reading is taken unconditionally. After that, the stored status changes only
        ' when no interrupt is pending, so while InterruptFlag reads "Interrupt Pending" it keeps
        ' the status from before the change.
        If (PreviousChargerStatus = 8) Then
            PreviousChargerStatus = TempByte
        ElseIf (PreviousChargerStatus <> TempByte) And (InterruptFlag.Text <> "Interrupt Pending") Then
            PreviousChargerStatus = TempByte
        End If

        ' TextBox11 shows the held status and TextBox1 below shows the live one. Example: the
        ' status was 2, then becomes 3 while an interrupt is pending. TextBox11 still says
        ' constant current, while TextBox1 says constant voltage with I(BAT) > C/x.
        If (PreviousChargerStatus = 0) Then
            TextBox11.Text = "Charger Off"
        ElseIf (PreviousChargerStatus = 1) Then
            TextBox11.Text = "Low Battery voltage -- trickle charging"
        ElseIf (PreviousChargerStatus = 2) Then
            TextBox11.Text = "Charging battery at Constant Current"
        ElseIf (PreviousChargerStatus = 3) Then
            TextBox11.Text = "Charging battery at Constant Voltage, I(BAT) > C/x"
        ElseIf (PreviousChargerStatus = 4) Then
            TextBox11.Text = "Charging battery at Constant Voltage, I(BAT) < C/x"
        ElseIf (PreviousChargerStatus = 5) Then
            TextBox11.Text = "NTC Too Hot To Charge"
        ElseIf (PreviousChargerStatus = 6) Then
            TextBox11.Text = "NTC Too Cold To Charge"
        ElseIf (PreviousChargerStatus = 7) Then
            TextBox11.Text = "NTC Critically Hot"
        End If


        If (TempByte = 0) Then
            TextBox1.Text = "Charger Off"
        ElseIf (TempByte = 1) Then
            TextBox1.Text = "Low Battery voltage -- trickle charging"
        ElseIf (TempByte = 2) Then
            TextBox1.Text = "Charging battery at Constant Current"
        ElseIf (TempByte = 3) Then
            TextBox1.Text = "Charging battery at Constant Voltage, I(BAT) > C/x"
        ElseIf (TempByte = 4) Then
            TextBox1.Text = "Charging battery at Constant Voltage, I(BAT) < C/x"
        ElseIf (TempByte = 5) Then
            TextBox1.Text = "NTC Too Hot To Charge"
        ElseIf (TempByte = 6) Then
            TextBox1.Text = "NTC Too Cold To Charge"
        ElseIf (TempByte = 7) Then
            TextBox1.Text = "NTC Critically Hot"
        End If

        ' RegisterByte now holds register 4.
        RegisterByte = Val("&H" & textboxSubaddress4.Text)

        ' For these availability flags a set bit is shown green and a clear bit red.
        If (RegisterByte And EXTPWRGDMask) = EXTPWRGDMask Then
            checkboxEXTPWRGD.Checked = True
            checkboxEXTPWRGD.BackColor = Color.Green
            checkboxEXTPWRGD.Text = "External Power Available"
        Else
            checkboxEXTPWRGD.Checked = False
            checkboxEXTPWRGD.BackColor = Color.Red
            checkboxEXTPWRGD.Text = "External Power Not Available"
        End If
        If (RegisterByte And USBSENSGDMask) = USBSENSGDMask Then
            checkboxUSBSENSGD.Checked = True
            checkboxUSBSENSGD.BackColor = Color.Green
            checkboxUSBSENSGD.Text = "USB Input Power Available"
        Else
            checkboxUSBSENSGD.Checked = False
            checkboxUSBSENSGD.BackColor = Color.Red
            checkboxUSBSENSGD.Text = "USB Input Power Not Available"
        End If
        If (RegisterByte And WALLSENSGDMask) = WALLSENSGDMask Then
            checkboxWALLSENSGD.Checked = True
            checkboxWALLSENSGD.BackColor = Color.Green
            checkboxWALLSENSGD.Text = "WALL Power Available"
        Else
            checkboxWALLSENSGD.Checked = False
            checkboxWALLSENSGD.BackColor = Color.Red
            checkboxWALLSENSGD.Text = "WALL Power Not Available"
        End If

        ' For these fault flags the colours are reversed, so a set bit is shown red.
        If (RegisterByte And AtILIMMask) = AtILIMMask Then
            checkboxATILIM.Checked = True
            checkboxATILIM.BackColor = Color.Red
            checkboxATILIM.Text = "Input Current Limit Detected"
        Else
            checkboxATILIM.Checked = False
            checkboxATILIM.BackColor = Color.Green
            checkboxATILIM.Text = "Input Current Limit Not Detected"
        End If
        If (RegisterByte And AtUVCLMask) = AtUVCLMask Then
            checkboxINPUTUVCLACTIVE.Checked = True
            checkboxINPUTUVCLACTIVE.BackColor = Color.Red
            checkboxINPUTUVCLACTIVE.Text = "Input UV Current Limit Detected"
        Else
            checkboxINPUTUVCLACTIVE.Checked = False
            checkboxINPUTUVCLACTIVE.BackColor = Color.Green
            checkboxINPUTUVCLACTIVE.Text = "Input UV Current Limit Not Detected"
        End If
        If (RegisterByte And OVPActiveMask) = OVPActiveMask Then
            checkboxOVPACTIVE.Checked = True
            checkboxOVPACTIVE.BackColor = Color.Red
            checkboxOVPACTIVE.Text = "Input OverVoltage Detected"
        Else
            checkboxOVPACTIVE.Checked = False
            checkboxOVPACTIVE.BackColor = Color.Green
            checkboxOVPACTIVE.Text = "Input OverVoltage Not Detected"
        End If
        ' There are three outcomes. A fault bit gives red. With no fault, register 3 is parsed
        ' again from its box, because TempByte no longer holds it: if the boost enable bit is set
        ' the box shows green, normal operation. Otherwise the box is checked and shown yellow as
        ' "Not On".
        If (RegisterByte And OTGFaultMask) = OTGFaultMask Then
            checkboxOTGFAULT.Checked = True
            checkboxOTGFAULT.BackColor = Color.Red
            checkboxOTGFAULT.Text = "OTG Boost Regulator Fault Detected"
        ElseIf (Val("&H" & textboxSubaddress3.Text) And EnBoostMask) Then
            checkboxOTGFAULT.Checked = False
            checkboxOTGFAULT.BackColor = Color.Green
            checkboxOTGFAULT.Text = "OTG Boost Regulator Operating Normally"
        Else
            checkboxOTGFAULT.Checked = True
            checkboxOTGFAULT.BackColor = Color.Yellow
            checkboxOTGFAULT.Text = "OTG Regulator Not On"
        End If
        If (RegisterByte And BadCellMask) = BadCellMask Then
            checkboxBADCELL.Checked = True
            checkboxBADCELL.BackColor = Color.Red
            checkboxBADCELL.Text = "Bad Battery Cell Detected"
        Else
            checkboxBADCELL.Checked = False
            checkboxBADCELL.BackColor = Color.Green
            checkboxBADCELL.Text = "Bad Battery Cell Not Detected"
        End If


        RegisterByte = Val("&H" & textboxSubaddress5.Text)
        ' Dropping the lowest bit leaves a 7-bit reading from 0 to 127.
        RegisterByte = RegisterByte >> 1
        Dim Temperature As Single
        ' Uses the beta thermistor model. The reading is mapped linearly to a ratio r = Kspan*code
        ' + Koffset, and T = beta / (ln(r/(1-r)) + beta/T0) in kelvin. Worked case: r = 0.5 makes
        ' the log term zero, so T equals T0. The Log argument must be positive, so r must lie
        ' strictly between 0 and 1 for a finite result.
        Temperature = beta / (Math.Log((Kspan * RegisterByte + Koffset) / (1.0F - Kspan * RegisterByte - Koffset)) + beta / T0)
        ' Converts kelvin to Celsius, rounded to one decimal place.
        Temperature = Math.Round(Temperature - 273.15F, 1)
        TextBox9.Text = Temperature.ToString


        RegisterByte = Val("&H" & textboxSubaddress6.Text)

        ' Mirrors each interrupt-unmask bit and the user force-OTG bit of register 6 into its
        ' checkbox.
        If (RegisterByte And ChargerInterruptMask) = ChargerInterruptMask Then
            checkboxUNMASKCHARGER.Checked = True
        Else
            checkboxUNMASKCHARGER.Checked = False
        End If
        If (RegisterByte And FaultsInterruptMask) = FaultsInterruptMask Then
            checkboxUNMASKFAULTS.Checked = True
        Else
            checkboxUNMASKFAULTS.Checked = False
        End If
        If (RegisterByte And ExtpowerInterruptMask) = ExtpowerInterruptMask Then
            checkboxUNMASKEXTPOWER.Checked = True
        Else
            checkboxUNMASKEXTPOWER.Checked = False
        End If
        If (RegisterByte And OTGInterruptMask) = OTGInterruptMask Then
            checkboxUNMASKOTG.Checked = True
        Else
            checkboxUNMASKOTG.Checked = False
        End If
        If (RegisterByte And AtILIMInterruptMask) = AtILIMInterruptMask Then
            checkboxUNMASKATILIM.Checked = True
        Else
            checkboxUNMASKATILIM.Checked = False
        End If
        If (RegisterByte And InputUVCLInterruptMask) = InputUVCLInterruptMask Then
            checkboxUNMASKINPUTUVCL.Checked = True
        Else
            checkboxUNMASKINPUTUVCL.Checked = False
        End If
        If (RegisterByte And ForceOTGBoostMask) = ForceOTGBoostMask Then
            checkboxUSERFORCEOTG.Checked = True
        Else
            checkboxUSERFORCEOTG.Checked = False
        End If

        ' Register 3 is read again because TempByte was shifted down to the status code and
        ' RegisterByte now holds register 6.
        RegisterByte = Val("&H" & textboxSubaddress3.Text)
        ' True when the charge current is not zero, external power is good, and some input can
        ' supply current. An input counts when its sense-good box is checked, its limit is not 25
        ' mA, and it is either the priority input or the priority input is absent. Example: WALL
        ' is priority, only USB is present and the USB limit is 500 mA, so the second term makes
        ' this True.
        TryingToCharge = ((Not radioIcharge0000.Checked) And checkboxEXTPWRGD.Checked And ((checkboxUSBSENSGD.Checked And ((Not radioU25mA.Checked) And radioUSBInput.Checked) Or (checkboxUSBSENSGD.Checked And ((Not radioU25mA.Checked) And (Not checkboxWALLSENSGD.Checked) And radioWALLInput.Checked) Or (checkboxWALLSENSGD.Checked And ((Not radioW25mA.Checked) And radioWALLInput.Checked) Or (checkboxWALLSENSGD.Checked And ((Not radioW25mA.Checked) And (Not checkboxUSBSENSGD.Checked) And radioUSBInput.Checked)))))))
        ' OTG counts as requested when register 6 forces it, or when ID detect is set and lockout
        ' is not selected.
        OTGRequest = checkboxUSERFORCEOTG.Checked Or ((Not radioLockoutID.Checked) And checkboxIDDETECT.Checked)
        ' The low-battery bit is treated as meaningful only while charging or OTG is requested.
        ' Otherwise the box shows yellow "Not Valid" whatever the bit holds.
        If (Not TryingToCharge) And (Not OTGRequest) Then
            checkboxLOWBAT.Checked = True
            checkboxLOWBAT.BackColor = Color.Yellow
            checkboxLOWBAT.Text = "Low Battery Detect Not Valid"
        ElseIf (RegisterByte And LowBatMask) = LowBatMask Then
            checkboxLOWBAT.Checked = True
            checkboxLOWBAT.BackColor = Color.Red
            checkboxLOWBAT.Text = "Low Battery Detected"
        Else
            checkboxLOWBAT.Checked = False
            checkboxLOWBAT.BackColor = Color.Green
            checkboxLOWBAT.Text = "Low Battery Voltage Not Detected"
        End If

    End Sub

    ''' <summary>
    ''' Sends two command strings, receives two characters and parses them as hex, then sends a
    ''' closing command. The result only updates InterruptFlag, which Updateknobs later reads for
    ''' the charger-status hold.
    ''' </summary>
    Private Sub ReadIRQb() 'reads the interrupt register without changing the master index
        DC590B.FTDIsend("MX")
        DC590B.FTDIsend("sSC1Rp")
        DC590B.FTDIreceive(2)
        Dim TempByte As Byte
        ' Only the first two characters of the receive buffer are parsed.
        TempByte = Val("&H" & Strings.Left(DC590B.strReadBuffer, 2))
        DC590B.FTDIsend("MI")
        ' The status bit is read active-low: a clear bit is shown as pending and a set bit as
        ' none.
        If (TempByte And GPIO1StatusMask) = 0 Then
            InterruptFlag.Text = "Interrupt Pending"
            InterruptFlag.BackColor = Color.Red
        Else
            InterruptFlag.Text = "No Interrupt Pending"
            InterruptFlag.BackColor = Color.Green
        End If

    End Sub

    'tests that the DC590B is receiving data, and reports that fact via message boxes.
    Private Sub TestDC590BStatus()

        'no DC590B board can be found
        If DC590B.FTDIreceive(0) = "Read failed" Then
            ' The End after this message terminates the application immediately.
            MsgBox("I/O error: DC590 board not responding", MsgBoxStyle.OkOnly, "Error!")
            End

            'DC590B responds but finds no OBDEREN4155
        ElseIf Strings.Left(DC590B.strReadBuffer, 1) = "X" Then
            ' This case only informs the user; control returns to the caller.
            MsgBox("OBDEREN4155 demo board not found!", , "Error!")

            'DC590B responds but gets no ACK
        ElseIf Strings.Left(DC590B.strReadBuffer, 1) = "N" Then
            ' OK returns to the caller so the user can retry, while Cancel ends the application.
            If MsgBox("OBDEREN4155 demo board did not ACK!" + vbCrLf + "Check device address ad click OK or Cancel to quit", MsgBoxStyle.OkCancel, "Error!") = MsgBoxResult.Cancel Then End
        End If

    End Sub
    ''' <summary>
    ''' ReadIRQb must run before Updateknobs so the charger-status hold uses this tick's interrupt
    ''' state rather than the last one. Updateknobs decodes whatever the subaddress boxes hold at
    ''' that moment.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Readall()
        ReadIRQb()
        Updateknobs()
    End Sub
    ''' <summary>
    ''' Each handler here follows the same steps on register 0: parse the box as hex, change bits,
    ''' write two hex digits back, then call SendSubaddress0. SendSubaddress0 is called only after
    ''' the box holds the new value. Unchecking clears bit 7 alone, since 127 is &amp;H7F.
    ''' </summary>
    Private Sub checkboxInputUVCL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles checkboxInputUVCL.Click
        Dim TempByte As Byte
        TempByte = Val("&H" & textboxSubaddress0.Text)

        If (checkboxInputUVCL.Checked = True) Then
            TempByte = TempByte Or DisableUVCLMask
        Else
            TempByte = TempByte And 127
        End If

        ' Pads values below 16 to two digits, for example 5 becomes "05" while 26 stays "1A".
        If (TempByte < 16) Then
            textboxSubaddress0.Text = "0" & Hex(TempByte)
        Else
            textboxSubaddress0.Text = Hex(TempByte)
        End If
        SendSubaddress0()
    End Sub
    ''' <summary>
    ''' This handler only sets LockoutIDMask. Clearing it is left to radioEnOTGwID_Click, which runs
    ''' when the other radio of the pair is chosen.
    ''' </summary>
    Private Sub radioLockoutID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radioLockoutID.Click
        Dim TempByte As Byte
        TempByte = Val("&H" & textboxSubaddress0.Text)

        If (radioLockoutID.Checked = True) Then
            TempByte = TempByte Or LockoutIDMask
        End If

        If (TempByte < 16) Then
            textboxSubaddress0.Text = "0" & Hex(TempByte)
        Else
            textboxSubaddress0.Text = Hex(TempByte)
        End If
        SendSubaddress0()
    End Sub

    Private Sub radioEnOTGwID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radioEnOTGwID.Click
        Dim TempByte As Byte
        TempByte = Val("&H" & textboxSubaddress0.Text)
        If (radioEnOTGwID.Checked = True) Then
            ' 223 is &HDF, so only bit 5 is cleared and every other bit is kept.
            TempByte = TempByte And 223
        End If

        If (TempByte < 16) Then
            textboxSubaddress0.Text = "0" & Hex(TempByte)
        Else
            textboxSubaddress0.Text = Hex(TempByte)
        End If
        SendSubaddress0()
    End Sub

    ''' <summary>
    ''' The label and colour change at once, and the next tick's Updateknobs replaces them according
    ''' to the NTC state.
    ''' </summary>
    Private Sub checkboxBatteryConditioner_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles checkboxBatteryConditioner.Click
        Dim TempByte As Byte
        TempByte = Val("&H" & textboxSubaddress0.Text)

        If (checkboxBatteryConditioner.Checked = True) Then
            TempByte = TempByte Or ConditionerMask
            checkboxBatteryConditioner.Text = "Battery Conditioner enabled pending NTC validation" 'BC is enabled but is pending validation of the battery temperature
            checkboxBatteryConditioner.BackColor = Color.LightGreen
        Else
            ' 191 is &HBF, so only bit 6 is cleared.
            TempByte = TempByte And 191
            checkboxBatteryConditioner.Text = "Battery Conditioner Disabled"
            checkboxBatteryConditioner.BackColor = Color.Yellow
        End If

        If (TempByte < 16) Then
            textboxSubaddress0.Text = "0" & Hex(TempByte)
        Else
            textboxSubaddress0.Text = Hex(TempByte)
        End If
        SendSubaddress0()
    End Sub

    ''' <summary>
    ''' 224 is &amp;HE0, so the top three bits are kept and the low five are zeroed before the limit
    ''' code is ORed in. For example, &amp;HA3 And &amp;HE0 gives &amp;HA0.
    ''' </summary>
    Private Sub radioU25mA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radioU25mA.Click
        Dim TempByte As Byte

        If (radioU25mA.Checked = True) Then
            ' Val accepts the lowercase &h prefix as well as &H.
            TempByte = Val("&h" & textboxSubaddress0.Text)
            TempByte = TempByte And (224)
            TempByte = TempByte Or ILIM25mAMask
        End If

        If (TempByte < 16) Then
            textboxSubaddress0.Text = "0" & Hex(TempByte)
        Else
            textboxSubaddress0.Text = Hex(TempByte)
        End If
        SendSubaddress0()
    End Sub

    ''' <summary>
    ''' Applies the same clear-and-set on the low five bits as radioU25mA_Click, selecting the
    ''' ILIM100mAMask code.
    ''' </summary>
    Private Sub radioU100mA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radioU100mA.Click
        Dim TempByte As Byte
        If (radioU100mA.Checked = True) Then
            TempByte = Val("&h" & textboxSubaddress0.Text)
            TempByte = TempByte And (224)
            TempByte = TempByte Or ILIM100mAMask
        End If

        If (TempByte < 16) Then
            textboxSubaddress0.Text = "0" & Hex(TempByte)
        Else
            textboxSubaddress0.Text = Hex(TempByte)
        End If
        SendSubaddress0()
    End Sub

    ''' <summary>
    ''' Applies the same clear-and-set on the low five bits, selecting the ILIM500mAMask code.
    ''' </summary>
    Private Sub radioU500mA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radioU500mA.Click
        Dim TempByte As Byte
        If (radioU500mA.Checked = True) Then
            TempByte = Val("&h" & textboxSubaddress0.Text)
            TempByte = TempByte And (224)
            TempByte = TempByte Or ILIM500mAMask
        End If

        If (TempByte < 16) Then
            textboxSubaddress0.Text = "0" & Hex(TempByte)
        Else
            textboxSubaddress0.Text = Hex(TempByte)
        End If
        SendSubaddress0()
    End Sub

    ''' <summary>
    ''' Applies the same clear-and-set on the low five bits, selecting the ILIM600mAMask code.
    ''' </summary>
    Private Sub radioU600mA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radioU600mA.Click
        Dim TempByte As Byte
        If (radioU600mA.Checked = True) Then
            TempByte = Val("&h" & textboxSubaddress0.Text)
            TempByte = TempByte And (224)
            TempByte = TempByte Or ILIM600mAMask
        End If

        If (TempByte < 16) Then
            textboxSubaddress0.Text = "0" & Hex(TempByte)
        Else
            textboxSubaddress0.Text = Hex(TempByte)
        End If
        SendSubaddress0()
    End Sub

    ''' <summary>
    ''' Applies the same clear-and-set on the low five bits, selecting the ILIM700mAMask code.
    ''' </summary>
    Private Sub radioU700mA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radioU700mA.Click
        Dim TempByte As Byte
        If (radioU700mA.Checked = True) Then
            TempByte = Val("&h" & textboxSubaddress0.Text)
            TempByte = TempByte And (224)
            TempByte = TempByte Or ILIM700mAMask
        End If

        If (TempByte < 16) Then
            textboxSubaddress0.Text = "0" & Hex(TempByte)
        Else
            textboxSubaddress0.Text = Hex(TempByte)
        End If
        SendSubaddress0()
    End Sub

    ''' <summary>
    ''' Applies the same clear-and-set on the low five bits, selecting the ILIM800mAMask code.
    ''' </summary>
    Private Sub radioU800mA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radioU800mA.Click
        Dim TempByte As Byte
        If (radioU800mA.Checked = True) Then
            TempByte = Val("&h" & textboxSubaddress0.Text)
            TempByte = TempByte And (224)
            TempByte = TempByte Or ILIM800mAMask
        End If

        If (TempByte < 16) Then
            textboxSubaddress0.Text = "0" & Hex(TempByte)
        Else
            textboxSubaddress0.Text = Hex(TempByte)
        End If
        SendSubaddress0()
    End Sub

    ''' <summary>
    ''' Applies the same clear-and-set on the low five bits, selecting the ILIM900mAMask code.
    ''' </summary>
    Private Sub radioU900mA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radioU900mA.Click
        Dim TempByte As Byte
        If (radioU900mA.Checked = True) Then
            TempByte = Val("&h" & textboxSubaddress0.Text)
            TempByte = TempByte And (224)
            TempByte = TempByte Or ILIM900mAMask
        End If

        If (TempByte < 16) Then
            textboxSubaddress0.Text = "0" & Hex(TempByte)
        Else
            textboxSubaddress0.Text = Hex(TempByte)
        End If
        SendSubaddress0()
    End Sub

    ''' <summary>
    ''' Applies the same clear-and-set on the low five bits, selecting the ILIM1000mAMask code.
    ''' </summary>
    Private Sub radioU1000mA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radioU1000mA.Click
        Dim TempByte As Byte
        If (radioU1000mA.Checked = True) Then
            TempByte = Val("&h" & textboxSubaddress0.Text)
            TempByte = TempByte And (224)
            TempByte = TempByte Or ILIM1000mAMask
        End If

        If (TempByte < 16) Then
            textboxSubaddress0.Text = "0" & Hex(TempByte)
        Else
            textboxSubaddress0.Text = Hex(TempByte)
        End If
        SendSubaddress0()
    End Sub

    ''' <summary>
    ''' Applies the same clear-and-set on the low five bits, selecting the ILIM1250mAMask code.
    ''' </summary>
    Private Sub radioU1250mA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radioU1250mA.Click
        Dim TempByte As Byte
        If (radioU1250mA.Checked = True) Then
            TempByte = Val("&h" & textboxSubaddress0.Text)
            TempByte = TempByte And (224)
            TempByte = TempByte Or ILIM1250mAMask
        End If

        If (TempByte < 16) Then
            textboxSubaddress0.Text = "0" & Hex(TempByte)
        Else
            textboxSubaddress0.Text = Hex(TempByte)
        End If
        SendSubaddress0()
    End Sub

    ''' <summary>
    ''' Applies the same clear-and-set on the low five bits, selecting the ILIM1500mAMask code.
    ''' </summary>
    Private Sub radioU1500mA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radioU1500mA.Click
        Dim TempByte As Byte
        If (radioU1500mA.Checked = True) Then
            TempByte = Val("&h" & textboxSubaddress0.Text)
            TempByte = TempByte And (224)
            TempByte = TempByte Or ILIM1500mAMask
        End If

        If (TempByte < 16) Then
            textboxSubaddress0.Text = "0" & Hex(TempByte)
        Else
            textboxSubaddress0.Text = Hex(TempByte)
        End If
        SendSubaddress0()
    End Sub

    ''' <summary>
    ''' Applies the same clear-and-set on the low five bits, selecting the ILIM1750mAMask code.
    ''' </summary>
    Private Sub radioU1750mA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radioU1750mA.Click
        Dim TempByte As Byte
        If (radioU1750mA.Checked = True) Then
            TempByte = Val("&h" & textboxSubaddress0.Text)
            TempByte = TempByte And (224)
            TempByte = TempByte Or ILIM1750mAMask
        End If

        If (TempByte < 16) Then
            textboxSubaddress0.Text = "0" & Hex(TempByte)
        Else
            textboxSubaddress0.Text = Hex(TempByte)
        End If
        SendSubaddress0()
    End Sub

    ''' <summary>
    ''' Applies the same clear-and-set on the low five bits, selecting the ILIM2000mAMask code. The
    ''' next tick's Updateknobs then reselects the matching radio from the box.
    ''' </summary>
    Private Sub radioU2000mA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radioU2000mA.Click
        Dim TempByte As Byte
        If (radioU2000mA.Checked = True) Then
            TempByte = Val("&h" & textboxSubaddress0.Text)
            TempByte = TempByte And (224)
            TempByte = TempByte Or ILIM2000mAMask
        End If

        If (TempByte < 16) Then
            textboxSubaddress0.Text = "0" & Hex(TempByte)
        Else
            textboxSubaddress0.Text = Hex(TempByte)
        End If
        SendSubaddress0()
    End Sub

    ''' <summary>
    ''' Applies the same clear-and-set on the low five bits, selecting the ILIM2250mAMask code, and
    ''' is followed by the same two-digit write-back and send.
    ''' </summary>
    Private Sub radioU2250mA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radioU2250mA.Click
        Dim TempByte As Byte
        If (radioU2250mA.Checked = True) Then
            TempByte = Val("&h" & textboxSubaddress0.Text)
            TempByte = TempByte And (224)
            TempByte = TempByte Or ILIM2250mAMask
        End If

        If (TempByte < 16) Then
            textboxSubaddress0.Text = "0" & Hex(TempByte)
        Else
            textboxSubaddress0.Text = Hex(TempByte)
        End If
        SendSubaddress0()
    End Sub

End Class
