' Holds the settings for the form that talks to the DC1674 demo board. Two-character hex strings
' serve as device addresses and sub-addresses. Byte masks pick out or set bit fields within a
' register byte. Temperature and resistor defaults seed public fields that other code may change.
' Each form instance creates its own FTDIinterface object.
Option Explicit On

''' <summary> A form for communicating with the DC1674 demo board. </summary>
Partial Public Class D4155

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

#Region "Serial Constants"
    ''' <summary>
    ''' Each write/read address pair differs only in its lowest bit: C0/C1 and 12/13.
    ''' </summary>
    Const GPIOWriteAddr As String = "C0"
    Const GPIOReadAddr As String = "C1"
    Const Write415XAddr As String = "12"
    Const Read415xAddr As String = "13"
    Const SubAddress0 As String = "00"
    Const SubAddress1 As String = "01"
    Const SubAddress2 As String = "02"
    Const SubAddress3 As String = "03"
    Const SubAddress4 As String = "04"
    Const SubAddress5 As String = "05"
    Const SubAddress6 As String = "06"
#End Region

#Region "Control Bit Masks"
    Const GPIO1DirMask As Byte = 64
    Const GPIO1StatusMask As Byte = 8
    Const DisableUVCLMask As Byte = 128
    Const ConditionerMask As Byte = 64
    Const LockoutIDMask As Byte = 32
    Const PriorityMask As Byte = 128
    ''' <summary>
    ''' The timer field covers bits 5 and 6 (96 = 32 + 64). AND a register byte with 96 and compare
    ''' the result with the 8-hour (32) or 1-hour (64) value.
    ''' </summary>
    Const TimerbitsMask As Byte = 96
    Const Timer8HourMask As Byte = 32
    Const Timer1Hourmask As Byte = 64

    ''' <summary>
    ''' The ILIM values are codes in the low five bits, not single flags. For example, 1500 mA is
    ''' code 8, so (reg And 31) = 8 selects it. ILIMCLPROG1Mask equals the whole field, 31.
    ''' </summary>
    Const ILIMbitsMask As Byte = 31
    Const ILIM25mAMask As Byte = 15
    Const ILIM100mAMask As Byte = 0
    Const ILIM500mAMask As Byte = 1
    Const ILIM600mAMask As Byte = 2
    Const ILIM700mAMask As Byte = 3
    Const ILIM800mAMask As Byte = 4
    Const ILIM900mAMask As Byte = 5
    Const ILIM1000mAMask As Byte = 6
    Const ILIM1250mAMask As Byte = 7
    Const ILIM1500mAMask As Byte = 8
    Const ILIM1750mAMask As Byte = 9
    Const ILIM2000mAMask As Byte = 10
    Const ILIM2250mAMask As Byte = 11
    Const ILIM2500mAMask As Byte = 12
    Const ILIM2750mAMask As Byte = 13
    Const ILIM3000mAMask As Byte = 14
    Const ILIMCLPROG1Mask As Byte = 31

    ''' <summary>
    ''' The charge-current codes are nibble values shifted left by four. For example, 224 = 14 * 16
    ''' and 16 = 1 * 16. Together with VfloatMask (12) and CoverXMask (3), the fields cover all
    ''' eight bits: 240 + 12 + 3 = 255.
    ''' </summary>
    Const ICHARGEMask As Byte = 240
    Const ICHARGE9375Mask As Byte = 224
    Const ICHARGE8750Mask As Byte = 208
    Const ICHARGE8125Mask As Byte = 192
    Const ICHARGE7500Mask As Byte = 176
    Const ICHARGE6875Mask As Byte = 160
    Const ICHARGE6250Mask As Byte = 144
    Const ICHARGE5625Mask As Byte = 128
    Const ICHARGE5000Mask As Byte = 112
    Const ICHARGE4375Mask As Byte = 96
    Const ICHARGE3750Mask As Byte = 80
    Const ICHARGE3125Mask As Byte = 64
    Const ICHARGE2500Mask As Byte = 48
    Const ICHARGE1875Mask As Byte = 32
    Const ICHARGE1250Mask As Byte = 16
    Const VfloatMask As Byte = 12
    Const Vfloat410Mask As Byte = 4
    Const Vfloat415Mask As Byte = 8
    Const CoverXMask As Byte = 3
    Const CoverX20Mask As Byte = 1
    Const CoverX02Mask As Byte = 2

    Const ChargerStatusMask As Byte = 224
    Const IDDetectMask As Byte = 16
    Const EnBoostMask As Byte = 8
    ''' <summary>
    ''' The NTC status field is bits 1 and 2: cold reads as 2 and hot reads as 4.
    ''' </summary>
    Const NTCSTATMask As Byte = 6
    Const NTCSTATColdMask As Byte = 2
    Const NTCSTATHotMask As Byte = 4
    Const LowBatMask As Byte = 1
    Const EXTPWRGDMask As Byte = 128
    Const USBSENSGDMask As Byte = 64
    Const WALLSENSGDMask As Byte = 32
    Const AtILIMMask As Byte = 16
    Const AtUVCLMask As Byte = 8
    Const OVPActiveMask As Byte = 4
    Const OTGFaultMask As Byte = 2
    Const BadCellMask As Byte = 1

    Const NTCWarningMask As Byte = 1
    Const ChargerInterruptMask As Byte = 128
    Const FaultsInterruptMask As Byte = 64
    Const ExtpowerInterruptMask As Byte = 32
    Const OTGInterruptMask As Byte = 16
    Const AtILIMInterruptMask As Byte = 8
    Const InputUVCLInterruptMask As Byte = 4
    Const ForceOTGBoostMask As Byte = 2
#End Region

#Region "Temperature Constants"
    Public Const betadef As Integer = 3590
    Const Kspan As Single = 0.006162 'NTC Thermistor Temperature Slope
    Const Koffset As Single = 0.1127 'NTC Thermistor Temperature Offset
    ''' <summary>
    ''' 298.15 is 273.15 + 25, the kelvin value of the 25 degC reference.
    ''' </summary>
    Const T0 As Single = 298.15 'Absolute Temperature: 25 degC Offset
    Const Tc0 As Single = 25 'Celcius Temperature: 25 degC Offset
#End Region

#Region "Rprog Variables"
    Public Const Rclprog1def As Single = 1.21 'Rclprog1 Default Setting
    Public Const Rclprog2def As Single = 1.21 'Rclprog2 Default Setting
    Public Const Rprogdef As Single = 0.499 'Rprog Default Setting
#End Region

#Region "Form Local Variables"
    ''' <summary>
    ''' Until the first assignment this holds 0, the default for Byte.
    ''' </summary>
    Dim PreviousChargerStatus As Byte
    Dim TryingToCharge As Boolean = False
    Dim OTGRequest As Boolean = False
    ''' <summary>
    ''' These fields start from the public defaults and can be replaced from outside the form.
    ''' </summary>
    Public beta As Integer = betadef
    Public Rclprog1 As Single = Rclprog1def
    Public Rclprog2 As Single = Rclprog2def
    Public Rprog As Single = Rprogdef
#End Region

    ''' <summary>
    ''' This field initializer runs when the form is constructed, before InitializeComponent in Sub
    ''' New.
    ''' </summary>
    Dim DC590B As New FTDIinterface
End Class
