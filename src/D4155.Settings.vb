Option Explicit On

Partial Public Class D4155
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every handler here does the same read-modify-write: parse the register's hex text box, clear
    ''' only the bit field this option owns, set that field's code, write the byte back as two hex
    ''' digits and send the register. Bits outside the field keep whatever the text box held, so the
    ''' text box is the only record of the register's other settings.
    ''' </summary>
    Private Sub radioU2500mA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radioU2500mA.Click
        ' value_to_send has no initializer, so it is 0 whenever the checked branch is skipped. In
        ' that case the formatting below writes "00" into the box and SendSubaddress0 still runs.
        ' The same holds in every handler below, because each declares its byte the same way and
        ' guards its parse the same way.
        Dim value_to_send As Byte

        ' The guard reads Checked on the button that raised Click, and the box is parsed only
        ' inside this branch, so the parse and the bit change happen together or not at all.
        If radioU2500mA.Checked = True Then
            ' Val stops at the first character that is not a hex digit, so empty or non-hex text
            ' reads as 0 and every other field goes out as 0. A parsed value outside 0 to 255 does
            ' not fit a Byte, and the conversion throws OverflowException.
            value_to_send = Val("&h" & textboxSubaddress0.Text)
            ' E0 keeps bits 7 to 5 and clears the five-bit current-limit field in bits 4 to 0.
            ' Example: "E5" And E0 gives E0, then Or 0C gives EC.
            value_to_send = value_to_send And &HE0
            ' This constant must set no bit above bit 4. The E0 mask has just kept bits 7 to 5,
            ' and any bit the Or adds there would overwrite them, since Or can set bits but never
            ' clear them.
            value_to_send = value_to_send Or ILIM2500mAMask
        End If

        ' Hex gives no leading zero, so Hex(12) is "C"; the pad keeps two digits and shows "0C".
        If value_to_send < 16 Then
            ' After this write the box holds the whole new byte. That text is the starting value
            ' the next register-0 handler parses, so successive clicks build up the register one
            ' field at a time.
            textboxSubaddress0.Text = "0" & Hex(value_to_send)
        Else
            ' A Byte never exceeds FF, so Hex returns one or two digits, and either branch leaves
            ' exactly two uppercase characters in the box.
            textboxSubaddress0.Text = Hex(value_to_send)
        End If
        ' The send comes after the write-back, so the box already shows the new byte when it runs.
        ' If the parse above throws, the box keeps its old text and this call is never reached.
        SendSubaddress0()
    End Sub

    ''' <summary>
    ''' Same read-modify-write on register 0 as radioU2500mA_Click; only the constant written into
    ''' bits 4 to 0 differs.
    ''' </summary>
    Private Sub radioU2750mA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radioU2750mA.Click
        Dim value_to_send As Byte

        If radioU2750mA.Checked = True Then
            ' The prefix is added here, so the box must hold bare hex digits. Text that already
            ' begins with &H reads as "&h&H..." and parses as 0. Lowercase digits parse as well,
            ' and Hex writes them back in uppercase.
            value_to_send = Val("&h" & textboxSubaddress0.Text)
            ' Code 0D in bits 4 to 0; bits 7 to 5 are unchanged.
            value_to_send = value_to_send And &HE0
            ' Example with box "1D": And E0 gives 00, so the byte sent is this constant alone and
            ' bits 7 to 5 go out clear.
            value_to_send = value_to_send Or ILIM2750mAMask
        End If

        If value_to_send < 16 Then
            textboxSubaddress0.Text = "0" & Hex(value_to_send)
        Else
            textboxSubaddress0.Text = Hex(value_to_send)
        End If
        ' The full byte is sent, not just the field, so bits 7 to 5 reach the register exactly as
        ' the box held them.
        SendSubaddress0()
    End Sub

    ''' <summary>
    ''' The same steps appear in every sibling handler, so a change to the pattern must be made in
    ''' each of them.
    ''' </summary>
    Private Sub radioU3000mA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radioU3000mA.Click
        Dim value_to_send As Byte

        If radioU3000mA.Checked = True Then
            value_to_send = Val("&h" & textboxSubaddress0.Text)
            ' Code 0E in bits 4 to 0; bits 7 to 5 are unchanged.
            value_to_send = value_to_send And &HE0
            ' Switching between USB limits touches only bits 4 to 0. Example with box "AD": And E0
            ' gives A0, and the Or puts this option's code into the cleared field while the A0
            ' above it stays.
            value_to_send = value_to_send Or ILIM3000mAMask
        End If

        If value_to_send < 16 Then
            textboxSubaddress0.Text = "0" & Hex(value_to_send)
        Else
            textboxSubaddress0.Text = Hex(value_to_send)
        End If
        SendSubaddress0()
    End Sub

    ''' <summary>
    ''' This register-0 option uses a code that fills the entire five-bit field; its steps match the
    ''' fixed USB limits above.
    ''' </summary>
    Private Sub radioUCLPROG1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radioUCLPROG1.Click
        Dim value_to_send As Byte

        If radioUCLPROG1.Checked = True Then
            value_to_send = Val("&h" & textboxSubaddress0.Text)
            ' Code 1F sets every bit of the five-bit field. Example: E5 gives FF.
            value_to_send = value_to_send And &HE0
            ' The mask has already cleared bits 4 to 0, so the result no longer depends on which
            ' USB limit was chosen before this one.
            value_to_send = value_to_send Or ILIMCLPROG1Mask
        End If

        ' With any of bits 7 to 5 set, the value is at least 20. So in the handlers that mask with
        ' E0, the zero pad is taken only when those three bits are all clear.
        If value_to_send < 16 Then
            textboxSubaddress0.Text = "0" & Hex(value_to_send)
        Else
            textboxSubaddress0.Text = Hex(value_to_send)
        End If
        SendSubaddress0()
    End Sub

    ''' <summary>
    ''' Register 1 lives in textboxSubaddress1. The input, timer and wall-limit handlers all read
    ''' and rewrite that one box, so each sees the fields the others last wrote there.
    ''' </summary>
    Private Sub radioUSBInput_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radioUSBInput.Click
        Dim value_to_send As Byte

        If radioUSBInput.Checked = True Then
            ' Bit 7 of register 1 selects the input: it is set here and cleared by radioWALLInput.
            ' The timer and wall-limit bits pass through unchanged. Example: 25 Or 80 gives A5.
            value_to_send = Val("&H" & textboxSubaddress1.Text)
            ' No mask runs first because this option only sets its bit. Clicking it twice sends
            ' the same byte both times.
            value_to_send = value_to_send Or PriorityMask
        End If

        If value_to_send < 16 Then
            textboxSubaddress1.Text = "0" & Hex(value_to_send)
        Else
            textboxSubaddress1.Text = Hex(value_to_send)
        End If
        SendSubaddress1()
    End Sub

    ''' <summary>
    ''' Counterpart of radioUSBInput_Click: between them they move bit 7 between set and clear, and
    ''' they pass bits 6 to 0 through as parsed.
    ''' </summary>
    Private Sub radioWALLInput_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radioWALLInput.Click
        Dim value_to_send As Byte

        If radioWALLInput.Checked = True Then
            ' This prefix is uppercase, while the register-0 and wall-limit handlers use "&h". Val
            ' accepts either case, so both forms parse the same text the same way.
            value_to_send = Val("&H" & textboxSubaddress1.Text)
            ' 7F clears only bit 7 and keeps the timer and current-limit bits. Example: A5 gives
            ' 25.
            value_to_send = value_to_send And &H7F
        End If

        ' Clearing bit 7 leaves a value under 16 only when bits 6 to 4 are also clear. For
        ' example, "8A" becomes 0A and is written back as "0A" through the pad.
        If value_to_send < 16 Then
            textboxSubaddress1.Text = "0" & Hex(value_to_send)
        Else
            textboxSubaddress1.Text = Hex(value_to_send)
        End If
        SendSubaddress1()
    End Sub

    ''' <summary>
    ''' Timer handlers write bits 6 and 5 of register 1. They must keep bit 7, because input
    ''' selection lives in the same byte, so a timer change must not disturb it.
    ''' </summary>
    Private Sub radioTimer8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radioTimer8.Click
        Dim value_to_send As Byte

        If radioTimer8.Checked = True Then
            value_to_send = Val("&H" & textboxSubaddress1.Text)
            ' Bits 6 and 5 hold the timer code. 9F clears just those two and keeps bit 7 and the
            ' low five bits. Codes: Timer4 is 00, Timer8 is 01 (20), Timer1 is 10 (40), Timer2 is
            ' 11 (60). Example: E5 And 9F gives 85, then Or 20 gives A5.
            value_to_send = value_to_send And &H9F
            ' The constant must stay within bits 6 and 5. Any other bit would change the input bit
            ' or the wall limit that the 9F mask kept.
            value_to_send = value_to_send Or Timer8HourMask
        End If

        If value_to_send < 16 Then
            textboxSubaddress1.Text = "0" & Hex(value_to_send)
        Else
            textboxSubaddress1.Text = Hex(value_to_send)
        End If
        SendSubaddress1()
    End Sub

    ''' <summary>
    ''' This option selects the timer code with both field bits clear, so the handler only removes
    ''' bits and never adds any.
    ''' </summary>
    Private Sub radioTimer4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radioTimer4.Click
        Dim value_to_send As Byte

        If radioTimer4.Checked = True Then
            value_to_send = Val("&H" & textboxSubaddress1.Text)
            ' Code 00, so clearing the field is the whole change.
            value_to_send = value_to_send And &H9F
        End If

        ' Example: "65" And 9F gives 05, which is below 16 and goes back as "05".
        If value_to_send < 16 Then
            textboxSubaddress1.Text = "0" & Hex(value_to_send)
        Else
            textboxSubaddress1.Text = Hex(value_to_send)
        End If
        SendSubaddress1()
    End Sub

    Private Sub radioTimer2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radioTimer2.Click
        Dim value_to_send As Byte

        If radioTimer2.Checked = True Then
            value_to_send = Val("&H" & textboxSubaddress1.Text)
            ' Code 60 sets both timer bits, so no mask is needed first. Or alone gives the same
            ' result as And 9F followed by Or 60.
            value_to_send = value_to_send Or TimerbitsMask
        End If

        ' Or with the same constant is idempotent, so clicking this button again writes back and
        ' sends an unchanged byte.
        If value_to_send < 16 Then
            textboxSubaddress1.Text = "0" & Hex(value_to_send)
        Else
            textboxSubaddress1.Text = Hex(value_to_send)
        End If
        SendSubaddress1()
    End Sub

    ''' <summary>
    ''' This handler keeps the 9F mask, unlike radioTimer2_Click, because its code leaves bit 5
    ''' clear. An Or alone could not remove a bit 5 left by another timer choice.
    ''' </summary>
    Private Sub radioTimer1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radioTimer1.Click
        Dim value_to_send As Byte

        If radioTimer1.Checked = True Then
            value_to_send = Val("&H" & textboxSubaddress1.Text)
            ' Example: "A5" from Timer8 And 9F gives 85, so the old bit 5 is gone before bit 6 is
            ' added.
            value_to_send = value_to_send And &H9F
            ' Code 40 sets bit 6 and leaves bit 5 clear after the mask.
            value_to_send = value_to_send Or Timer1Hourmask
        End If

        If value_to_send < 16 Then
            textboxSubaddress1.Text = "0" & Hex(value_to_send)
        Else
            textboxSubaddress1.Text = Hex(value_to_send)
        End If
        SendSubaddress1()
    End Sub

    ''' <summary>
    ''' Every wall-limit handler clears bits 4 to 0 with E0 before adding its code, so changing the
    ''' limit never disturbs the input bit or the timer field.
    ''' </summary>
    Private Sub radioW25mA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radioW25mA.Click
        Dim value_to_send As Byte

        If radioW25mA.Checked = True Then
            value_to_send = Val("&h" & textboxSubaddress1.Text)
            ' The wall current limit shares register 1 with the input and timer bits. E0 keeps
            ' bits 7 to 5 and replaces bits 4 to 0. Code 0F here lies outside the 00 to 0E run
            ' used by 100 to 3000 mA.
            value_to_send = value_to_send And &HE0
            ' Example with box "A5": And E0 gives A0, keeping bit 7 and the timer code, and the
            ' constant then fills the cleared field.
            value_to_send = value_to_send Or ILIM25mAMask
        End If

        If value_to_send < 16 Then
            textboxSubaddress1.Text = "0" & Hex(value_to_send)
        Else
            textboxSubaddress1.Text = Hex(value_to_send)
        End If
        SendSubaddress1()
    End Sub

    ''' <summary>
    ''' The code for this option adds no bits, so the E0 mask alone performs the change.
    ''' </summary>
    Private Sub radioW100mA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radioW100mA.Click
        Dim value_to_send As Byte

        If radioW100mA.Checked = True Then
            value_to_send = Val("&h" & textboxSubaddress1.Text)
            ' Example: "6F" And E0 gives 60, which is then written back and sent as "60".
            value_to_send = value_to_send And &HE0
            ' Or 0 changes nothing; the mask alone sets code 00.
            value_to_send = value_to_send Or ILIM100mAMask
        End If

        ' A box with bits 7 to 5 clear comes back as "00" here, through the pad.
        If value_to_send < 16 Then
            textboxSubaddress1.Text = "0" & Hex(value_to_send)
        Else
            textboxSubaddress1.Text = Hex(value_to_send)
        End If
        SendSubaddress1()
    End Sub

    Private Sub radioW500mA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radioW500mA.Click
        Dim value_to_send As Byte

        If radioW500mA.Checked = True Then
            value_to_send = Val("&h" & textboxSubaddress1.Text)
            ' Example: "2E" And E0 gives 20, and with code 01 the byte becomes 21.
            value_to_send = value_to_send And &HE0
            ' Codes step by one, from 00 at 100 mA to 0E at 3000 mA; this option is 01.
            value_to_send = value_to_send Or ILIM500mAMask
        End If

        If value_to_send < 16 Then
            textboxSubaddress1.Text = "0" & Hex(value_to_send)
        Else
            textboxSubaddress1.Text = Hex(value_to_send)
        End If
        SendSubaddress1()
    End Sub

    Private Sub radioW600mA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radioW600mA.Click
        Dim value_to_send As Byte

        If radioW600mA.Checked = True Then
            value_to_send = Val("&h" & textboxSubaddress1.Text)
            value_to_send = value_to_send And &HE0
            ' Or cannot carry between bits, so a constant confined to bits 4 to 0 leaves bit 5 and
            ' above exactly as the mask left them.
            value_to_send = value_to_send Or ILIM600mAMask
        End If

        If value_to_send < 16 Then
            textboxSubaddress1.Text = "0" & Hex(value_to_send)
        Else
            textboxSubaddress1.Text = Hex(value_to_send)
        End If
        SendSubaddress1()
    End Sub

    Private Sub radioW700mA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radioW700mA.Click
        Dim value_to_send As Byte

        If radioW700mA.Checked = True Then
            value_to_send = Val("&h" & textboxSubaddress1.Text)
            value_to_send = value_to_send And &HE0
            value_to_send = value_to_send Or ILIM700mAMask
        End If

        If value_to_send < 16 Then
            textboxSubaddress1.Text = "0" & Hex(value_to_send)
        Else
            textboxSubaddress1.Text = Hex(value_to_send)
        End If
        ' Like every wall-limit handler, this one ends with SendSubaddress1, the same call the
        ' input and timer handlers make for register 1.
        SendSubaddress1()
    End Sub

    ''' <summary>
    ''' The wall-limit handlers from here to radioW3000mA_Click have identical bodies. Only the
    ''' button in the guard, the Handles clause and the constant differ, and all three must name the
    ''' same option.
    ''' </summary>
    Private Sub radioW800mA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radioW800mA.Click
        Dim value_to_send As Byte

        If radioW800mA.Checked = True Then
            value_to_send = Val("&h" & textboxSubaddress1.Text)
            value_to_send = value_to_send And &HE0
            value_to_send = value_to_send Or ILIM800mAMask
        End If

        If value_to_send < 16 Then
            textboxSubaddress1.Text = "0" & Hex(value_to_send)
        Else
            textboxSubaddress1.Text = Hex(value_to_send)
        End If
        SendSubaddress1()
    End Sub

    Private Sub radioW900mA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radioW900mA.Click
        Dim value_to_send As Byte

        If radioW900mA.Checked = True Then
            value_to_send = Val("&h" & textboxSubaddress1.Text)
            value_to_send = value_to_send And &HE0
            ' Example: "E0" And E0 stays E0, so a box whose limit field is already clear only
            ' gains the constant's bits.
            value_to_send = value_to_send Or ILIM900mAMask
        End If

        If value_to_send < 16 Then
            textboxSubaddress1.Text = "0" & Hex(value_to_send)
        Else
            textboxSubaddress1.Text = Hex(value_to_send)
        End If
        SendSubaddress1()
    End Sub

    Private Sub radioW1000mA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radioW1000mA.Click
        Dim value_to_send As Byte

        If radioW1000mA.Checked = True Then
            value_to_send = Val("&h" & textboxSubaddress1.Text)
            value_to_send = value_to_send And &HE0
            ' Or keeps every bit already set in its input, which is why the mask must run first.
            ' Without it, bits of the previous limit code would stay mixed with this one.
            value_to_send = value_to_send Or ILIM1000mAMask
        End If

        If value_to_send < 16 Then
            textboxSubaddress1.Text = "0" & Hex(value_to_send)
        Else
            textboxSubaddress1.Text = Hex(value_to_send)
        End If
        SendSubaddress1()
    End Sub

    Private Sub radioW1250mA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radioW1250mA.Click
        Dim value_to_send As Byte

        If radioW1250mA.Checked = True Then
            ' Val returns a Double, and the assignment converts it to Byte. Hex digits always give
            ' a whole number, so only the range of the parsed value can make the conversion fail.
            value_to_send = Val("&h" & textboxSubaddress1.Text)
            value_to_send = value_to_send And &HE0
            value_to_send = value_to_send Or ILIM1250mAMask
        End If

        If value_to_send < 16 Then
            textboxSubaddress1.Text = "0" & Hex(value_to_send)
        Else
            textboxSubaddress1.Text = Hex(value_to_send)
        End If
        SendSubaddress1()
    End Sub

    Private Sub radioW1500mA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radioW1500mA.Click
        Dim value_to_send As Byte

        If radioW1500mA.Checked = True Then
            value_to_send = Val("&h" & textboxSubaddress1.Text)
            value_to_send = value_to_send And &HE0
            value_to_send = value_to_send Or ILIM1500mAMask
        End If

        If value_to_send < 16 Then
            textboxSubaddress1.Text = "0" & Hex(value_to_send)
        Else
            textboxSubaddress1.Text = Hex(value_to_send)
        End If
        SendSubaddress1()
    End Sub

    Private Sub radioW1750mA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radioW1750mA.Click
        Dim value_to_send As Byte

        If radioW1750mA.Checked = True Then
            value_to_send = Val("&h" & textboxSubaddress1.Text)
            value_to_send = value_to_send And &HE0
            ' Example: a box of "85", with the input bit set and timer code 00, keeps 80 after the
            ' mask, and the sent byte is 80 plus this option's code.
            value_to_send = value_to_send Or ILIM1750mAMask
        End If

        If value_to_send < 16 Then
            textboxSubaddress1.Text = "0" & Hex(value_to_send)
        Else
            textboxSubaddress1.Text = Hex(value_to_send)
        End If
        SendSubaddress1()
    End Sub

    Private Sub radioW2000mA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radioW2000mA.Click
        Dim value_to_send As Byte

        If radioW2000mA.Checked = True Then
            value_to_send = Val("&h" & textboxSubaddress1.Text)
            ' Example: a box of "1" parses as 01, and the mask clears it to 00, so only the
            ' constant reaches the box and the send.
            value_to_send = value_to_send And &HE0
            value_to_send = value_to_send Or ILIM2000mAMask
        End If

        If value_to_send < 16 Then
            textboxSubaddress1.Text = "0" & Hex(value_to_send)
        Else
            textboxSubaddress1.Text = Hex(value_to_send)
        End If
        SendSubaddress1()
    End Sub

    Private Sub radioW2250mA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radioW2250mA.Click
        Dim value_to_send As Byte

        If radioW2250mA.Checked = True Then
            value_to_send = Val("&h" & textboxSubaddress1.Text)
            value_to_send = value_to_send And &HE0
            value_to_send = value_to_send Or ILIM2250mAMask
        End If

        If value_to_send < 16 Then
            textboxSubaddress1.Text = "0" & Hex(value_to_send)
        Else
            textboxSubaddress1.Text = Hex(value_to_send)
        End If
        SendSubaddress1()
    End Sub

    Private Sub radioW2500mA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radioW2500mA.Click
        Dim value_to_send As Byte

        If radioW2500mA.Checked = True Then
            value_to_send = Val("&h" & textboxSubaddress1.Text)
            value_to_send = value_to_send And &HE0
            ' These are the same codes (0C, 0D, 0E) as the USB limits in register 0.
            value_to_send = value_to_send Or ILIM2500mAMask
        End If

        If value_to_send < 16 Then
            textboxSubaddress1.Text = "0" & Hex(value_to_send)
        Else
            textboxSubaddress1.Text = Hex(value_to_send)
        End If
        SendSubaddress1()
    End Sub

    Private Sub radioW2750mA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radioW2750mA.Click
        Dim value_to_send As Byte

        If radioW2750mA.Checked = True Then
            value_to_send = Val("&h" & textboxSubaddress1.Text)
            value_to_send = value_to_send And &HE0
            ' This handler uses the same constant as radioU2750mA_Click. There it fills bits 4 to
            ' 0 of register 0; here it fills those of register 1, under the same E0 mask.
            value_to_send = value_to_send Or ILIM2750mAMask
        End If

        If value_to_send < 16 Then
            textboxSubaddress1.Text = "0" & Hex(value_to_send)
        Else
            textboxSubaddress1.Text = Hex(value_to_send)
        End If
        SendSubaddress1()
    End Sub

    Private Sub radioW3000mA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radioW3000mA.Click
        Dim value_to_send As Byte

        If radioW3000mA.Checked = True Then
            value_to_send = Val("&h" & textboxSubaddress1.Text)
            value_to_send = value_to_send And &HE0
            value_to_send = value_to_send Or ILIM3000mAMask
        End If

        If value_to_send < 16 Then
            textboxSubaddress1.Text = "0" & Hex(value_to_send)
        Else
            textboxSubaddress1.Text = Hex(value_to_send)
        End If
        SendSubaddress1()
    End Sub

    Private Sub radioWCLPROG1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radioWCLPROG1.Click
        Dim value_to_send As Byte

        If radioWCLPROG1.Checked = True Then
            value_to_send = Val("&h" & textboxSubaddress1.Text)
            value_to_send = value_to_send And &HE0
            ' As in register 0, code 1F fills the whole five-bit field.
            value_to_send = value_to_send Or ILIMCLPROG1Mask
        End If

        If value_to_send < 16 Then
            textboxSubaddress1.Text = "0" & Hex(value_to_send)
        Else
            textboxSubaddress1.Text = Hex(value_to_send)
        End If
        SendSubaddress1()
    End Sub

    ''' <summary>
    ''' Register 2 lives in textboxSubaddress2, and every handler from here on ends with
    ''' SendSubaddress2. Charge current, float voltage and CXSET share that one byte.
    ''' </summary>
    Private Sub radioIcharge100_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radioIcharge100.Click
        Dim value_to_send As Byte

        If radioIcharge100.Checked = True Then
            value_to_send = Val("&H" & textboxSubaddress2.Text)
            ' Bits 7 to 4 hold the charge-current code. F0 sets all four bits, so no mask is
            ' needed, and bits 3 to 0 (float voltage and CXSET) pass through. Example: 25 becomes
            ' F5.
            value_to_send = value_to_send Or ICHARGEMask
        End If

        ' Once bits 7 to 4 are set, the value is at least F0, so the pad branch is never taken for
        ' this option.
        If value_to_send < 16 Then
            textboxSubaddress2.Text = "0" & Hex(value_to_send)
        Else
            textboxSubaddress2.Text = Hex(value_to_send)
        End If
        SendSubaddress2()
    End Sub

    Private Sub radioIcharge9375_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radioIcharge9375.Click
        Dim value_to_send As Byte

        If radioIcharge9375.Checked = True Then
            value_to_send = Val("&H" & textboxSubaddress2.Text)
            ' 0F keeps float voltage and CXSET in bits 3 to 0, and the code goes in the upper
            ' nibble. Codes step down by 10, from E0 here to 10 for radioIcharge1250 and 00 for
            ' radioIcharge0000. Example: 3A And 0F gives 0A, then Or E0 gives EA.
            value_to_send = value_to_send And &HF
            ' Example: "F5" And 0F gives 05. The code then fills only bits 7 to 4, so bits 3 to 0
            ' reach the send unchanged.
            value_to_send = value_to_send Or ICHARGE9375Mask
        End If

        If value_to_send < 16 Then
            textboxSubaddress2.Text = "0" & Hex(value_to_send)
        Else
            textboxSubaddress2.Text = Hex(value_to_send)
        End If
        SendSubaddress2()
    End Sub

    ''' <summary>
    ''' Same steps as radioIcharge9375_Click with the next lower code; the 0F mask makes the result
    ''' independent of the previous charge selection.
    ''' </summary>
    Private Sub radioIcharge8750_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radioIcharge8750.Click
        Dim value_to_send As Byte

        If radioIcharge8750.Checked = True Then
            value_to_send = Val("&H" & textboxSubaddress2.Text)
            value_to_send = value_to_send And &HF
            value_to_send = value_to_send Or ICHARGE8750Mask
        End If

        If value_to_send < 16 Then
            textboxSubaddress2.Text = "0" & Hex(value_to_send)
        Else
            textboxSubaddress2.Text = Hex(value_to_send)
        End If
        SendSubaddress2()
    End Sub

    Private Sub radioIcharge8125_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radioIcharge8125.Click
        Dim value_to_send As Byte

        If radioIcharge8125.Checked = True Then
            value_to_send = Val("&H" & textboxSubaddress2.Text)
            ' Example with box "00": the mask keeps 00, so the byte sent is this handler's
            ' constant alone, with float voltage and CXSET both at code 00.
            value_to_send = value_to_send And &HF
            value_to_send = value_to_send Or ICHARGE8125Mask
        End If

        If value_to_send < 16 Then
            textboxSubaddress2.Text = "0" & Hex(value_to_send)
        Else
            textboxSubaddress2.Text = Hex(value_to_send)
        End If
        SendSubaddress2()
    End Sub

    Private Sub radioIcharge7500_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radioIcharge7500.Click
        Dim value_to_send As Byte

        If radioIcharge7500.Checked = True Then
            value_to_send = Val("&H" & textboxSubaddress2.Text)
            value_to_send = value_to_send And &HF
            ' The constant must have a zero low nibble, since any bit it set in 3 to 0 would alter
            ' float voltage or CXSET, which the 0F mask kept.
            value_to_send = value_to_send Or ICHARGE7500Mask
        End If

        If value_to_send < 16 Then
            textboxSubaddress2.Text = "0" & Hex(value_to_send)
        Else
            textboxSubaddress2.Text = Hex(value_to_send)
        End If
        SendSubaddress2()
    End Sub

    Private Sub radioIcharge6875_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radioIcharge6875.Click
        Dim value_to_send As Byte

        If radioIcharge6875.Checked = True Then
            ' An empty box parses as 0, so float voltage and CXSET go out as code 00 along with
            ' the new charge code.
            value_to_send = Val("&H" & textboxSubaddress2.Text)
            value_to_send = value_to_send And &HF
            value_to_send = value_to_send Or ICHARGE6875Mask
        End If

        If value_to_send < 16 Then
            textboxSubaddress2.Text = "0" & Hex(value_to_send)
        Else
            textboxSubaddress2.Text = Hex(value_to_send)
        End If
        SendSubaddress2()
    End Sub

    Private Sub radioIcharge6250_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radioIcharge6250.Click
        Dim value_to_send As Byte

        If radioIcharge6250.Checked = True Then
            value_to_send = Val("&H" & textboxSubaddress2.Text)
            value_to_send = value_to_send And &HF
            value_to_send = value_to_send Or ICHARGE6250Mask
        End If

        ' Every charge code other than 00 is 10 or more, so the value is at least 16 and the
        ' unpadded branch writes it.
        If value_to_send < 16 Then
            textboxSubaddress2.Text = "0" & Hex(value_to_send)
        Else
            textboxSubaddress2.Text = Hex(value_to_send)
        End If
        SendSubaddress2()
    End Sub

    Private Sub radioIcharge5625_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radioIcharge5625.Click
        Dim value_to_send As Byte

        If radioIcharge5625.Checked = True Then
            value_to_send = Val("&H" & textboxSubaddress2.Text)
            value_to_send = value_to_send And &HF
            ' Example: "0B" And 0F stays 0B, and the code is Or'd into the empty upper nibble.
            value_to_send = value_to_send Or ICHARGE5625Mask
        End If

        If value_to_send < 16 Then
            textboxSubaddress2.Text = "0" & Hex(value_to_send)
        Else
            textboxSubaddress2.Text = Hex(value_to_send)
        End If
        SendSubaddress2()
    End Sub

    Private Sub radioIcharge5000_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radioIcharge5000.Click
        Dim value_to_send As Byte

        If radioIcharge5000.Checked = True Then
            value_to_send = Val("&H" & textboxSubaddress2.Text)
            value_to_send = value_to_send And &HF
            ' Example with box "7F": And 0F gives 0F, and the Or then supplies a top nibble from
            ' this option's code, not the old 7.
            value_to_send = value_to_send Or ICHARGE5000Mask
        End If

        If value_to_send < 16 Then
            textboxSubaddress2.Text = "0" & Hex(value_to_send)
        Else
            textboxSubaddress2.Text = Hex(value_to_send)
        End If
        SendSubaddress2()
    End Sub

    Private Sub radioIcharge4375_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radioIcharge4375.Click
        Dim value_to_send As Byte

        If radioIcharge4375.Checked = True Then
            value_to_send = Val("&H" & textboxSubaddress2.Text)
            value_to_send = value_to_send And &HF
            value_to_send = value_to_send Or ICHARGE4375Mask
        End If

        If value_to_send < 16 Then
            textboxSubaddress2.Text = "0" & Hex(value_to_send)
        Else
            textboxSubaddress2.Text = Hex(value_to_send)
        End If
        SendSubaddress2()
    End Sub

    Private Sub radioIcharge3750_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radioIcharge3750.Click
        Dim value_to_send As Byte

        If radioIcharge3750.Checked = True Then
            value_to_send = Val("&H" & textboxSubaddress2.Text)
            value_to_send = value_to_send And &HF
            value_to_send = value_to_send Or ICHARGE3750Mask
        End If

        If value_to_send < 16 Then
            textboxSubaddress2.Text = "0" & Hex(value_to_send)
        Else
            textboxSubaddress2.Text = Hex(value_to_send)
        End If
        SendSubaddress2()
    End Sub

    Private Sub radioIcharge3125_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radioIcharge3125.Click
        Dim value_to_send As Byte

        If radioIcharge3125.Checked = True Then
            value_to_send = Val("&H" & textboxSubaddress2.Text)
            value_to_send = value_to_send And &HF
            ' The charge handlers differ only in the button and the constant, so each option's
            ' code must sit in bits 7 to 4 and rely on the same 0F mask.
            value_to_send = value_to_send Or ICHARGE3125Mask
        End If

        If value_to_send < 16 Then
            textboxSubaddress2.Text = "0" & Hex(value_to_send)
        Else
            textboxSubaddress2.Text = Hex(value_to_send)
        End If
        SendSubaddress2()
    End Sub

    Private Sub radioIcharge2500_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radioIcharge2500.Click
        Dim value_to_send As Byte

        If radioIcharge2500.Checked = True Then
            value_to_send = Val("&H" & textboxSubaddress2.Text)
            value_to_send = value_to_send And &HF
            value_to_send = value_to_send Or ICHARGE2500Mask
        End If

        If value_to_send < 16 Then
            textboxSubaddress2.Text = "0" & Hex(value_to_send)
        Else
            textboxSubaddress2.Text = Hex(value_to_send)
        End If
        SendSubaddress2()
    End Sub

    Private Sub radioIcharge1875_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radioIcharge1875.Click
        Dim value_to_send As Byte

        If radioIcharge1875.Checked = True Then
            value_to_send = Val("&H" & textboxSubaddress2.Text)
            value_to_send = value_to_send And &HF
            ' Example: "D6" And 0F gives 06, and the new code then replaces the D in the upper
            ' nibble.
            value_to_send = value_to_send Or ICHARGE1875Mask
        End If

        If value_to_send < 16 Then
            textboxSubaddress2.Text = "0" & Hex(value_to_send)
        Else
            textboxSubaddress2.Text = Hex(value_to_send)
        End If
        SendSubaddress2()
    End Sub

    Private Sub radioIcharge1250_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radioIcharge1250.Click
        Dim value_to_send As Byte

        If radioIcharge1250.Checked = True Then
            value_to_send = Val("&H" & textboxSubaddress2.Text)
            value_to_send = value_to_send And &HF
            ' Example: "E3" And 0F gives 03, and this code puts the lowest nonzero value, 10,
            ' above it, making 13.
            value_to_send = value_to_send Or ICHARGE1250Mask
        End If

        If value_to_send < 16 Then
            textboxSubaddress2.Text = "0" & Hex(value_to_send)
        Else
            textboxSubaddress2.Text = Hex(value_to_send)
        End If
        SendSubaddress2()
    End Sub

    Private Sub radioIcharge0000_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radioIcharge0000.Click
        Dim value_to_send As Byte

        If radioIcharge0000.Checked = True Then
            value_to_send = Val("&H" & textboxSubaddress2.Text)
            ' Code 00, so clearing the upper nibble is the whole change. The result is always
            ' below 16 and takes the zero pad; for example, 3A becomes "0A".
            value_to_send = value_to_send And &HF
        End If

        If value_to_send < 16 Then
            textboxSubaddress2.Text = "0" & Hex(value_to_send)
        Else
            textboxSubaddress2.Text = Hex(value_to_send)
        End If
        SendSubaddress2()
    End Sub

    Private Sub radioVFLOAT420_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radioVFLOAT420.Click
        Dim value_to_send As Byte

        If radioVFLOAT420.Checked = True Then
            value_to_send = Val("&H" & textboxSubaddress2.Text)
            ' Bits 3 and 2 hold the float-voltage code: 420 is 11 (0C), 415 is 10 (08), 410 is 01
            ' (04), 405 is 00. Code 0C sets both bits, so no mask is needed here.
            value_to_send = value_to_send Or VfloatMask
        End If

        ' Example: "F0" Or 0C gives FC. A box already showing FC stays FC, so repeat clicks send
        ' the same byte.
        If value_to_send < 16 Then
            textboxSubaddress2.Text = "0" & Hex(value_to_send)
        Else
            textboxSubaddress2.Text = Hex(value_to_send)
        End If
        SendSubaddress2()
    End Sub

    Private Sub radioVFLOAT415_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radioVFLOAT415.Click
        Dim value_to_send As Byte

        If radioVFLOAT415.Checked = True Then
            value_to_send = Val("&H" & textboxSubaddress2.Text)
            ' F3 clears only bits 3 and 2 and keeps charge current and CXSET. Example: 3F And F3
            ' gives 33, then Or 08 gives 3B.
            value_to_send = value_to_send And &HF3
            value_to_send = value_to_send Or Vfloat415Mask
        End If

        If value_to_send < 16 Then
            textboxSubaddress2.Text = "0" & Hex(value_to_send)
        Else
            textboxSubaddress2.Text = Hex(value_to_send)
        End If
        SendSubaddress2()
    End Sub

    Private Sub radioVFLOAT410_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radioVFLOAT410.Click
        Dim value_to_send As Byte

        If radioVFLOAT410.Checked = True Then
            value_to_send = Val("&H" & textboxSubaddress2.Text)
            value_to_send = value_to_send And &HF3
            ' Example: "3F" And F3 gives 33, and code 04 then makes 37.
            value_to_send = value_to_send Or Vfloat410Mask
        End If

        If value_to_send < 16 Then
            textboxSubaddress2.Text = "0" & Hex(value_to_send)
        Else
            textboxSubaddress2.Text = Hex(value_to_send)
        End If
        SendSubaddress2()
    End Sub

    Private Sub radioVFLOAT405_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radioVFLOAT405.Click
        Dim value_to_send As Byte

        If radioVFLOAT405.Checked = True Then
            value_to_send = Val("&H" & textboxSubaddress2.Text)
            ' Code 00, so clearing the field is the whole change.
            value_to_send = value_to_send And &HF3
        End If

        ' Example: "EC" And F3 gives E0, written back as "E0".
        If value_to_send < 16 Then
            textboxSubaddress2.Text = "0" & Hex(value_to_send)
        Else
            textboxSubaddress2.Text = Hex(value_to_send)
        End If
        SendSubaddress2()
    End Sub

    Private Sub radioCXSET20_Click(sender As System.Object, e As System.EventArgs) Handles radioCXSET20.Click
    
        ' Same read-modify-write as the float-voltage handlers, but on bits 1 and 0 of register 2
        ' instead of bits 3 and 2.
        Dim value_to_send As Byte

        If radioCXSET20.Checked = True Then
            value_to_send = Val("&H" & textboxSubaddress2.Text)
            ' Bits 1 and 0 hold the CXSET code: 10 is 00, 20 is 01, 2 is 10, 5 is 11. FC clears
            ' just these two bits. Example: 3E And FC gives 3C, then Or 01 gives 3D.
            value_to_send = value_to_send And &HFC
            value_to_send = value_to_send Or CoverX20Mask
        End If

        If value_to_send < 16 Then
            textboxSubaddress2.Text = "0" & Hex(value_to_send)
        Else
            textboxSubaddress2.Text = Hex(value_to_send)
        End If
        ' After this send the box shows the byte with the new CXSET code, which is what the next
        ' register-2 handler reads.
        SendSubaddress2()

    End Sub

    Private Sub radioCXSET10_Click(sender As System.Object, e As System.EventArgs) Handles radioCXSET10.Click

        Dim value_to_send As Byte

        If radioCXSET10.Checked = True Then
            value_to_send = Val("&H" & textboxSubaddress2.Text)
            ' Code 00, so the mask is the whole change.
            value_to_send = value_to_send And &HFC
        End If

        ' Example: "33" And FC gives 30.
        If value_to_send < 16 Then
            textboxSubaddress2.Text = "0" & Hex(value_to_send)
        Else
            textboxSubaddress2.Text = Hex(value_to_send)
        End If
        SendSubaddress2()

    End Sub

    Private Sub radioCXSET5_Click(sender As System.Object, e As System.EventArgs) Handles radioCXSET5.Click

        Dim value_to_send As Byte

        If radioCXSET5.Checked = True Then
            value_to_send = Val("&H" & textboxSubaddress2.Text)
            ' Code 03 sets both bits, so no mask is needed first.
            value_to_send = value_to_send Or CoverXMask
        End If

        ' Example: "30" Or 03 gives 33, and the other fields stay as parsed.
        If value_to_send < 16 Then
            textboxSubaddress2.Text = "0" & Hex(value_to_send)
        Else
            textboxSubaddress2.Text = Hex(value_to_send)
        End If
        SendSubaddress2()

    End Sub

    Private Sub radioCXSET2_Click(sender As System.Object, e As System.EventArgs) Handles radioCXSET2.Click

        Dim value_to_send As Byte

        If radioCXSET2.Checked = True Then
            value_to_send = Val("&H" & textboxSubaddress2.Text)
            ' Example: "3D" And FC gives 3C, and code 02 then makes 3E.
            value_to_send = value_to_send And &HFC
            ' Code 10 in bits 1 and 0 sets bit 1 and leaves bit 0 clear after the mask.
            value_to_send = value_to_send Or CoverX02Mask
        End If

        If value_to_send < 16 Then
            textboxSubaddress2.Text = "0" & Hex(value_to_send)
        Else
            textboxSubaddress2.Text = Hex(value_to_send)
        End If
        ' Like every register-2 handler, this one sends the whole byte, so the charge-current and
        ' float-voltage fields go out as the box held them.
        SendSubaddress2()

    End Sub

End Class
