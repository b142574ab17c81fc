Imports TellaLix.DemoBoards.DC1674AA.D4155


''' <summary>
''' Dialog that edits three resistor values in kΩ. Accepted entries are written to D4155, and the
''' main window's current readouts are refreshed.
''' </summary>
Public Class ManageResistors

    ''' <summary>
    ''' Only digits and '.' are accepted, so '-', ',', 'e' and spaces are reported as invalid
    ''' characters. The number of dots is not checked: Val stops at the second dot, so "1.2.3" is
    ''' read as 1.2.
    ''' </summary>
    Private Const Numbers As String = "0123456789."
    ''' <summary>
    ''' The range is inclusive, because the checks below use &lt; and &gt;: 0 and 5 are both
    ''' accepted.
    ''' </summary>
    Private Const Minrclprog1 As Integer = 0
    Private Const Maxrclprog1 As Integer = 5
    Private oldrclprog1 As String
    Private Const Minrclprog2 As Integer = 0
    Private Const Maxrclprog2 As Integer = 5
    Private oldrclprog2 As String
    Private Const Minrprog As Integer = 0
    Private Const Maxrprog As Integer = 5
    Private oldrprog As String
    Private ResistorsChanged As Boolean


    Private Sub ManageResistors_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Cleared on load, so the main window's current readouts are refreshed only after a value
        ' changes in this session.
        ResistorsChanged = False

        TextBox1.Text = D4155.Rclprog1.ToString()
        TextBox2.Text = D4155.Rclprog2.ToString()
        TextBox3.Text = D4155.Rprog.ToString()
        ' These are the texts as formatted by ToString, and the later checks compare text, not
        ' numbers. Retyping the same value as "1.210" still counts as a change and is checked
        ' again.
        oldrclprog1 = TextBox1.Text
        oldrclprog2 = TextBox2.Text
        oldrprog = TextBox3.Text

    End Sub

    Private Sub buttonRclprog1Default_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonRclprog1Default.Click
        ' The value is stored at once, before OK or Apply, and the flag makes the next OK or Apply
        ' refresh the main window. The baseline is not updated, so OK or Apply checks "1.21" again
        ' as a changed entry.
        D4155.Rclprog1 = Rclprog1def
        TextBox1.Text = Rclprog1def.ToString
        ResistorsChanged = True

    End Sub

    Private Sub ButtonRclprog2Default_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonRclprog2Default.Click
        D4155.Rclprog2 = Rclprog2def
        TextBox2.Text = Rclprog2def.ToString
        ResistorsChanged = True


    End Sub

    Private Sub ButtonRprogDefault_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonRprogDefault.Click
        D4155.Rprog = Rprogdef
        TextBox3.Text = Rprogdef.ToString
        ResistorsChanged = True
    End Sub
    '-----------------------------------------------------------------------------------------------------------------------------
    '-----------------------------------------------------------------------------------------------------------------------------
    'this routine checks the stringtocheck against a string variable  and returns the invalid character position
    'it uses the complete input string from TextBox1 and not only a substring, that is why strings start at index = 1
    Private Function CheckNumber(ByVal InputString As String, ByVal Checkstring As String) As Integer
        ' i is read after the loop: a VB For loop that runs to the end leaves i at Len + 1, and
        ' Exit For leaves it at the 1-based position of the first character not in Checkstring.
        Dim i As Integer = 1
        Dim j As Integer = 1
        Dim ValidNumber As Boolean

        '-----------------------------------Check all input digits
        For i = 1 To Len(InputString)
            ValidNumber = False
            For j = 1 To Len(Checkstring)

                If (Mid(InputString, i, 1) = Mid(Checkstring, j, 1)) Then
                    ValidNumber = True
                    Exit For
                End If

            Next j
            If Not (ValidNumber) Then 'character not found --> exit for statement
                Exit For
            End If
        Next i

        '-----------------------------------No invalid character found
        If (i = Len(InputString) + 1) Then
            ' All characters were valid, so 0 is returned. An empty string also gives 0, because
            ' the loop never runs and i stays at 1 = Len("") + 1.
            i = 0
        End If

        CheckNumber = i
    End Function


    'function to check which values were changed and if the input is valid
    Private Sub buttonOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonOK.Click

        Dim NumCheck As Integer = 0

        If Not (TextBox1.Text = oldrclprog1) Then
            ' The result is 0 when every character is valid; otherwise it is the 1-based position
            ' of the first invalid one.
            NumCheck = CheckNumber(TextBox1.Text, Numbers)
            '--------------------input string contains invalid characters
            If (0 <> NumCheck) Then
                TextBox1.Focus()
                TextBox1.SelectionLength = 1
                TextBox1.SelectionStart = NumCheck - 1
                ' Mid is 1-based, so NumCheck picks the offending character directly. Example: for
                ' "1a5", NumCheck = 2 and the message shows 'a'.
                MsgBox("'" & Mid(TextBox1.Text, NumCheck, 1) & "' is not a valid numeric character", Title:="Warning")
                '--------------------input string too small
            ElseIf (Val(TextBox1.Text) < Minrclprog1) Then
                TextBox1.Text = (Minrclprog1).ToString
                TextBox1.Focus()
            ElseIf (Val(TextBox1.Text) > Maxrclprog1) Then
                ' Only the text is clamped here. D4155 keeps its previous value on this click.
                TextBox1.Text = (Maxrclprog1).ToString
                TextBox1.Focus()
            Else  'if no problem occurs
                ' Val returns a Double, narrowed to the Single stored for the board.
                D4155.Rclprog1 = Val(TextBox1.Text)
                ResistorsChanged = True
                oldrclprog1 = TextBox1.Text
            End If
        End If

        '-----------------------------------------------
        '-----------------------------------------------
        If Not (TextBox2.Text = oldrclprog2) Then
            NumCheck = CheckNumber(TextBox2.Text, Numbers)
            '--------------------input string contains invalid characters
            If (0 <> NumCheck) Then
                TextBox2.Focus()
                TextBox2.SelectionLength = 1
                TextBox2.SelectionStart = NumCheck - 1
                MsgBox("'" & Mid(TextBox2.Text, NumCheck, 1) & "' is not a valid numeric character", Title:="Warning")
                '--------------------input string too small
            ElseIf (Val(TextBox2.Text) < Minrclprog2) Then
                TextBox2.Text = (Minrclprog2).ToString
                TextBox2.Focus()
            ElseIf (Val(TextBox2.Text) > Maxrclprog2) Then
                TextBox2.Text = (Maxrclprog2).ToString
                TextBox2.Focus()
            Else  'if no problem occurs
                D4155.Rclprog2 = Val(TextBox2.Text)
                ResistorsChanged = True
                oldrclprog2 = TextBox2.Text
            End If
        End If
        '-----------------------------------------------
        '-----------------------------------------------
        If Not (TextBox3.Text = oldrprog) Then
            NumCheck = CheckNumber(TextBox3.Text, Numbers)
            '--------------------input string contains invalid characters
            If (0 <> NumCheck) Then
                TextBox3.Focus()
                TextBox3.SelectionLength = 1
                TextBox3.SelectionStart = NumCheck - 1
                MsgBox("'" & Mid(TextBox3.Text, NumCheck, 1) & "' is not a valid numeric character", Title:="Warning")
                '--------------------input string too small
            ElseIf (Val(TextBox3.Text) < Minrprog) Then
                TextBox3.Text = (Minrprog).ToString
                TextBox3.Focus()
            ElseIf (Val(TextBox3.Text) > Maxrprog) Then
                TextBox3.Text = (Maxrprog).ToString
                TextBox3.Focus()
            Else  'if no problem occurs
                D4155.Rprog = Val(TextBox3.Text)
                ResistorsChanged = True
                oldrprog = TextBox3.Text
            End If
        End If

        If ResistorsChanged Then
            ' The readouts are refreshed only when at least one value was actually stored.
            D4155.updatecurrentlabels()
        End If
        '--------------------reset change state
        ResistorsChanged = False
        ' A box whose entry was refused or clamped keeps its old baseline, and the dialog stays open
        ' on it until the entry is stored or Cancel is pressed.
        If (TextBox1.Text = oldrclprog1 And TextBox2.Text = oldrclprog2 And TextBox3.Text = oldrprog) Then
            Me.Close()
        End If
    End Sub

    'reset the old values (until the last apply button was clicked)
    Private Sub buttonCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonCancel.Click

        ' Each value is checked on its own. A default button writes D4155 and the box together, but
        ' the stored Single widened to Double differs from Val of the box text, so the default is
        ' undone too.
        If D4155.Rclprog1 <> Val(TextBox1.Text) Then
            TextBox1.Text = oldrclprog1
            D4155.Rclprog1 = Val(TextBox1.Text)
        End If
        If D4155.Rclprog2 <> Val(TextBox2.Text) Then
            TextBox2.Text = oldrclprog2
            D4155.Rclprog2 = Val(TextBox2.Text)
        End If
        If D4155.Rprog <> Val(TextBox3.Text) Then
            TextBox3.Text = oldrprog
            D4155.Rprog = Val(TextBox3.Text)
        End If

        '--------------------reset change state
        ResistorsChanged = False

        Me.Close()

    End Sub

    ''' <summary>
    ''' Same checks as OK, but the dialog stays open and the stored texts become the values that
    ''' Cancel restores; a refused or clamped entry is checked again at the next OK or Apply.
    ''' </summary>
    Private Sub buttonApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonApply.Click

        Dim NumCheck As Integer = 0
        '-----------------------------------------------
        '-----------------------------------------------
        If Not (TextBox1.Text = oldrclprog1) Then
            NumCheck = CheckNumber(TextBox1.Text, Numbers)
            '--------------------input string contains invalid characters
            If (0 <> NumCheck) Then
                TextBox1.Focus()
                TextBox1.SelectionLength = 1
                TextBox1.SelectionStart = NumCheck - 1
                MsgBox("'" & Mid(TextBox1.Text, NumCheck, 1) & "' is not a valid numeric character", Title:="Warning")
                '--------------------input string too small
            ElseIf (Val(TextBox1.Text) < Minrclprog1) Then
                TextBox1.Text = (Minrclprog1).ToString
                TextBox1.Focus()
            ElseIf (Val(TextBox1.Text) > Maxrclprog1) Then
                TextBox1.Text = (Maxrclprog1).ToString
                TextBox1.Focus()
            Else  'if no problem occurs
                D4155.Rclprog1 = Val(TextBox1.Text)
                ResistorsChanged = True
                oldrclprog1 = TextBox1.Text
            End If
        End If
        '-----------------------------------------------
        '-----------------------------------------------
        If Not (TextBox2.Text = oldrclprog2) Then
            NumCheck = CheckNumber(TextBox2.Text, Numbers)
            '--------------------input string contains invalid characters
            If (0 <> NumCheck) Then
                TextBox2.Focus()
                TextBox2.SelectionLength = 1
                TextBox2.SelectionStart = NumCheck - 1
                MsgBox("'" & Mid(TextBox2.Text, NumCheck, 1) & "' is not a valid numeric character", Title:="Warning")
                '--------------------input string too small
            ElseIf (Val(TextBox2.Text) < Minrclprog2) Then
                TextBox2.Text = (Minrclprog2).ToString
                TextBox2.Focus()
            ElseIf (Val(TextBox2.Text) > Maxrclprog2) Then
                TextBox2.Text = (Maxrclprog2).ToString
                TextBox2.Focus()
            Else  'if no problem occurs
                D4155.Rclprog2 = Val(TextBox2.Text)
                ResistorsChanged = True
                oldrclprog2 = TextBox2.Text
            End If
        End If
        '-----------------------------------------------
        '-----------------------------------------------
        If Not (TextBox3.Text = oldrprog) Then
            NumCheck = CheckNumber(TextBox3.Text, Numbers)
            '--------------------input string contains invalid characters
            If (0 <> NumCheck) Then
                TextBox3.Focus()
                TextBox3.SelectionLength = 1
                TextBox3.SelectionStart = NumCheck - 1
                MsgBox("'" & Mid(TextBox3.Text, NumCheck, 1) & "' is not a valid numeric character", Title:="Warning")
                '--------------------input string too small
            ElseIf (Val(TextBox3.Text) < Minrprog) Then
                TextBox3.Text = (Minrprog).ToString
                TextBox3.Focus()
            ElseIf (Val(TextBox3.Text) > Maxrprog) Then
                TextBox3.Text = (Maxrprog).ToString
                TextBox3.Focus()
            Else  'if no problem occurs
                D4155.Rprog = Val(TextBox3.Text)
                ResistorsChanged = True
                oldrprog = TextBox3.Text
            End If
        End If

        If ResistorsChanged Then
            D4155.updatecurrentlabels()
        End If

        '--------------------reset change state
        ResistorsChanged = False
    End Sub

End Class
