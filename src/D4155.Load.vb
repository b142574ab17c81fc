' Connects the form to a DC590 board over an FTDI USB link and shows the board's register values.
' MainForm_Load opens the board, reads two bytes, sets the GPIO1DirMask bits in the second byte
' and writes both back, then reloads saved values from a binary data file and fills the display
' before starting Timer1. Readall reads seven subaddresses into text boxes, and each
' SendSubaddress method writes one text box back. All traffic goes through DC590B, and replies are
' read from DC590B.strReadBuffer.
Imports System.IO
Imports System.Runtime.Serialization.Formatters.Binary

Partial Public Class D4155
    Inherits System.Windows.Forms.Form

    Public Sub MainForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim PRIOR_SETUP As Byte
        Dim CHARGER_ENABLED As Byte

        ' When the open call returns "Open failed", End stops the application, so nothing below
        ' runs without a board.
        If (DC590B.FTDIopenbyname("USB SERIAL CONTROLLER") = "Open failed") Then
            MessageBox.Show("OBDEREN4155 GUI: DC590 board not found!", "Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End
        End If

        DC590B.FTDIsend("MX")
        DC590B.FTDIsend("sSC1QRp")
        DC590B.FTDIreceive(4)
        ' The four received characters hold two hex bytes, and Val with an "&H" prefix turns "A3"
        ' into 163.
        PRIOR_SETUP = Val("&H" & Strings.Left(DC590B.strReadBuffer, 2))
        CHARGER_ENABLED = Val("&H" & Strings.Right(DC590B.strReadBuffer, 2))
        CHARGER_ENABLED = CHARGER_ENABLED Or GPIO1DirMask

        ' Hex drops leading zeros, so a byte below 16 gets an explicit "0" to keep two digits per
        ' byte; with PRIOR_SETUP 5 and CHARGER_ENABLED 200, the second branch sends "sSC0S05SC8p".
        If (PRIOR_SETUP < 16 And CHARGER_ENABLED < 16) Then
            DC590B.FTDIsend("sSC0S0" + Hex(PRIOR_SETUP) + "S0" + Hex(CHARGER_ENABLED) + "p")
        ElseIf (PRIOR_SETUP < 16) Then
            DC590B.FTDIsend("sSC0S0" + Hex(PRIOR_SETUP) + "S" + Hex(CHARGER_ENABLED) + "p")
        ElseIf (CHARGER_ENABLED < 16) Then
            DC590B.FTDIsend("sSC0S" + Hex(PRIOR_SETUP) + "S0" + Hex(CHARGER_ENABLED) + "p")
        Else
            DC590B.FTDIsend("sSC0S" + Hex(PRIOR_SETUP) + "S" + Hex(CHARGER_ENABLED) + "p")
        End If
        DC590B.FTDIsend("MI")
        ' Without the file, beta, Rclprog1, Rclprog2 and Rprog keep the values they already hold.
        If (File.Exists("OBDEREN4155Data.dat")) Then
            Dim pd As OBDEREN4155PersistentData
            ' This is a relative path, found in the current working directory.
            ' Using closes the file also when Deserialize throws on a corrupt file.
            Using fs As Stream = New FileStream("OBDEREN4155Data.dat", FileMode.Open)
                Dim formatter As BinaryFormatter = New BinaryFormatter() With {.Binder = New PersistentDataBinder()}
                pd = CType(formatter.Deserialize(fs), OBDEREN4155PersistentData)
                beta = pd.Beta
                Rclprog1 = pd.RCLPROG1
                Rclprog2 = pd.RCLPROG2
                Rprog = pd.RPROG
            End Using
        End If
        ' Readall enables Timer1 as it returns, so the timer is already on when ReadIRQb and
        ' Updateknobs run.
        updatecurrentlabels()
        Call Readall()
        Call ReadIRQb()
        Call Updateknobs()
        Timer1.Enabled = True
        PreviousChargerStatus = 8
    End Sub


    Private Sub Readall()
        Dim counter As Integer
        Dim msgboxresult As DialogResult
        Dim readsucceeded As Boolean
        readsucceeded = False
        Timer1.Enabled = False 'turn off the monitoring timer

        ' Only the last of the seven reads (subaddresses 00 to 06) closes with "p", and one
        ' receive of 14 characters then collects two hex characters per subaddress.
        DC590B.FTDIsend("sS12S00sS13Q")
        DC590B.FTDIsend("sS12S01sS13Q")
        DC590B.FTDIsend("sS12S02sS13Q")
        DC590B.FTDIsend("sS12S03sS13Q")
        DC590B.FTDIsend("sS12S04sS13Q")
        DC590B.FTDIsend("sS12S05sS13Q")
        DC590B.FTDIsend("sS12S06sS13Qp")
        ' The text boxes are filled only while readsucceeded stays True.
        If (DC590B.FTDIreceive(14) = "Read success") Then
            readsucceeded = True
        End If
        ' An "X" or "N" at any position opens a dialog. Cancel ends the application, and Retry
        ' stops the scan without reading again.
        For counter = 1 To 14
            If (Mid(DC590B.strReadBuffer, counter, 1) = "X") Then
                msgboxresult = MessageBox.Show("Communication with OBDEREN4155 target board lost", "Error", MessageBoxButtons.RetryCancel, MessageBoxIcon.Exclamation)
                If (msgboxresult = DialogResult.Cancel) Then
                    End
                ElseIf (msgboxresult = DialogResult.Retry) Then
                    readsucceeded = False
                    Exit For
                End If
            ElseIf (Mid(DC590B.strReadBuffer, counter, 1) = "N") Then
                msgboxresult = MessageBox.Show("OBDEREN4155 is not ACKing I2C transactions", "Warning", MessageBoxButtons.RetryCancel, MessageBoxIcon.Information)
                If (msgboxresult = DialogResult.Cancel) Then
                    End
                ElseIf (msgboxresult = DialogResult.Retry) Then
                    readsucceeded = False
                    Exit For
                End If
            End If
        Next counter

        ' The slices are taken in pairs from character 1, so subaddress 3 gets characters 7 and 8,
        ' and subaddress 6 gets the last two.
        If (readsucceeded) Then
            textboxSubaddress0.Text = Strings.Left(DC590B.strReadBuffer, 2)
            textboxSubaddress1.Text = Mid(DC590B.strReadBuffer, 3, 2)
            textboxSubaddress2.Text = Mid(DC590B.strReadBuffer, 5, 2)
            textboxSubaddress3.Text = Mid(DC590B.strReadBuffer, 7, 2)
            textboxSubaddress4.Text = Mid(DC590B.strReadBuffer, 9, 2)
            textboxSubaddress5.Text = Mid(DC590B.strReadBuffer, 11, 2)
            textboxSubaddress6.Text = Strings.Right(DC590B.strReadBuffer, 2)
        End If
        ' Timer1 is turned back on whether or not the read succeeded.
        Timer1.Enabled = True
    End Sub


    ''' <summary>
    ''' Each SendSubaddress method sends its text box's text exactly as typed, with no check that it
    ''' is two hex digits.
    ''' </summary>
    Private Sub SendSubaddress0()
        DC590B.FTDIsend("sS12S00S" + textboxSubaddress0.Text + "p")
    End Sub

    Private Sub SendSubaddress1()
        DC590B.FTDIsend("sS12S01S" + textboxSubaddress1.Text + "p")
    End Sub
    Private Sub SendSubaddress2()
        DC590B.FTDIsend("sS12S02S" + textboxSubaddress2.Text + "p")
    End Sub
    Private Sub SendSubaddress3()
        DC590B.FTDIsend("sS12S03S" + textboxSubaddress3.Text + "p")
    End Sub
    Private Sub SendSubaddress4()
        DC590B.FTDIsend("sS12S04S" + textboxSubaddress4.Text + "p")
    End Sub

    Private Sub SendSubaddress5()
        DC590B.FTDIsend("sS12S05S" + textboxSubaddress5.Text + "p")
    End Sub

    Private Sub SendSubaddress6()
        DC590B.FTDIsend("sS12S06S" + textboxSubaddress6.Text + "p")
    End Sub

    ''' <summary>
    ''' Lets MainForm_Load's formatter make OBDEREN4155PersistentData and no other type, so a data
    ''' file that holds anything else is refused before any of it is built.
    ''' </summary>
    Private Class PersistentDataBinder
        Inherits Runtime.Serialization.SerializationBinder

        Public Overrides Function BindToType(ByVal assemblyName As String, ByVal typeName As String) As Type
            ' Only typeName is compared, so the type is accepted whatever assembly the file names.
            If (typeName = GetType(OBDEREN4155PersistentData).FullName) Then
                Return GetType(OBDEREN4155PersistentData)
            End If
            Throw New Runtime.Serialization.SerializationException("OBDEREN4155Data.dat holds " & typeName & ", not the saved values")
        End Function
    End Class

End Class
