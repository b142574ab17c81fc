' Dialog that edits D4155.beta through a text box and accepts only digit strings from 2000 to
' 6000. CheckNumber finds the first non-digit. OK and Apply store an in-range value and refresh
' D4155.Label10, while an out-of-range value is replaced by the nearest bound for the user to
' confirm. oldbeta keeps the text that Cancel restores, and BetaChanged gates the label refresh.
Partial Class ManageBeta
    Inherits System.Windows.Forms.Form

    Const Numbers As String = "0123456789"
    Const Minbeta As Integer = 2000
    Const Maxbeta As Integer = 6000

    ''' <summary>
    ''' Box text captured at load and again on each OK that stores a value or each Apply.
    ''' </summary>
    Private oldbeta As String
    Private BetaChanged As Boolean

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub ManageBeta_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        textboxbeta.Text = D4155.beta.ToString
        oldbeta = textboxbeta.Text
        BetaChanged = False
    End Sub

    ''' <summary>
    ''' Returns 0 when every character of InputString appears in Checkstring, otherwise the 1-based
    ''' position of the first that does not. Example: "45a0" fails at 'a', the outer loop exits with
    ''' CharCtr = 3, and 3 is returned. An empty string skips the loop and leaves CharCtr = 1 = Len
    ''' + 1, so it counts as success.
    ''' </summary>
    Private Function CheckNumber(ByVal InputString As String, ByVal Checkstring As String) As Integer
        Dim IsNumTmp As Boolean
        Dim CharCtr As Integer
        Dim CheckCtr As Integer

        'for each character in InputString, see if it's in Checkstring
        For CharCtr = 1 To Len(InputString)
            IsNumTmp = False
            For CheckCtr = 1 To Len(Checkstring)
                If (Mid(InputString, CharCtr, 1) = Mid(Checkstring, CheckCtr, 1)) Then
                    IsNumTmp = True
                    Exit For
                End If
            Next
            If Not (IsNumTmp) Then 'character not found in Checkstring, bail out
                Exit For
            End If
        Next
        ' A full pass leaves the For counter one past the end, which is how success is told apart
        ' from an early exit.
        If CharCtr = Len(InputString) + 1 Then
            CharCtr = 0 'signal success!
        End If
        CheckNumber = CharCtr
    End Function


    Private Sub buttonOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonOK.Click
        Dim NumCheck As Integer = 0

        NumCheck = CheckNumber(textboxbeta.Text, Numbers)
        If NumCheck <> 0 Then
            textboxbeta.Focus()
            ' NumCheck is 1-based and the TextBox selection is 0-based, hence the - 1; the
            ' offending character is highlighted while the warning shows.
            textboxbeta.SelectionLength = 1
            textboxbeta.SelectionStart = NumCheck - 1
            MsgBox("'" & Mid(textboxbeta.Text, NumCheck, 1) & "' is not a valid numeric character", MsgBoxStyle.OkOnly, "Warning")
            Exit Sub
        Else 'if number entered then validate against min
            ' An out-of-range value only rewrites the box to the nearest bound; beta is not stored
            ' on this pass, and the dialog stays open, as it does after the warning above.
            If Val(textboxbeta.Text) < Minbeta Then
                ' Val of an empty box is 0, so a blank entry is also raised to 2000 here.
                textboxbeta.Text = Minbeta.ToString
                textboxbeta.Focus()
                Exit Sub
            ElseIf Val(textboxbeta.Text) > Maxbeta Then
                textboxbeta.Text = Maxbeta.ToString
                textboxbeta.Focus()
                Exit Sub
            Else
                ' With digits only and the range already checked, Val yields a whole number from
                ' 2000 to 6000.
                D4155.beta = Val(textboxbeta.Text)
                BetaChanged = True
            End If
        End If

        ' Reached only when beta was stored; oldbeta takes the stored text.
        oldbeta = textboxbeta.Text
        If BetaChanged = True Then
            D4155.Label10.Text = "°C (ß = " & D4155.beta & ")"
        End If
        BetaChanged = False
        Me.Close()
    End Sub

    Private Sub buttonCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonCancel.Click
        ' Only the box text is restored; a value Apply already stored stays in D4155.beta.
        textboxbeta.Text = oldbeta
        BetaChanged = False
        Me.Close()
    End Sub

    ''' <summary>
    ''' Same checks as OK, but the dialog stays open and no path returns early, so oldbeta takes the
    ''' box text even after a warning or a clamp.
    ''' </summary>
    Private Sub buttonApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonApply.Click
        Dim NumCheck As Integer = 0

        NumCheck = CheckNumber(textboxbeta.Text, Numbers)
        If NumCheck <> 0 Then
            textboxbeta.Focus()
            textboxbeta.SelectionLength = 1
            textboxbeta.SelectionStart = NumCheck - 1
            MsgBox("'" & Mid(textboxbeta.Text, NumCheck, 1) & "' is not a valid numeric character", MsgBoxStyle.OkOnly, "Warning")
        Else 'if number entered then validate against min
            If Val(textboxbeta.Text) < Minbeta Then
                textboxbeta.Text = Minbeta.ToString
                textboxbeta.Focus()
            ElseIf Val(textboxbeta.Text) > Maxbeta Then
                textboxbeta.Text = Maxbeta.ToString
                textboxbeta.Focus()
            Else
                D4155.beta = Val(textboxbeta.Text)
                BetaChanged = True
            End If
        End If

        oldbeta = textboxbeta.Text
        If BetaChanged = True Then
            D4155.Label10.Text = "°C (ß = " & D4155.beta & ")"
        End If
        BetaChanged = False
    End Sub

    Private Sub buttonSetDefault_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonSetDefault.Click
        ' Only the box changes; D4155.beta is set only when OK or Apply accepts the text, and both
        ' of them reset BetaChanged.
        textboxbeta.Text = CStr(D4155.betadef)
        BetaChanged = True
    End Sub

End Class
