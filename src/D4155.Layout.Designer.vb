Partial Class D4155
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(D4155))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.checkboxLOWBAT = New System.Windows.Forms.CheckBox()
        Me.checkboxENBOOST = New System.Windows.Forms.CheckBox()
        Me.checkboxIDDETECT = New System.Windows.Forms.CheckBox()
        Me.checkboxBADCELL = New System.Windows.Forms.CheckBox()
        Me.checkboxOTGFAULT = New System.Windows.Forms.CheckBox()
        Me.checkboxOVPACTIVE = New System.Windows.Forms.CheckBox()
        Me.checkboxINPUTUVCLACTIVE = New System.Windows.Forms.CheckBox()
        Me.checkboxATILIM = New System.Windows.Forms.CheckBox()
        Me.checkboxWALLSENSGD = New System.Windows.Forms.CheckBox()
        Me.checkboxUSBSENSGD = New System.Windows.Forms.CheckBox()
        Me.checkboxEXTPWRGD = New System.Windows.Forms.CheckBox()
        Me.checkboxUSERFORCEOTG = New System.Windows.Forms.CheckBox()
        Me.checkboxUNMASKINPUTUVCL = New System.Windows.Forms.CheckBox()
        Me.checkboxUNMASKATILIM = New System.Windows.Forms.CheckBox()
        Me.checkboxUNMASKOTG = New System.Windows.Forms.CheckBox()
        Me.checkboxUNMASKEXTPOWER = New System.Windows.Forms.CheckBox()
        Me.checkboxUNMASKFAULTS = New System.Windows.Forms.CheckBox()
        Me.checkboxUNMASKCHARGER = New System.Windows.Forms.CheckBox()
        Me.groupUSBILIM = New System.Windows.Forms.GroupBox()
        Me.radioUCLPROG1 = New System.Windows.Forms.RadioButton()
        Me.radioU25mA = New System.Windows.Forms.RadioButton()
        Me.radioU900mA = New System.Windows.Forms.RadioButton()
        Me.radioU3000mA = New System.Windows.Forms.RadioButton()
        Me.radioU2750mA = New System.Windows.Forms.RadioButton()
        Me.radioU2500mA = New System.Windows.Forms.RadioButton()
        Me.radioU2250mA = New System.Windows.Forms.RadioButton()
        Me.radioU2000mA = New System.Windows.Forms.RadioButton()
        Me.radioU1750mA = New System.Windows.Forms.RadioButton()
        Me.radioU1500mA = New System.Windows.Forms.RadioButton()
        Me.radioU1250mA = New System.Windows.Forms.RadioButton()
        Me.radioU1000mA = New System.Windows.Forms.RadioButton()
        Me.radioU800mA = New System.Windows.Forms.RadioButton()
        Me.radioU700mA = New System.Windows.Forms.RadioButton()
        Me.radioU600mA = New System.Windows.Forms.RadioButton()
        Me.radioU500mA = New System.Windows.Forms.RadioButton()
        Me.radioU100mA = New System.Windows.Forms.RadioButton()
        Me.groupICHARGE = New System.Windows.Forms.GroupBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.radioIcharge100 = New System.Windows.Forms.RadioButton()
        Me.radioIcharge3750 = New System.Windows.Forms.RadioButton()
        Me.radioIcharge9375 = New System.Windows.Forms.RadioButton()
        Me.radioIcharge8750 = New System.Windows.Forms.RadioButton()
        Me.radioIcharge8125 = New System.Windows.Forms.RadioButton()
        Me.radioIcharge7500 = New System.Windows.Forms.RadioButton()
        Me.radioIcharge6875 = New System.Windows.Forms.RadioButton()
        Me.radioIcharge6250 = New System.Windows.Forms.RadioButton()
        Me.radioIcharge5625 = New System.Windows.Forms.RadioButton()
        Me.radioIcharge5000 = New System.Windows.Forms.RadioButton()
        Me.radioIcharge4375 = New System.Windows.Forms.RadioButton()
        Me.radioIcharge3125 = New System.Windows.Forms.RadioButton()
        Me.radioIcharge2500 = New System.Windows.Forms.RadioButton()
        Me.radioIcharge1875 = New System.Windows.Forms.RadioButton()
        Me.radioIcharge1250 = New System.Windows.Forms.RadioButton()
        Me.radioIcharge0000 = New System.Windows.Forms.RadioButton()
        Me.groupVFLOAT = New System.Windows.Forms.GroupBox()
        Me.radioVFLOAT420 = New System.Windows.Forms.RadioButton()
        Me.radioVFLOAT415 = New System.Windows.Forms.RadioButton()
        Me.radioVFLOAT410 = New System.Windows.Forms.RadioButton()
        Me.radioVFLOAT405 = New System.Windows.Forms.RadioButton()
        Me.groupCXSET = New System.Windows.Forms.GroupBox()
        Me.radioCXSET20 = New System.Windows.Forms.RadioButton()
        Me.radioCXSET10 = New System.Windows.Forms.RadioButton()
        Me.radioCXSET5 = New System.Windows.Forms.RadioButton()
        Me.radioCXSET2 = New System.Windows.Forms.RadioButton()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.cmdQSView = New System.Windows.Forms.Button()
        Me.Logo = New System.Windows.Forms.PictureBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.textboxSubaddress0 = New System.Windows.Forms.TextBox()
        Me.textboxSubaddress1 = New System.Windows.Forms.TextBox()
        Me.textboxSubaddress2 = New System.Windows.Forms.TextBox()
        Me.textboxSubaddress3 = New System.Windows.Forms.TextBox()
        Me.textboxSubaddress4 = New System.Windows.Forms.TextBox()
        Me.textboxSubaddress5 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.textboxSubaddress6 = New System.Windows.Forms.TextBox()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TextBox10 = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.comClearInterrupt = New System.Windows.Forms.Button()
        Me.InterruptFlag = New System.Windows.Forms.Label()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.TextBox11 = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.groupOTGON = New System.Windows.Forms.GroupBox()
        Me.radioLockoutID = New System.Windows.Forms.RadioButton()
        Me.radioEnOTGwID = New System.Windows.Forms.RadioButton()
        Me.checkboxBatteryConditioner = New System.Windows.Forms.CheckBox()
        Me.checkboxInputUVCL = New System.Windows.Forms.CheckBox()
        Me.groupWALLILIM = New System.Windows.Forms.GroupBox()
        Me.radioW25mA = New System.Windows.Forms.RadioButton()
        Me.radioW100mA = New System.Windows.Forms.RadioButton()
        Me.radioW500mA = New System.Windows.Forms.RadioButton()
        Me.radioW600mA = New System.Windows.Forms.RadioButton()
        Me.radioW700mA = New System.Windows.Forms.RadioButton()
        Me.radioW800mA = New System.Windows.Forms.RadioButton()
        Me.radioW900mA = New System.Windows.Forms.RadioButton()
        Me.radioW1000mA = New System.Windows.Forms.RadioButton()
        Me.radioW1250mA = New System.Windows.Forms.RadioButton()
        Me.radioW1500mA = New System.Windows.Forms.RadioButton()
        Me.radioW1750mA = New System.Windows.Forms.RadioButton()
        Me.radioW2000mA = New System.Windows.Forms.RadioButton()
        Me.radioW2250mA = New System.Windows.Forms.RadioButton()
        Me.radioW2500mA = New System.Windows.Forms.RadioButton()
        Me.radioW2750mA = New System.Windows.Forms.RadioButton()
        Me.radioW3000mA = New System.Windows.Forms.RadioButton()
        Me.radioWCLPROG1 = New System.Windows.Forms.RadioButton()
        Me.groupTIMER = New System.Windows.Forms.GroupBox()
        Me.radioTimer1 = New System.Windows.Forms.RadioButton()
        Me.radioTimer2 = New System.Windows.Forms.RadioButton()
        Me.radioTimer4 = New System.Windows.Forms.RadioButton()
        Me.radioTimer8 = New System.Windows.Forms.RadioButton()
        Me.groupInputPriority = New System.Windows.Forms.GroupBox()
        Me.radioWALLInput = New System.Windows.Forms.RadioButton()
        Me.radioUSBInput = New System.Windows.Forms.RadioButton()
        Me.buttonManageBeta = New System.Windows.Forms.Button()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.groupUSBILIM.SuspendLayout()
        Me.groupICHARGE.SuspendLayout()
        Me.groupVFLOAT.SuspendLayout()
        Me.groupCXSET.SuspendLayout()
        CType(Me.Logo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.groupOTGON.SuspendLayout()
        Me.groupWALLILIM.SuspendLayout()
        Me.groupTIMER.SuspendLayout()
        Me.groupInputPriority.SuspendLayout()
        Me.SuspendLayout()
        '
        'checkboxLOWBAT
        '
        Me.checkboxLOWBAT.Appearance = System.Windows.Forms.Appearance.Button
        Me.checkboxLOWBAT.BackColor = System.Drawing.Color.LimeGreen
        Me.checkboxLOWBAT.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.checkboxLOWBAT.Location = New System.Drawing.Point(906, 230)
        Me.checkboxLOWBAT.Margin = New System.Windows.Forms.Padding(4)
        Me.checkboxLOWBAT.Name = "checkboxLOWBAT"
        Me.checkboxLOWBAT.Size = New System.Drawing.Size(350, 30)
        Me.checkboxLOWBAT.TabIndex = 33
        Me.checkboxLOWBAT.Text = "Low Battery Voltage Not Detected"
        Me.checkboxLOWBAT.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.checkboxLOWBAT.UseVisualStyleBackColor = False
        '
        'checkboxENBOOST
        '
        Me.checkboxENBOOST.Appearance = System.Windows.Forms.Appearance.Button
        Me.checkboxENBOOST.BackColor = System.Drawing.Color.Yellow
        Me.checkboxENBOOST.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.checkboxENBOOST.Location = New System.Drawing.Point(904, 575)
        Me.checkboxENBOOST.Margin = New System.Windows.Forms.Padding(4)
        Me.checkboxENBOOST.Name = "checkboxENBOOST"
        Me.checkboxENBOOST.Size = New System.Drawing.Size(350, 30)
        Me.checkboxENBOOST.TabIndex = 30
        Me.checkboxENBOOST.Text = "OTG Boost Regulator Not Enabled"
        Me.checkboxENBOOST.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.checkboxENBOOST.UseVisualStyleBackColor = False
        '
        'checkboxIDDETECT
        '
        Me.checkboxIDDETECT.Appearance = System.Windows.Forms.Appearance.Button
        Me.checkboxIDDETECT.BackColor = System.Drawing.Color.Yellow
        Me.checkboxIDDETECT.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.checkboxIDDETECT.Location = New System.Drawing.Point(904, 605)
        Me.checkboxIDDETECT.Margin = New System.Windows.Forms.Padding(4)
        Me.checkboxIDDETECT.Name = "checkboxIDDETECT"
        Me.checkboxIDDETECT.Size = New System.Drawing.Size(350, 30)
        Me.checkboxIDDETECT.TabIndex = 29
        Me.checkboxIDDETECT.Text = "ID Detect = Do Not Enable OTG Boost Regulator"
        Me.checkboxIDDETECT.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.checkboxIDDETECT.UseVisualStyleBackColor = False
        '
        'checkboxBADCELL
        '
        Me.checkboxBADCELL.Appearance = System.Windows.Forms.Appearance.Button
        Me.checkboxBADCELL.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.checkboxBADCELL.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.checkboxBADCELL.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.checkboxBADCELL.Location = New System.Drawing.Point(906, 325)
        Me.checkboxBADCELL.Margin = New System.Windows.Forms.Padding(4)
        Me.checkboxBADCELL.Name = "checkboxBADCELL"
        Me.checkboxBADCELL.Size = New System.Drawing.Size(350, 30)
        Me.checkboxBADCELL.TabIndex = 33
        Me.checkboxBADCELL.Text = "Bad Battery Cell Not Detected"
        Me.checkboxBADCELL.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.checkboxBADCELL.UseVisualStyleBackColor = False
        '
        'checkboxOTGFAULT
        '
        Me.checkboxOTGFAULT.Appearance = System.Windows.Forms.Appearance.Button
        Me.checkboxOTGFAULT.BackColor = System.Drawing.Color.Yellow
        Me.checkboxOTGFAULT.Checked = True
        Me.checkboxOTGFAULT.CheckState = System.Windows.Forms.CheckState.Indeterminate
        Me.checkboxOTGFAULT.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.checkboxOTGFAULT.Location = New System.Drawing.Point(906, 355)
        Me.checkboxOTGFAULT.Margin = New System.Windows.Forms.Padding(4)
        Me.checkboxOTGFAULT.Name = "checkboxOTGFAULT"
        Me.checkboxOTGFAULT.Size = New System.Drawing.Size(350, 30)
        Me.checkboxOTGFAULT.TabIndex = 32
        Me.checkboxOTGFAULT.Text = "OTG Regulator Not On"
        Me.checkboxOTGFAULT.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.checkboxOTGFAULT.UseVisualStyleBackColor = False
        '
        'checkboxOVPACTIVE
        '
        Me.checkboxOVPACTIVE.Appearance = System.Windows.Forms.Appearance.Button
        Me.checkboxOVPACTIVE.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.checkboxOVPACTIVE.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.checkboxOVPACTIVE.Location = New System.Drawing.Point(906, 295)
        Me.checkboxOVPACTIVE.Margin = New System.Windows.Forms.Padding(4)
        Me.checkboxOVPACTIVE.Name = "checkboxOVPACTIVE"
        Me.checkboxOVPACTIVE.Size = New System.Drawing.Size(350, 30)
        Me.checkboxOVPACTIVE.TabIndex = 31
        Me.checkboxOVPACTIVE.Text = "Input OverVoltage Not Detected"
        Me.checkboxOVPACTIVE.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.checkboxOVPACTIVE.UseVisualStyleBackColor = False
        '
        'checkboxINPUTUVCLACTIVE
        '
        Me.checkboxINPUTUVCLACTIVE.Appearance = System.Windows.Forms.Appearance.Button
        Me.checkboxINPUTUVCLACTIVE.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.checkboxINPUTUVCLACTIVE.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.checkboxINPUTUVCLACTIVE.Location = New System.Drawing.Point(904, 735)
        Me.checkboxINPUTUVCLACTIVE.Margin = New System.Windows.Forms.Padding(4)
        Me.checkboxINPUTUVCLACTIVE.Name = "checkboxINPUTUVCLACTIVE"
        Me.checkboxINPUTUVCLACTIVE.Size = New System.Drawing.Size(350, 31)
        Me.checkboxINPUTUVCLACTIVE.TabIndex = 30
        Me.checkboxINPUTUVCLACTIVE.Text = "Input UV Current Limit Not Detected"
        Me.checkboxINPUTUVCLACTIVE.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.checkboxINPUTUVCLACTIVE.UseVisualStyleBackColor = False
        '
        'checkboxATILIM
        '
        Me.checkboxATILIM.Appearance = System.Windows.Forms.Appearance.Button
        Me.checkboxATILIM.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.checkboxATILIM.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.checkboxATILIM.Location = New System.Drawing.Point(904, 670)
        Me.checkboxATILIM.Margin = New System.Windows.Forms.Padding(4)
        Me.checkboxATILIM.Name = "checkboxATILIM"
        Me.checkboxATILIM.Size = New System.Drawing.Size(350, 31)
        Me.checkboxATILIM.TabIndex = 28
        Me.checkboxATILIM.Text = "Input Current Limit Not Detected"
        Me.checkboxATILIM.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.checkboxATILIM.UseVisualStyleBackColor = False
        '
        'checkboxWALLSENSGD
        '
        Me.checkboxWALLSENSGD.Appearance = System.Windows.Forms.Appearance.Button
        Me.checkboxWALLSENSGD.BackColor = System.Drawing.Color.Red
        Me.checkboxWALLSENSGD.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.checkboxWALLSENSGD.Location = New System.Drawing.Point(906, 480)
        Me.checkboxWALLSENSGD.Margin = New System.Windows.Forms.Padding(4)
        Me.checkboxWALLSENSGD.Name = "checkboxWALLSENSGD"
        Me.checkboxWALLSENSGD.Size = New System.Drawing.Size(350, 30)
        Me.checkboxWALLSENSGD.TabIndex = 27
        Me.checkboxWALLSENSGD.Text = "WALL Input Voltage Not Available"
        Me.checkboxWALLSENSGD.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.checkboxWALLSENSGD.UseVisualStyleBackColor = False
        '
        'checkboxUSBSENSGD
        '
        Me.checkboxUSBSENSGD.Appearance = System.Windows.Forms.Appearance.Button
        Me.checkboxUSBSENSGD.BackColor = System.Drawing.Color.Red
        Me.checkboxUSBSENSGD.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.checkboxUSBSENSGD.Location = New System.Drawing.Point(906, 450)
        Me.checkboxUSBSENSGD.Margin = New System.Windows.Forms.Padding(4)
        Me.checkboxUSBSENSGD.Name = "checkboxUSBSENSGD"
        Me.checkboxUSBSENSGD.Size = New System.Drawing.Size(350, 30)
        Me.checkboxUSBSENSGD.TabIndex = 26
        Me.checkboxUSBSENSGD.Text = "USB Input Voltage Not Available"
        Me.checkboxUSBSENSGD.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.checkboxUSBSENSGD.UseVisualStyleBackColor = False
        '
        'checkboxEXTPWRGD
        '
        Me.checkboxEXTPWRGD.Appearance = System.Windows.Forms.Appearance.Button
        Me.checkboxEXTPWRGD.BackColor = System.Drawing.Color.Red
        Me.checkboxEXTPWRGD.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.checkboxEXTPWRGD.Location = New System.Drawing.Point(906, 510)
        Me.checkboxEXTPWRGD.Margin = New System.Windows.Forms.Padding(4)
        Me.checkboxEXTPWRGD.Name = "checkboxEXTPWRGD"
        Me.checkboxEXTPWRGD.Size = New System.Drawing.Size(350, 30)
        Me.checkboxEXTPWRGD.TabIndex = 25
        Me.checkboxEXTPWRGD.Text = "External Power Not Available"
        Me.checkboxEXTPWRGD.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.checkboxEXTPWRGD.UseVisualStyleBackColor = False
        '
        'checkboxUSERFORCEOTG
        '
        Me.checkboxUSERFORCEOTG.AutoSize = True
        Me.checkboxUSERFORCEOTG.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.checkboxUSERFORCEOTG.Location = New System.Drawing.Point(575, 632)
        Me.checkboxUSERFORCEOTG.Margin = New System.Windows.Forms.Padding(4)
        Me.checkboxUSERFORCEOTG.Name = "checkboxUSERFORCEOTG"
        Me.checkboxUSERFORCEOTG.Size = New System.Drawing.Size(197, 23)
        Me.checkboxUSERFORCEOTG.TabIndex = 10
        Me.checkboxUSERFORCEOTG.Text = "Force OTG Boost On"
        Me.checkboxUSERFORCEOTG.UseVisualStyleBackColor = True
        '
        'checkboxUNMASKINPUTUVCL
        '
        Me.checkboxUNMASKINPUTUVCL.AutoSize = True
        Me.checkboxUNMASKINPUTUVCL.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.checkboxUNMASKINPUTUVCL.Location = New System.Drawing.Point(874, 710)
        Me.checkboxUNMASKINPUTUVCL.Margin = New System.Windows.Forms.Padding(4)
        Me.checkboxUNMASKINPUTUVCL.Name = "checkboxUNMASKINPUTUVCL"
        Me.checkboxUNMASKINPUTUVCL.Size = New System.Drawing.Size(253, 23)
        Me.checkboxUNMASKINPUTUVCL.TabIndex = 19
        Me.checkboxUNMASKINPUTUVCL.Text = "Enable Input UVCL Interrupt"
        Me.checkboxUNMASKINPUTUVCL.UseVisualStyleBackColor = True
        '
        'checkboxUNMASKATILIM
        '
        Me.checkboxUNMASKATILIM.AutoSize = True
        Me.checkboxUNMASKATILIM.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.checkboxUNMASKATILIM.Location = New System.Drawing.Point(874, 645)
        Me.checkboxUNMASKATILIM.Margin = New System.Windows.Forms.Padding(4)
        Me.checkboxUNMASKATILIM.Name = "checkboxUNMASKATILIM"
        Me.checkboxUNMASKATILIM.Size = New System.Drawing.Size(312, 23)
        Me.checkboxUNMASKATILIM.TabIndex = 18
        Me.checkboxUNMASKATILIM.Text = "Enable Input Current Limit Interrupt"
        Me.checkboxUNMASKATILIM.UseVisualStyleBackColor = True
        '
        'checkboxUNMASKOTG
        '
        Me.checkboxUNMASKOTG.AutoSize = True
        Me.checkboxUNMASKOTG.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.checkboxUNMASKOTG.Location = New System.Drawing.Point(874, 550)
        Me.checkboxUNMASKOTG.Margin = New System.Windows.Forms.Padding(4)
        Me.checkboxUNMASKOTG.Name = "checkboxUNMASKOTG"
        Me.checkboxUNMASKOTG.Size = New System.Drawing.Size(208, 23)
        Me.checkboxUNMASKOTG.TabIndex = 16
        Me.checkboxUNMASKOTG.Text = "Enable OTG Interrupts"
        Me.checkboxUNMASKOTG.UseVisualStyleBackColor = True
        '
        'checkboxUNMASKEXTPOWER
        '
        Me.checkboxUNMASKEXTPOWER.AutoSize = True
        Me.checkboxUNMASKEXTPOWER.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.checkboxUNMASKEXTPOWER.Location = New System.Drawing.Point(874, 425)
        Me.checkboxUNMASKEXTPOWER.Margin = New System.Windows.Forms.Padding(4)
        Me.checkboxUNMASKEXTPOWER.Name = "checkboxUNMASKEXTPOWER"
        Me.checkboxUNMASKEXTPOWER.Size = New System.Drawing.Size(292, 23)
        Me.checkboxUNMASKEXTPOWER.TabIndex = 15
        Me.checkboxUNMASKEXTPOWER.Text = "Enable External Power Interrupts"
        Me.checkboxUNMASKEXTPOWER.UseVisualStyleBackColor = True
        '
        'checkboxUNMASKFAULTS
        '
        Me.checkboxUNMASKFAULTS.AutoSize = True
        Me.checkboxUNMASKFAULTS.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.checkboxUNMASKFAULTS.Location = New System.Drawing.Point(874, 270)
        Me.checkboxUNMASKFAULTS.Margin = New System.Windows.Forms.Padding(4)
        Me.checkboxUNMASKFAULTS.Name = "checkboxUNMASKFAULTS"
        Me.checkboxUNMASKFAULTS.Size = New System.Drawing.Size(223, 23)
        Me.checkboxUNMASKFAULTS.TabIndex = 14
        Me.checkboxUNMASKFAULTS.Text = "Enable FAULT Interrupts"
        Me.checkboxUNMASKFAULTS.UseVisualStyleBackColor = True
        '
        'checkboxUNMASKCHARGER
        '
        Me.checkboxUNMASKCHARGER.AutoSize = True
        Me.checkboxUNMASKCHARGER.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.checkboxUNMASKCHARGER.Location = New System.Drawing.Point(874, 95)
        Me.checkboxUNMASKCHARGER.Margin = New System.Windows.Forms.Padding(4)
        Me.checkboxUNMASKCHARGER.Name = "checkboxUNMASKCHARGER"
        Me.checkboxUNMASKCHARGER.Size = New System.Drawing.Size(311, 23)
        Me.checkboxUNMASKCHARGER.TabIndex = 13
        Me.checkboxUNMASKCHARGER.Text = "Enable CHARGER Status Interrupts"
        Me.checkboxUNMASKCHARGER.UseVisualStyleBackColor = True
        '
        'groupUSBILIM
        '
        Me.groupUSBILIM.Controls.Add(Me.radioUCLPROG1)
        Me.groupUSBILIM.Controls.Add(Me.radioU25mA)
        Me.groupUSBILIM.Controls.Add(Me.radioU900mA)
        Me.groupUSBILIM.Controls.Add(Me.radioU3000mA)
        Me.groupUSBILIM.Controls.Add(Me.radioU2750mA)
        Me.groupUSBILIM.Controls.Add(Me.radioU2500mA)
        Me.groupUSBILIM.Controls.Add(Me.radioU2250mA)
        Me.groupUSBILIM.Controls.Add(Me.radioU2000mA)
        Me.groupUSBILIM.Controls.Add(Me.radioU1750mA)
        Me.groupUSBILIM.Controls.Add(Me.radioU1500mA)
        Me.groupUSBILIM.Controls.Add(Me.radioU1250mA)
        Me.groupUSBILIM.Controls.Add(Me.radioU1000mA)
        Me.groupUSBILIM.Controls.Add(Me.radioU800mA)
        Me.groupUSBILIM.Controls.Add(Me.radioU700mA)
        Me.groupUSBILIM.Controls.Add(Me.radioU600mA)
        Me.groupUSBILIM.Controls.Add(Me.radioU500mA)
        Me.groupUSBILIM.Controls.Add(Me.radioU100mA)
        Me.groupUSBILIM.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.groupUSBILIM.Location = New System.Drawing.Point(6, 229)
        Me.groupUSBILIM.Margin = New System.Windows.Forms.Padding(4)
        Me.groupUSBILIM.Name = "groupUSBILIM"
        Me.groupUSBILIM.Padding = New System.Windows.Forms.Padding(4)
        Me.groupUSBILIM.Size = New System.Drawing.Size(120, 552)
        Me.groupUSBILIM.TabIndex = 1
        Me.groupUSBILIM.TabStop = False
        Me.groupUSBILIM.Text = "USB ILIM"
        '
        'radioUCLPROG1
        '
        Me.radioUCLPROG1.AutoSize = True
        Me.radioUCLPROG1.Location = New System.Drawing.Point(8, 26)
        Me.radioUCLPROG1.Margin = New System.Windows.Forms.Padding(4)
        Me.radioUCLPROG1.Name = "radioUCLPROG1"
        Me.radioUCLPROG1.Size = New System.Drawing.Size(110, 23)
        Me.radioUCLPROG1.TabIndex = 15
        Me.radioUCLPROG1.TabStop = True
        Me.radioUCLPROG1.Text = "CLPROG1"
        Me.radioUCLPROG1.UseVisualStyleBackColor = True
        '
        'radioU25mA
        '
        Me.radioU25mA.AutoSize = True
        Me.radioU25mA.Location = New System.Drawing.Point(8, 520)
        Me.radioU25mA.Margin = New System.Windows.Forms.Padding(4)
        Me.radioU25mA.Name = "radioU25mA"
        Me.radioU25mA.Size = New System.Drawing.Size(78, 23)
        Me.radioU25mA.TabIndex = 16
        Me.radioU25mA.TabStop = True
        Me.radioU25mA.Text = "2.5mA"
        Me.radioU25mA.UseVisualStyleBackColor = True
        '
        'radioU900mA
        '
        Me.radioU900mA.AutoSize = True
        Me.radioU900mA.Location = New System.Drawing.Point(8, 335)
        Me.radioU900mA.Margin = New System.Windows.Forms.Padding(4)
        Me.radioU900mA.Name = "radioU900mA"
        Me.radioU900mA.Size = New System.Drawing.Size(82, 23)
        Me.radioU900mA.TabIndex = 5
        Me.radioU900mA.TabStop = True
        Me.radioU900mA.Text = "900mA"
        Me.radioU900mA.UseVisualStyleBackColor = True
        '
        'radioU3000mA
        '
        Me.radioU3000mA.AutoSize = True
        Me.radioU3000mA.Location = New System.Drawing.Point(8, 58)
        Me.radioU3000mA.Margin = New System.Windows.Forms.Padding(4)
        Me.radioU3000mA.Name = "radioU3000mA"
        Me.radioU3000mA.Size = New System.Drawing.Size(91, 23)
        Me.radioU3000mA.TabIndex = 14
        Me.radioU3000mA.TabStop = True
        Me.radioU3000mA.Text = "3000mA"
        Me.radioU3000mA.UseVisualStyleBackColor = True
        '
        'radioU2750mA
        '
        Me.radioU2750mA.AutoSize = True
        Me.radioU2750mA.Location = New System.Drawing.Point(8, 88)
        Me.radioU2750mA.Margin = New System.Windows.Forms.Padding(4)
        Me.radioU2750mA.Name = "radioU2750mA"
        Me.radioU2750mA.Size = New System.Drawing.Size(91, 23)
        Me.radioU2750mA.TabIndex = 13
        Me.radioU2750mA.TabStop = True
        Me.radioU2750mA.Text = "2750mA"
        Me.radioU2750mA.UseVisualStyleBackColor = True
        '
        'radioU2500mA
        '
        Me.radioU2500mA.AutoSize = True
        Me.radioU2500mA.Location = New System.Drawing.Point(8, 119)
        Me.radioU2500mA.Margin = New System.Windows.Forms.Padding(4)
        Me.radioU2500mA.Name = "radioU2500mA"
        Me.radioU2500mA.Size = New System.Drawing.Size(91, 23)
        Me.radioU2500mA.TabIndex = 12
        Me.radioU2500mA.TabStop = True
        Me.radioU2500mA.Text = "2500mA"
        Me.radioU2500mA.UseVisualStyleBackColor = True
        '
        'radioU2250mA
        '
        Me.radioU2250mA.AutoSize = True
        Me.radioU2250mA.Location = New System.Drawing.Point(8, 150)
        Me.radioU2250mA.Margin = New System.Windows.Forms.Padding(4)
        Me.radioU2250mA.Name = "radioU2250mA"
        Me.radioU2250mA.Size = New System.Drawing.Size(91, 23)
        Me.radioU2250mA.TabIndex = 11
        Me.radioU2250mA.TabStop = True
        Me.radioU2250mA.Text = "2250mA"
        Me.radioU2250mA.UseVisualStyleBackColor = True
        '
        'radioU2000mA
        '
        Me.radioU2000mA.AutoSize = True
        Me.radioU2000mA.Location = New System.Drawing.Point(8, 180)
        Me.radioU2000mA.Margin = New System.Windows.Forms.Padding(4)
        Me.radioU2000mA.Name = "radioU2000mA"
        Me.radioU2000mA.Size = New System.Drawing.Size(91, 23)
        Me.radioU2000mA.TabIndex = 10
        Me.radioU2000mA.TabStop = True
        Me.radioU2000mA.Text = "2000mA"
        Me.radioU2000mA.UseVisualStyleBackColor = True
        '
        'radioU1750mA
        '
        Me.radioU1750mA.AutoSize = True
        Me.radioU1750mA.Location = New System.Drawing.Point(8, 211)
        Me.radioU1750mA.Margin = New System.Windows.Forms.Padding(4)
        Me.radioU1750mA.Name = "radioU1750mA"
        Me.radioU1750mA.Size = New System.Drawing.Size(91, 23)
        Me.radioU1750mA.TabIndex = 9
        Me.radioU1750mA.TabStop = True
        Me.radioU1750mA.Text = "1750mA"
        Me.radioU1750mA.UseVisualStyleBackColor = True
        '
        'radioU1500mA
        '
        Me.radioU1500mA.AutoSize = True
        Me.radioU1500mA.Location = New System.Drawing.Point(8, 242)
        Me.radioU1500mA.Margin = New System.Windows.Forms.Padding(4)
        Me.radioU1500mA.Name = "radioU1500mA"
        Me.radioU1500mA.Size = New System.Drawing.Size(91, 23)
        Me.radioU1500mA.TabIndex = 8
        Me.radioU1500mA.TabStop = True
        Me.radioU1500mA.Text = "1500mA"
        Me.radioU1500mA.UseVisualStyleBackColor = True
        '
        'radioU1250mA
        '
        Me.radioU1250mA.AutoSize = True
        Me.radioU1250mA.Location = New System.Drawing.Point(8, 272)
        Me.radioU1250mA.Margin = New System.Windows.Forms.Padding(4)
        Me.radioU1250mA.Name = "radioU1250mA"
        Me.radioU1250mA.Size = New System.Drawing.Size(91, 23)
        Me.radioU1250mA.TabIndex = 7
        Me.radioU1250mA.TabStop = True
        Me.radioU1250mA.Text = "1250mA"
        Me.radioU1250mA.UseVisualStyleBackColor = True
        '
        'radioU1000mA
        '
        Me.radioU1000mA.AutoSize = True
        Me.radioU1000mA.Location = New System.Drawing.Point(8, 304)
        Me.radioU1000mA.Margin = New System.Windows.Forms.Padding(4)
        Me.radioU1000mA.Name = "radioU1000mA"
        Me.radioU1000mA.Size = New System.Drawing.Size(91, 23)
        Me.radioU1000mA.TabIndex = 6
        Me.radioU1000mA.TabStop = True
        Me.radioU1000mA.Text = "1000mA"
        Me.radioU1000mA.UseVisualStyleBackColor = True
        '
        'radioU800mA
        '
        Me.radioU800mA.AutoSize = True
        Me.radioU800mA.Location = New System.Drawing.Point(8, 366)
        Me.radioU800mA.Margin = New System.Windows.Forms.Padding(4)
        Me.radioU800mA.Name = "radioU800mA"
        Me.radioU800mA.Size = New System.Drawing.Size(82, 23)
        Me.radioU800mA.TabIndex = 4
        Me.radioU800mA.TabStop = True
        Me.radioU800mA.Text = "800mA"
        Me.radioU800mA.UseVisualStyleBackColor = True
        '
        'radioU700mA
        '
        Me.radioU700mA.AutoSize = True
        Me.radioU700mA.Location = New System.Drawing.Point(8, 398)
        Me.radioU700mA.Margin = New System.Windows.Forms.Padding(4)
        Me.radioU700mA.Name = "radioU700mA"
        Me.radioU700mA.Size = New System.Drawing.Size(82, 23)
        Me.radioU700mA.TabIndex = 3
        Me.radioU700mA.TabStop = True
        Me.radioU700mA.Text = "700mA"
        Me.radioU700mA.UseVisualStyleBackColor = True
        '
        'radioU600mA
        '
        Me.radioU600mA.AutoSize = True
        Me.radioU600mA.Location = New System.Drawing.Point(8, 428)
        Me.radioU600mA.Margin = New System.Windows.Forms.Padding(4)
        Me.radioU600mA.Name = "radioU600mA"
        Me.radioU600mA.Size = New System.Drawing.Size(82, 23)
        Me.radioU600mA.TabIndex = 2
        Me.radioU600mA.TabStop = True
        Me.radioU600mA.Text = "600mA"
        Me.radioU600mA.UseVisualStyleBackColor = True
        '
        'radioU500mA
        '
        Me.radioU500mA.AutoSize = True
        Me.radioU500mA.Location = New System.Drawing.Point(8, 458)
        Me.radioU500mA.Margin = New System.Windows.Forms.Padding(4)
        Me.radioU500mA.Name = "radioU500mA"
        Me.radioU500mA.Size = New System.Drawing.Size(82, 23)
        Me.radioU500mA.TabIndex = 1
        Me.radioU500mA.TabStop = True
        Me.radioU500mA.Text = "500mA"
        Me.radioU500mA.UseVisualStyleBackColor = True
        '
        'radioU100mA
        '
        Me.radioU100mA.AutoSize = True
        Me.radioU100mA.Checked = True
        Me.radioU100mA.Location = New System.Drawing.Point(8, 489)
        Me.radioU100mA.Margin = New System.Windows.Forms.Padding(4)
        Me.radioU100mA.Name = "radioU100mA"
        Me.radioU100mA.Size = New System.Drawing.Size(82, 23)
        Me.radioU100mA.TabIndex = 0
        Me.radioU100mA.TabStop = True
        Me.radioU100mA.Text = "100mA"
        Me.radioU100mA.UseVisualStyleBackColor = True
        '
        'groupICHARGE
        '
        Me.groupICHARGE.Controls.Add(Me.Label13)
        Me.groupICHARGE.Controls.Add(Me.radioIcharge100)
        Me.groupICHARGE.Controls.Add(Me.radioIcharge3750)
        Me.groupICHARGE.Controls.Add(Me.radioIcharge9375)
        Me.groupICHARGE.Controls.Add(Me.radioIcharge8750)
        Me.groupICHARGE.Controls.Add(Me.radioIcharge8125)
        Me.groupICHARGE.Controls.Add(Me.radioIcharge7500)
        Me.groupICHARGE.Controls.Add(Me.radioIcharge6875)
        Me.groupICHARGE.Controls.Add(Me.radioIcharge6250)
        Me.groupICHARGE.Controls.Add(Me.radioIcharge5625)
        Me.groupICHARGE.Controls.Add(Me.radioIcharge5000)
        Me.groupICHARGE.Controls.Add(Me.radioIcharge4375)
        Me.groupICHARGE.Controls.Add(Me.radioIcharge3125)
        Me.groupICHARGE.Controls.Add(Me.radioIcharge2500)
        Me.groupICHARGE.Controls.Add(Me.radioIcharge1875)
        Me.groupICHARGE.Controls.Add(Me.radioIcharge1250)
        Me.groupICHARGE.Controls.Add(Me.radioIcharge0000)
        Me.groupICHARGE.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.groupICHARGE.Location = New System.Drawing.Point(290, 230)
        Me.groupICHARGE.Margin = New System.Windows.Forms.Padding(4)
        Me.groupICHARGE.Name = "groupICHARGE"
        Me.groupICHARGE.Padding = New System.Windows.Forms.Padding(4)
        Me.groupICHARGE.Size = New System.Drawing.Size(120, 552)
        Me.groupICHARGE.TabIndex = 3
        Me.groupICHARGE.TabStop = False
        Me.groupICHARGE.Text = "Icharge %"
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(4, 29)
        Me.Label13.Margin = New System.Windows.Forms.Padding(0)
        Me.Label13.MaximumSize = New System.Drawing.Size(110, 50)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(110, 19)
        Me.Label13.TabIndex = 16
        Me.Label13.Text = "Label13"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'radioIcharge100
        '
        Me.radioIcharge100.AutoSize = True
        Me.radioIcharge100.Checked = True
        Me.radioIcharge100.Location = New System.Drawing.Point(8, 58)
        Me.radioIcharge100.Margin = New System.Windows.Forms.Padding(4)
        Me.radioIcharge100.Name = "radioIcharge100"
        Me.radioIcharge100.Size = New System.Drawing.Size(87, 23)
        Me.radioIcharge100.TabIndex = 0
        Me.radioIcharge100.TabStop = True
        Me.radioIcharge100.Text = "100.0%"
        Me.radioIcharge100.UseVisualStyleBackColor = True
        '
        'radioIcharge3750
        '
        Me.radioIcharge3750.AutoSize = True
        Me.radioIcharge3750.Location = New System.Drawing.Point(8, 366)
        Me.radioIcharge3750.Margin = New System.Windows.Forms.Padding(4)
        Me.radioIcharge3750.Name = "radioIcharge3750"
        Me.radioIcharge3750.Size = New System.Drawing.Size(87, 23)
        Me.radioIcharge3750.TabIndex = 10
        Me.radioIcharge3750.TabStop = True
        Me.radioIcharge3750.Text = "37.50%"
        Me.radioIcharge3750.UseVisualStyleBackColor = True
        '
        'radioIcharge9375
        '
        Me.radioIcharge9375.AutoSize = True
        Me.radioIcharge9375.Location = New System.Drawing.Point(8, 88)
        Me.radioIcharge9375.Margin = New System.Windows.Forms.Padding(4)
        Me.radioIcharge9375.Name = "radioIcharge9375"
        Me.radioIcharge9375.Size = New System.Drawing.Size(87, 23)
        Me.radioIcharge9375.TabIndex = 1
        Me.radioIcharge9375.TabStop = True
        Me.radioIcharge9375.Text = "93.75%"
        Me.radioIcharge9375.UseVisualStyleBackColor = True
        '
        'radioIcharge8750
        '
        Me.radioIcharge8750.AutoSize = True
        Me.radioIcharge8750.Location = New System.Drawing.Point(8, 119)
        Me.radioIcharge8750.Margin = New System.Windows.Forms.Padding(4)
        Me.radioIcharge8750.Name = "radioIcharge8750"
        Me.radioIcharge8750.Size = New System.Drawing.Size(87, 23)
        Me.radioIcharge8750.TabIndex = 2
        Me.radioIcharge8750.TabStop = True
        Me.radioIcharge8750.Text = "87.50%"
        Me.radioIcharge8750.UseVisualStyleBackColor = True
        '
        'radioIcharge8125
        '
        Me.radioIcharge8125.AutoSize = True
        Me.radioIcharge8125.Location = New System.Drawing.Point(8, 150)
        Me.radioIcharge8125.Margin = New System.Windows.Forms.Padding(4)
        Me.radioIcharge8125.Name = "radioIcharge8125"
        Me.radioIcharge8125.Size = New System.Drawing.Size(87, 23)
        Me.radioIcharge8125.TabIndex = 3
        Me.radioIcharge8125.TabStop = True
        Me.radioIcharge8125.Text = "81.25%"
        Me.radioIcharge8125.UseVisualStyleBackColor = True
        '
        'radioIcharge7500
        '
        Me.radioIcharge7500.AutoSize = True
        Me.radioIcharge7500.Location = New System.Drawing.Point(8, 180)
        Me.radioIcharge7500.Margin = New System.Windows.Forms.Padding(4)
        Me.radioIcharge7500.Name = "radioIcharge7500"
        Me.radioIcharge7500.Size = New System.Drawing.Size(87, 23)
        Me.radioIcharge7500.TabIndex = 4
        Me.radioIcharge7500.TabStop = True
        Me.radioIcharge7500.Text = "75.00%"
        Me.radioIcharge7500.UseVisualStyleBackColor = True
        '
        'radioIcharge6875
        '
        Me.radioIcharge6875.AutoSize = True
        Me.radioIcharge6875.Location = New System.Drawing.Point(8, 211)
        Me.radioIcharge6875.Margin = New System.Windows.Forms.Padding(4)
        Me.radioIcharge6875.Name = "radioIcharge6875"
        Me.radioIcharge6875.Size = New System.Drawing.Size(87, 23)
        Me.radioIcharge6875.TabIndex = 5
        Me.radioIcharge6875.TabStop = True
        Me.radioIcharge6875.Text = "68.75%"
        Me.radioIcharge6875.UseVisualStyleBackColor = True
        '
        'radioIcharge6250
        '
        Me.radioIcharge6250.AutoSize = True
        Me.radioIcharge6250.Location = New System.Drawing.Point(8, 242)
        Me.radioIcharge6250.Margin = New System.Windows.Forms.Padding(4)
        Me.radioIcharge6250.Name = "radioIcharge6250"
        Me.radioIcharge6250.Size = New System.Drawing.Size(87, 23)
        Me.radioIcharge6250.TabIndex = 6
        Me.radioIcharge6250.TabStop = True
        Me.radioIcharge6250.Text = "62.50%"
        Me.radioIcharge6250.UseVisualStyleBackColor = True
        '
        'radioIcharge5625
        '
        Me.radioIcharge5625.AutoSize = True
        Me.radioIcharge5625.Location = New System.Drawing.Point(8, 272)
        Me.radioIcharge5625.Margin = New System.Windows.Forms.Padding(4)
        Me.radioIcharge5625.Name = "radioIcharge5625"
        Me.radioIcharge5625.Size = New System.Drawing.Size(87, 23)
        Me.radioIcharge5625.TabIndex = 7
        Me.radioIcharge5625.TabStop = True
        Me.radioIcharge5625.Text = "56.25%"
        Me.radioIcharge5625.UseVisualStyleBackColor = True
        '
        'radioIcharge5000
        '
        Me.radioIcharge5000.AutoSize = True
        Me.radioIcharge5000.Location = New System.Drawing.Point(8, 304)
        Me.radioIcharge5000.Margin = New System.Windows.Forms.Padding(4)
        Me.radioIcharge5000.Name = "radioIcharge5000"
        Me.radioIcharge5000.Size = New System.Drawing.Size(87, 23)
        Me.radioIcharge5000.TabIndex = 8
        Me.radioIcharge5000.TabStop = True
        Me.radioIcharge5000.Text = "50.00%"
        Me.radioIcharge5000.UseVisualStyleBackColor = True
        '
        'radioIcharge4375
        '
        Me.radioIcharge4375.AutoSize = True
        Me.radioIcharge4375.Location = New System.Drawing.Point(8, 335)
        Me.radioIcharge4375.Margin = New System.Windows.Forms.Padding(4)
        Me.radioIcharge4375.Name = "radioIcharge4375"
        Me.radioIcharge4375.Size = New System.Drawing.Size(87, 23)
        Me.radioIcharge4375.TabIndex = 9
        Me.radioIcharge4375.TabStop = True
        Me.radioIcharge4375.Text = "43.75%"
        Me.radioIcharge4375.UseVisualStyleBackColor = True
        '
        'radioIcharge3125
        '
        Me.radioIcharge3125.AutoSize = True
        Me.radioIcharge3125.Location = New System.Drawing.Point(8, 398)
        Me.radioIcharge3125.Margin = New System.Windows.Forms.Padding(4)
        Me.radioIcharge3125.Name = "radioIcharge3125"
        Me.radioIcharge3125.Size = New System.Drawing.Size(87, 23)
        Me.radioIcharge3125.TabIndex = 11
        Me.radioIcharge3125.TabStop = True
        Me.radioIcharge3125.Text = "31.25%"
        Me.radioIcharge3125.UseVisualStyleBackColor = True
        '
        'radioIcharge2500
        '
        Me.radioIcharge2500.AutoSize = True
        Me.radioIcharge2500.Location = New System.Drawing.Point(8, 428)
        Me.radioIcharge2500.Margin = New System.Windows.Forms.Padding(4)
        Me.radioIcharge2500.Name = "radioIcharge2500"
        Me.radioIcharge2500.Size = New System.Drawing.Size(87, 23)
        Me.radioIcharge2500.TabIndex = 12
        Me.radioIcharge2500.TabStop = True
        Me.radioIcharge2500.Text = "25.00%"
        Me.radioIcharge2500.UseVisualStyleBackColor = True
        '
        'radioIcharge1875
        '
        Me.radioIcharge1875.AutoSize = True
        Me.radioIcharge1875.Location = New System.Drawing.Point(8, 458)
        Me.radioIcharge1875.Margin = New System.Windows.Forms.Padding(4)
        Me.radioIcharge1875.Name = "radioIcharge1875"
        Me.radioIcharge1875.Size = New System.Drawing.Size(87, 23)
        Me.radioIcharge1875.TabIndex = 13
        Me.radioIcharge1875.TabStop = True
        Me.radioIcharge1875.Text = "18.75%"
        Me.radioIcharge1875.UseVisualStyleBackColor = True
        '
        'radioIcharge1250
        '
        Me.radioIcharge1250.AutoSize = True
        Me.radioIcharge1250.Location = New System.Drawing.Point(9, 489)
        Me.radioIcharge1250.Margin = New System.Windows.Forms.Padding(4)
        Me.radioIcharge1250.Name = "radioIcharge1250"
        Me.radioIcharge1250.Size = New System.Drawing.Size(87, 23)
        Me.radioIcharge1250.TabIndex = 14
        Me.radioIcharge1250.TabStop = True
        Me.radioIcharge1250.Text = "12.50%"
        Me.radioIcharge1250.UseVisualStyleBackColor = True
        '
        'radioIcharge0000
        '
        Me.radioIcharge0000.AutoSize = True
        Me.radioIcharge0000.Location = New System.Drawing.Point(9, 520)
        Me.radioIcharge0000.Margin = New System.Windows.Forms.Padding(4)
        Me.radioIcharge0000.Name = "radioIcharge0000"
        Me.radioIcharge0000.Size = New System.Drawing.Size(97, 23)
        Me.radioIcharge0000.TabIndex = 15
        Me.radioIcharge0000.TabStop = True
        Me.radioIcharge0000.Text = "Disabled"
        Me.radioIcharge0000.UseVisualStyleBackColor = True
        '
        'groupVFLOAT
        '
        Me.groupVFLOAT.Controls.Add(Me.radioVFLOAT420)
        Me.groupVFLOAT.Controls.Add(Me.radioVFLOAT415)
        Me.groupVFLOAT.Controls.Add(Me.radioVFLOAT410)
        Me.groupVFLOAT.Controls.Add(Me.radioVFLOAT405)
        Me.groupVFLOAT.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.groupVFLOAT.Location = New System.Drawing.Point(431, 598)
        Me.groupVFLOAT.Margin = New System.Windows.Forms.Padding(4)
        Me.groupVFLOAT.Name = "groupVFLOAT"
        Me.groupVFLOAT.Padding = New System.Windows.Forms.Padding(4)
        Me.groupVFLOAT.Size = New System.Drawing.Size(127, 165)
        Me.groupVFLOAT.TabIndex = 6
        Me.groupVFLOAT.TabStop = False
        Me.groupVFLOAT.Text = "Vfloat"
        '
        'radioVFLOAT420
        '
        Me.radioVFLOAT420.AutoSize = True
        Me.radioVFLOAT420.Location = New System.Drawing.Point(8, 26)
        Me.radioVFLOAT420.Margin = New System.Windows.Forms.Padding(4)
        Me.radioVFLOAT420.Name = "radioVFLOAT420"
        Me.radioVFLOAT420.Size = New System.Drawing.Size(73, 23)
        Me.radioVFLOAT420.TabIndex = 3
        Me.radioVFLOAT420.TabStop = True
        Me.radioVFLOAT420.Text = "4.20V"
        Me.radioVFLOAT420.UseVisualStyleBackColor = True
        '
        'radioVFLOAT415
        '
        Me.radioVFLOAT415.AutoSize = True
        Me.radioVFLOAT415.Location = New System.Drawing.Point(8, 58)
        Me.radioVFLOAT415.Margin = New System.Windows.Forms.Padding(4)
        Me.radioVFLOAT415.Name = "radioVFLOAT415"
        Me.radioVFLOAT415.Size = New System.Drawing.Size(73, 23)
        Me.radioVFLOAT415.TabIndex = 2
        Me.radioVFLOAT415.TabStop = True
        Me.radioVFLOAT415.Text = "4.15V"
        Me.radioVFLOAT415.UseVisualStyleBackColor = True
        '
        'radioVFLOAT410
        '
        Me.radioVFLOAT410.AutoSize = True
        Me.radioVFLOAT410.Location = New System.Drawing.Point(8, 88)
        Me.radioVFLOAT410.Margin = New System.Windows.Forms.Padding(4)
        Me.radioVFLOAT410.Name = "radioVFLOAT410"
        Me.radioVFLOAT410.Size = New System.Drawing.Size(73, 23)
        Me.radioVFLOAT410.TabIndex = 1
        Me.radioVFLOAT410.TabStop = True
        Me.radioVFLOAT410.Text = "4.10V"
        Me.radioVFLOAT410.UseVisualStyleBackColor = True
        '
        'radioVFLOAT405
        '
        Me.radioVFLOAT405.AutoSize = True
        Me.radioVFLOAT405.Checked = True
        Me.radioVFLOAT405.Location = New System.Drawing.Point(8, 119)
        Me.radioVFLOAT405.Margin = New System.Windows.Forms.Padding(4)
        Me.radioVFLOAT405.Name = "radioVFLOAT405"
        Me.radioVFLOAT405.Size = New System.Drawing.Size(73, 23)
        Me.radioVFLOAT405.TabIndex = 0
        Me.radioVFLOAT405.TabStop = True
        Me.radioVFLOAT405.Text = "4.05V"
        Me.radioVFLOAT405.UseVisualStyleBackColor = True
        '
        'groupCXSET
        '
        Me.groupCXSET.Controls.Add(Me.radioCXSET20)
        Me.groupCXSET.Controls.Add(Me.radioCXSET10)
        Me.groupCXSET.Controls.Add(Me.radioCXSET5)
        Me.groupCXSET.Controls.Add(Me.radioCXSET2)
        Me.groupCXSET.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.groupCXSET.Location = New System.Drawing.Point(431, 228)
        Me.groupCXSET.Margin = New System.Windows.Forms.Padding(4)
        Me.groupCXSET.Name = "groupCXSET"
        Me.groupCXSET.Padding = New System.Windows.Forms.Padding(4)
        Me.groupCXSET.Size = New System.Drawing.Size(127, 165)
        Me.groupCXSET.TabIndex = 4
        Me.groupCXSET.TabStop = False
        Me.groupCXSET.Text = "C/X Set"
        '
        'radioCXSET20
        '
        Me.radioCXSET20.AutoSize = True
        Me.radioCXSET20.Location = New System.Drawing.Point(8, 26)
        Me.radioCXSET20.Margin = New System.Windows.Forms.Padding(4)
        Me.radioCXSET20.Name = "radioCXSET20"
        Me.radioCXSET20.Size = New System.Drawing.Size(64, 23)
        Me.radioCXSET20.TabIndex = 1
        Me.radioCXSET20.Text = "20%"
        Me.radioCXSET20.UseVisualStyleBackColor = True
        '
        'radioCXSET10
        '
        Me.radioCXSET10.AutoSize = True
        Me.radioCXSET10.Checked = True
        Me.radioCXSET10.Location = New System.Drawing.Point(8, 58)
        Me.radioCXSET10.Margin = New System.Windows.Forms.Padding(4)
        Me.radioCXSET10.Name = "radioCXSET10"
        Me.radioCXSET10.Size = New System.Drawing.Size(64, 23)
        Me.radioCXSET10.TabIndex = 0
        Me.radioCXSET10.TabStop = True
        Me.radioCXSET10.Text = "10%"
        Me.radioCXSET10.UseVisualStyleBackColor = True
        '
        'radioCXSET5
        '
        Me.radioCXSET5.AutoSize = True
        Me.radioCXSET5.Location = New System.Drawing.Point(8, 88)
        Me.radioCXSET5.Margin = New System.Windows.Forms.Padding(4)
        Me.radioCXSET5.Name = "radioCXSET5"
        Me.radioCXSET5.Size = New System.Drawing.Size(55, 23)
        Me.radioCXSET5.TabIndex = 2
        Me.radioCXSET5.Text = "5%"
        Me.radioCXSET5.UseVisualStyleBackColor = True
        '
        'radioCXSET2
        '
        Me.radioCXSET2.AutoSize = True
        Me.radioCXSET2.Location = New System.Drawing.Point(8, 119)
        Me.radioCXSET2.Margin = New System.Windows.Forms.Padding(4)
        Me.radioCXSET2.Name = "radioCXSET2"
        Me.radioCXSET2.Size = New System.Drawing.Size(55, 23)
        Me.radioCXSET2.TabIndex = 3
        Me.radioCXSET2.Text = "2%"
        Me.radioCXSET2.UseVisualStyleBackColor = True
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.Color.LightGray
        Me.TextBox1.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(906, 145)
        Me.TextBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(350, 22)
        Me.TextBox1.TabIndex = 0
        Me.TextBox1.TabStop = False
        Me.TextBox1.Text = "Charger Off"
        '
        'cmdQSView
        '
        Me.cmdQSView.BackColor = System.Drawing.SystemColors.Control
        Me.cmdQSView.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdQSView.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdQSView.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdQSView.Location = New System.Drawing.Point(344, 31)
        Me.cmdQSView.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdQSView.Name = "cmdQSView"
        Me.cmdQSView.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdQSView.Size = New System.Drawing.Size(31, 26)
        Me.cmdQSView.TabIndex = 0
        Me.cmdQSView.UseVisualStyleBackColor = False
        '
        'Logo
        '
        Me.Logo.Cursor = System.Windows.Forms.Cursors.Default
        Me.Logo.Image = CType(resources.GetObject("Logo.Image"), System.Drawing.Image)
        Me.Logo.Location = New System.Drawing.Point(6, 14)
        Me.Logo.Margin = New System.Windows.Forms.Padding(4)
        Me.Logo.Name = "Logo"
        Me.Logo.Size = New System.Drawing.Size(316, 62)
        Me.Logo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Logo.TabIndex = 84
        Me.Logo.TabStop = False
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.SystemColors.Control
        Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label15.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.Location = New System.Drawing.Point(384, 32)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label15.Size = New System.Drawing.Size(464, 25)
        Me.Label15.TabIndex = 83
        Me.Label15.Text = "VIEW OBDEREN4155EUFD PRODUCT PAGE"
        '
        'textboxSubaddress0
        '
        Me.textboxSubaddress0.BackColor = System.Drawing.Color.LightGray
        Me.textboxSubaddress0.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textboxSubaddress0.Location = New System.Drawing.Point(30, 122)
        Me.textboxSubaddress0.Margin = New System.Windows.Forms.Padding(4)
        Me.textboxSubaddress0.MaxLength = 2
        Me.textboxSubaddress0.Name = "textboxSubaddress0"
        Me.textboxSubaddress0.ReadOnly = True
        Me.textboxSubaddress0.Size = New System.Drawing.Size(55, 27)
        Me.textboxSubaddress0.TabIndex = 85
        Me.textboxSubaddress0.TabStop = False
        Me.textboxSubaddress0.Text = SubAddress0
        Me.textboxSubaddress0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.textboxSubaddress0.WordWrap = False
        '
        'textboxSubaddress1
        '
        Me.textboxSubaddress1.BackColor = System.Drawing.Color.LightGray
        Me.textboxSubaddress1.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textboxSubaddress1.Location = New System.Drawing.Point(152, 122)
        Me.textboxSubaddress1.Margin = New System.Windows.Forms.Padding(4)
        Me.textboxSubaddress1.MaxLength = 2
        Me.textboxSubaddress1.Name = "textboxSubaddress1"
        Me.textboxSubaddress1.ReadOnly = True
        Me.textboxSubaddress1.Size = New System.Drawing.Size(55, 27)
        Me.textboxSubaddress1.TabIndex = 86
        Me.textboxSubaddress1.TabStop = False
        Me.textboxSubaddress1.Text = SubAddress0
        Me.textboxSubaddress1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'textboxSubaddress2
        '
        Me.textboxSubaddress2.BackColor = System.Drawing.Color.LightGray
        Me.textboxSubaddress2.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textboxSubaddress2.Location = New System.Drawing.Point(274, 122)
        Me.textboxSubaddress2.Margin = New System.Windows.Forms.Padding(4)
        Me.textboxSubaddress2.MaxLength = 2
        Me.textboxSubaddress2.Name = "textboxSubaddress2"
        Me.textboxSubaddress2.ReadOnly = True
        Me.textboxSubaddress2.Size = New System.Drawing.Size(55, 27)
        Me.textboxSubaddress2.TabIndex = 87
        Me.textboxSubaddress2.TabStop = False
        Me.textboxSubaddress2.Text = SubAddress0
        Me.textboxSubaddress2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'textboxSubaddress3
        '
        Me.textboxSubaddress3.BackColor = System.Drawing.Color.LightGray
        Me.textboxSubaddress3.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textboxSubaddress3.Location = New System.Drawing.Point(396, 122)
        Me.textboxSubaddress3.Margin = New System.Windows.Forms.Padding(4)
        Me.textboxSubaddress3.MaxLength = 2
        Me.textboxSubaddress3.Name = "textboxSubaddress3"
        Me.textboxSubaddress3.ReadOnly = True
        Me.textboxSubaddress3.Size = New System.Drawing.Size(55, 27)
        Me.textboxSubaddress3.TabIndex = 88
        Me.textboxSubaddress3.TabStop = False
        Me.textboxSubaddress3.Text = SubAddress0
        Me.textboxSubaddress3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'textboxSubaddress4
        '
        Me.textboxSubaddress4.BackColor = System.Drawing.Color.LightGray
        Me.textboxSubaddress4.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textboxSubaddress4.Location = New System.Drawing.Point(518, 122)
        Me.textboxSubaddress4.Margin = New System.Windows.Forms.Padding(4)
        Me.textboxSubaddress4.MaxLength = 2
        Me.textboxSubaddress4.Name = "textboxSubaddress4"
        Me.textboxSubaddress4.ReadOnly = True
        Me.textboxSubaddress4.Size = New System.Drawing.Size(55, 27)
        Me.textboxSubaddress4.TabIndex = 89
        Me.textboxSubaddress4.TabStop = False
        Me.textboxSubaddress4.Text = SubAddress0
        Me.textboxSubaddress4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.textboxSubaddress4.WordWrap = False
        '
        'textboxSubaddress5
        '
        Me.textboxSubaddress5.BackColor = System.Drawing.Color.LightGray
        Me.textboxSubaddress5.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textboxSubaddress5.Location = New System.Drawing.Point(640, 122)
        Me.textboxSubaddress5.Margin = New System.Windows.Forms.Padding(4)
        Me.textboxSubaddress5.MaxLength = 2
        Me.textboxSubaddress5.Name = "textboxSubaddress5"
        Me.textboxSubaddress5.ReadOnly = True
        Me.textboxSubaddress5.Size = New System.Drawing.Size(55, 27)
        Me.textboxSubaddress5.TabIndex = 90
        Me.textboxSubaddress5.TabStop = False
        Me.textboxSubaddress5.Text = SubAddress0
        Me.textboxSubaddress5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(0, 98)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(117, 19)
        Me.Label1.TabIndex = 91
        Me.Label1.Text = "Subaddress 0"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(122, 98)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(117, 19)
        Me.Label2.TabIndex = 92
        Me.Label2.Text = "Subaddress 1"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(244, 98)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(117, 19)
        Me.Label3.TabIndex = 93
        Me.Label3.Text = "Subaddress 2"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(366, 98)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(117, 19)
        Me.Label4.TabIndex = 94
        Me.Label4.Text = "Subaddress 3"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(488, 98)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(117, 19)
        Me.Label5.TabIndex = 95
        Me.Label5.Text = "Subaddress 4"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(610, 98)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(117, 19)
        Me.Label6.TabIndex = 96
        Me.Label6.Text = "Subaddress 5"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(730, 98)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(117, 19)
        Me.Label7.TabIndex = 98
        Me.Label7.Text = "Subaddress 6"
        '
        'textboxSubaddress6
        '
        Me.textboxSubaddress6.BackColor = System.Drawing.Color.LightGray
        Me.textboxSubaddress6.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textboxSubaddress6.Location = New System.Drawing.Point(760, 122)
        Me.textboxSubaddress6.Margin = New System.Windows.Forms.Padding(4)
        Me.textboxSubaddress6.MaxLength = 2
        Me.textboxSubaddress6.Name = "textboxSubaddress6"
        Me.textboxSubaddress6.ReadOnly = True
        Me.textboxSubaddress6.Size = New System.Drawing.Size(55, 27)
        Me.textboxSubaddress6.TabIndex = 97
        Me.textboxSubaddress6.TabStop = False
        Me.textboxSubaddress6.Text = SubAddress0
        Me.textboxSubaddress6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox9
        '
        Me.TextBox9.BackColor = System.Drawing.Color.LightGray
        Me.TextBox9.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox9.Location = New System.Drawing.Point(574, 282)
        Me.TextBox9.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox9.MaxLength = 3
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.ReadOnly = True
        Me.TextBox9.Size = New System.Drawing.Size(58, 27)
        Me.TextBox9.TabIndex = 0
        Me.TextBox9.TabStop = False
        Me.TextBox9.Text = "25.0"
        Me.TextBox9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(569, 259)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(225, 19)
        Me.Label8.TabIndex = 99
        Me.Label8.Text = "Reported NTC Temperature"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(569, 322)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(99, 19)
        Me.Label9.TabIndex = 101
        Me.Label9.Text = "NTC Status"
        '
        'TextBox10
        '
        Me.TextBox10.BackColor = System.Drawing.Color.LightGray
        Me.TextBox10.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox10.Location = New System.Drawing.Point(574, 348)
        Me.TextBox10.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.ReadOnly = True
        Me.TextBox10.Size = New System.Drawing.Size(250, 27)
        Me.TextBox10.TabIndex = 100
        Me.TextBox10.TabStop = False
        Me.TextBox10.Text = "NTC is Normal"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(632, 288)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(28, 19)
        Me.Label10.TabIndex = 102
        Me.Label10.Text = "°C"
        '
        'comClearInterrupt
        '
        Me.comClearInterrupt.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.comClearInterrupt.Cursor = System.Windows.Forms.Cursors.Default
        Me.comClearInterrupt.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comClearInterrupt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.comClearInterrupt.Location = New System.Drawing.Point(963, 12)
        Me.comClearInterrupt.Margin = New System.Windows.Forms.Padding(4)
        Me.comClearInterrupt.Name = "comClearInterrupt"
        Me.comClearInterrupt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.comClearInterrupt.Size = New System.Drawing.Size(130, 61)
        Me.comClearInterrupt.TabIndex = 20
        Me.comClearInterrupt.Text = "Clear Interrupt"
        Me.comClearInterrupt.UseVisualStyleBackColor = False
        '
        'InterruptFlag
        '
        Me.InterruptFlag.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.InterruptFlag.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.InterruptFlag.Cursor = System.Windows.Forms.Cursors.Default
        Me.InterruptFlag.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InterruptFlag.ForeColor = System.Drawing.SystemColors.ControlText
        Me.InterruptFlag.Location = New System.Drawing.Point(1113, 12)
        Me.InterruptFlag.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.InterruptFlag.Name = "InterruptFlag"
        Me.InterruptFlag.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.InterruptFlag.Size = New System.Drawing.Size(136, 61)
        Me.InterruptFlag.TabIndex = 104
        Me.InterruptFlag.Text = "No Interrupt Pending"
        Me.InterruptFlag.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CheckBox1
        '
        Me.CheckBox1.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CheckBox1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox1.Location = New System.Drawing.Point(906, 385)
        Me.CheckBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(350, 30)
        Me.CheckBox1.TabIndex = 107
        Me.CheckBox1.Text = "NTC Temperature Below 60°C"
        Me.CheckBox1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CheckBox1.UseVisualStyleBackColor = False
        '
        'TextBox11
        '
        Me.TextBox11.BackColor = System.Drawing.Color.LightGray
        Me.TextBox11.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox11.Location = New System.Drawing.Point(906, 195)
        Me.TextBox11.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.ReadOnly = True
        Me.TextBox11.Size = New System.Drawing.Size(350, 22)
        Me.TextBox11.TabIndex = 108
        Me.TextBox11.Text = "Charger Off"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(904, 120)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(195, 19)
        Me.Label11.TabIndex = 109
        Me.Label11.Text = "Current Charger Status"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(904, 170)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(203, 19)
        Me.Label12.TabIndex = 110
        Me.Label12.Text = "Previous Charger Status"
        '
        'groupOTGON
        '
        Me.groupOTGON.Controls.Add(Me.radioLockoutID)
        Me.groupOTGON.Controls.Add(Me.radioEnOTGwID)
        Me.groupOTGON.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.groupOTGON.Location = New System.Drawing.Point(567, 532)
        Me.groupOTGON.Margin = New System.Windows.Forms.Padding(4)
        Me.groupOTGON.Name = "groupOTGON"
        Me.groupOTGON.Padding = New System.Windows.Forms.Padding(4)
        Me.groupOTGON.Size = New System.Drawing.Size(297, 95)
        Me.groupOTGON.TabIndex = 9
        Me.groupOTGON.TabStop = False
        Me.groupOTGON.Text = "OTG Boost Automatic Enable"
        '
        'radioLockoutID
        '
        Me.radioLockoutID.AutoSize = True
        Me.radioLockoutID.Location = New System.Drawing.Point(6, 25)
        Me.radioLockoutID.Margin = New System.Windows.Forms.Padding(4)
        Me.radioLockoutID.Name = "radioLockoutID"
        Me.radioLockoutID.Size = New System.Drawing.Size(145, 23)
        Me.radioLockoutID.TabIndex = 1
        Me.radioLockoutID.TabStop = True
        Me.radioLockoutID.Text = "Lockout ID Pin"
        Me.radioLockoutID.UseVisualStyleBackColor = True
        '
        'radioEnOTGwID
        '
        Me.radioEnOTGwID.AutoSize = True
        Me.radioEnOTGwID.Checked = True
        Me.radioEnOTGwID.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radioEnOTGwID.Location = New System.Drawing.Point(6, 55)
        Me.radioEnOTGwID.Margin = New System.Windows.Forms.Padding(4)
        Me.radioEnOTGwID.Name = "radioEnOTGwID"
        Me.radioEnOTGwID.Size = New System.Drawing.Size(265, 23)
        Me.radioEnOTGwID.TabIndex = 0
        Me.radioEnOTGwID.TabStop = True
        Me.radioEnOTGwID.Text = "Enable OTG Boost with ID Pin"
        Me.radioEnOTGwID.UseVisualStyleBackColor = True
        '
        'checkboxBatteryConditioner
        '
        Me.checkboxBatteryConditioner.Appearance = System.Windows.Forms.Appearance.Button
        Me.checkboxBatteryConditioner.BackColor = System.Drawing.Color.Yellow
        Me.checkboxBatteryConditioner.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.checkboxBatteryConditioner.Location = New System.Drawing.Point(566, 671)
        Me.checkboxBatteryConditioner.Margin = New System.Windows.Forms.Padding(4)
        Me.checkboxBatteryConditioner.Name = "checkboxBatteryConditioner"
        Me.checkboxBatteryConditioner.Size = New System.Drawing.Size(297, 49)
        Me.checkboxBatteryConditioner.TabIndex = 11
        Me.checkboxBatteryConditioner.Text = "Battery Conditioner Disabled"
        Me.checkboxBatteryConditioner.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.checkboxBatteryConditioner.UseVisualStyleBackColor = False
        '
        'checkboxInputUVCL
        '
        Me.checkboxInputUVCL.AutoSize = True
        Me.checkboxInputUVCL.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.checkboxInputUVCL.Location = New System.Drawing.Point(575, 749)
        Me.checkboxInputUVCL.Margin = New System.Windows.Forms.Padding(4)
        Me.checkboxInputUVCL.Name = "checkboxInputUVCL"
        Me.checkboxInputUVCL.Size = New System.Drawing.Size(183, 23)
        Me.checkboxInputUVCL.TabIndex = 12
        Me.checkboxInputUVCL.Text = "Disable Input UVCL"
        Me.checkboxInputUVCL.UseVisualStyleBackColor = True
        '
        'groupWALLILIM
        '
        Me.groupWALLILIM.Controls.Add(Me.radioW25mA)
        Me.groupWALLILIM.Controls.Add(Me.radioW100mA)
        Me.groupWALLILIM.Controls.Add(Me.radioW500mA)
        Me.groupWALLILIM.Controls.Add(Me.radioW600mA)
        Me.groupWALLILIM.Controls.Add(Me.radioW700mA)
        Me.groupWALLILIM.Controls.Add(Me.radioW800mA)
        Me.groupWALLILIM.Controls.Add(Me.radioW900mA)
        Me.groupWALLILIM.Controls.Add(Me.radioW1000mA)
        Me.groupWALLILIM.Controls.Add(Me.radioW1250mA)
        Me.groupWALLILIM.Controls.Add(Me.radioW1500mA)
        Me.groupWALLILIM.Controls.Add(Me.radioW1750mA)
        Me.groupWALLILIM.Controls.Add(Me.radioW2000mA)
        Me.groupWALLILIM.Controls.Add(Me.radioW2250mA)
        Me.groupWALLILIM.Controls.Add(Me.radioW2500mA)
        Me.groupWALLILIM.Controls.Add(Me.radioW2750mA)
        Me.groupWALLILIM.Controls.Add(Me.radioW3000mA)
        Me.groupWALLILIM.Controls.Add(Me.radioWCLPROG1)
        Me.groupWALLILIM.Location = New System.Drawing.Point(149, 230)
        Me.groupWALLILIM.Margin = New System.Windows.Forms.Padding(2)
        Me.groupWALLILIM.Name = "groupWALLILIM"
        Me.groupWALLILIM.Padding = New System.Windows.Forms.Padding(2)
        Me.groupWALLILIM.Size = New System.Drawing.Size(120, 552)
        Me.groupWALLILIM.TabIndex = 2
        Me.groupWALLILIM.TabStop = False
        Me.groupWALLILIM.Text = "WALL ILIM"
        '
        'radioW25mA
        '
        Me.radioW25mA.AutoSize = True
        Me.radioW25mA.Location = New System.Drawing.Point(8, 520)
        Me.radioW25mA.Margin = New System.Windows.Forms.Padding(2)
        Me.radioW25mA.Name = "radioW25mA"
        Me.radioW25mA.Size = New System.Drawing.Size(69, 21)
        Me.radioW25mA.TabIndex = 16
        Me.radioW25mA.Text = "2.5mA"
        Me.radioW25mA.UseVisualStyleBackColor = True
        '
        'radioW100mA
        '
        Me.radioW100mA.AutoSize = True
        Me.radioW100mA.Checked = True
        Me.radioW100mA.Location = New System.Drawing.Point(8, 489)
        Me.radioW100mA.Margin = New System.Windows.Forms.Padding(2)
        Me.radioW100mA.Name = "radioW100mA"
        Me.radioW100mA.Size = New System.Drawing.Size(73, 21)
        Me.radioW100mA.TabIndex = 0
        Me.radioW100mA.TabStop = True
        Me.radioW100mA.Text = "100mA"
        Me.radioW100mA.UseVisualStyleBackColor = True
        '
        'radioW500mA
        '
        Me.radioW500mA.AutoSize = True
        Me.radioW500mA.Location = New System.Drawing.Point(8, 458)
        Me.radioW500mA.Margin = New System.Windows.Forms.Padding(2)
        Me.radioW500mA.Name = "radioW500mA"
        Me.radioW500mA.Size = New System.Drawing.Size(73, 21)
        Me.radioW500mA.TabIndex = 1
        Me.radioW500mA.Text = "500mA"
        Me.radioW500mA.UseVisualStyleBackColor = True
        '
        'radioW600mA
        '
        Me.radioW600mA.AutoSize = True
        Me.radioW600mA.Location = New System.Drawing.Point(8, 428)
        Me.radioW600mA.Margin = New System.Windows.Forms.Padding(2)
        Me.radioW600mA.Name = "radioW600mA"
        Me.radioW600mA.Size = New System.Drawing.Size(73, 21)
        Me.radioW600mA.TabIndex = 2
        Me.radioW600mA.Text = "600mA"
        Me.radioW600mA.UseVisualStyleBackColor = True
        '
        'radioW700mA
        '
        Me.radioW700mA.AutoSize = True
        Me.radioW700mA.Location = New System.Drawing.Point(8, 398)
        Me.radioW700mA.Margin = New System.Windows.Forms.Padding(2)
        Me.radioW700mA.Name = "radioW700mA"
        Me.radioW700mA.Size = New System.Drawing.Size(73, 21)
        Me.radioW700mA.TabIndex = 3
        Me.radioW700mA.Text = "700mA"
        Me.radioW700mA.UseVisualStyleBackColor = True
        '
        'radioW800mA
        '
        Me.radioW800mA.AutoSize = True
        Me.radioW800mA.Location = New System.Drawing.Point(8, 366)
        Me.radioW800mA.Margin = New System.Windows.Forms.Padding(2)
        Me.radioW800mA.Name = "radioW800mA"
        Me.radioW800mA.Size = New System.Drawing.Size(73, 21)
        Me.radioW800mA.TabIndex = 4
        Me.radioW800mA.Text = "800mA"
        Me.radioW800mA.UseVisualStyleBackColor = True
        '
        'radioW900mA
        '
        Me.radioW900mA.AutoSize = True
        Me.radioW900mA.Location = New System.Drawing.Point(8, 335)
        Me.radioW900mA.Margin = New System.Windows.Forms.Padding(2)
        Me.radioW900mA.Name = "radioW900mA"
        Me.radioW900mA.Size = New System.Drawing.Size(73, 21)
        Me.radioW900mA.TabIndex = 5
        Me.radioW900mA.Text = "900mA"
        Me.radioW900mA.UseVisualStyleBackColor = True
        '
        'radioW1000mA
        '
        Me.radioW1000mA.AutoSize = True
        Me.radioW1000mA.Location = New System.Drawing.Point(8, 304)
        Me.radioW1000mA.Margin = New System.Windows.Forms.Padding(2)
        Me.radioW1000mA.Name = "radioW1000mA"
        Me.radioW1000mA.Size = New System.Drawing.Size(81, 21)
        Me.radioW1000mA.TabIndex = 6
        Me.radioW1000mA.TabStop = True
        Me.radioW1000mA.Text = "1000mA"
        Me.radioW1000mA.UseVisualStyleBackColor = True
        '
        'radioW1250mA
        '
        Me.radioW1250mA.AutoSize = True
        Me.radioW1250mA.Location = New System.Drawing.Point(8, 272)
        Me.radioW1250mA.Margin = New System.Windows.Forms.Padding(2)
        Me.radioW1250mA.Name = "radioW1250mA"
        Me.radioW1250mA.Size = New System.Drawing.Size(81, 21)
        Me.radioW1250mA.TabIndex = 7
        Me.radioW1250mA.TabStop = True
        Me.radioW1250mA.Text = "1250mA"
        Me.radioW1250mA.UseVisualStyleBackColor = True
        '
        'radioW1500mA
        '
        Me.radioW1500mA.AutoSize = True
        Me.radioW1500mA.Location = New System.Drawing.Point(8, 242)
        Me.radioW1500mA.Margin = New System.Windows.Forms.Padding(2)
        Me.radioW1500mA.Name = "radioW1500mA"
        Me.radioW1500mA.Size = New System.Drawing.Size(81, 21)
        Me.radioW1500mA.TabIndex = 8
        Me.radioW1500mA.TabStop = True
        Me.radioW1500mA.Text = "1500mA"
        Me.radioW1500mA.UseVisualStyleBackColor = True
        '
        'radioW1750mA
        '
        Me.radioW1750mA.AutoSize = True
        Me.radioW1750mA.Location = New System.Drawing.Point(8, 211)
        Me.radioW1750mA.Margin = New System.Windows.Forms.Padding(2)
        Me.radioW1750mA.Name = "radioW1750mA"
        Me.radioW1750mA.Size = New System.Drawing.Size(81, 21)
        Me.radioW1750mA.TabIndex = 9
        Me.radioW1750mA.TabStop = True
        Me.radioW1750mA.Text = "1750mA"
        Me.radioW1750mA.UseVisualStyleBackColor = True
        '
        'radioW2000mA
        '
        Me.radioW2000mA.AutoSize = True
        Me.radioW2000mA.Location = New System.Drawing.Point(8, 180)
        Me.radioW2000mA.Margin = New System.Windows.Forms.Padding(2)
        Me.radioW2000mA.Name = "radioW2000mA"
        Me.radioW2000mA.Size = New System.Drawing.Size(81, 21)
        Me.radioW2000mA.TabIndex = 10
        Me.radioW2000mA.TabStop = True
        Me.radioW2000mA.Text = "2000mA"
        Me.radioW2000mA.UseVisualStyleBackColor = True
        '
        'radioW2250mA
        '
        Me.radioW2250mA.AutoSize = True
        Me.radioW2250mA.Location = New System.Drawing.Point(8, 150)
        Me.radioW2250mA.Margin = New System.Windows.Forms.Padding(2)
        Me.radioW2250mA.Name = "radioW2250mA"
        Me.radioW2250mA.Size = New System.Drawing.Size(81, 21)
        Me.radioW2250mA.TabIndex = 11
        Me.radioW2250mA.TabStop = True
        Me.radioW2250mA.Text = "2250mA"
        Me.radioW2250mA.UseVisualStyleBackColor = True
        '
        'radioW2500mA
        '
        Me.radioW2500mA.AutoSize = True
        Me.radioW2500mA.Location = New System.Drawing.Point(8, 119)
        Me.radioW2500mA.Margin = New System.Windows.Forms.Padding(2)
        Me.radioW2500mA.Name = "radioW2500mA"
        Me.radioW2500mA.Size = New System.Drawing.Size(81, 21)
        Me.radioW2500mA.TabIndex = 12
        Me.radioW2500mA.TabStop = True
        Me.radioW2500mA.Text = "2500mA"
        Me.radioW2500mA.UseVisualStyleBackColor = True
        '
        'radioW2750mA
        '
        Me.radioW2750mA.AutoSize = True
        Me.radioW2750mA.Location = New System.Drawing.Point(8, 88)
        Me.radioW2750mA.Margin = New System.Windows.Forms.Padding(2)
        Me.radioW2750mA.Name = "radioW2750mA"
        Me.radioW2750mA.Size = New System.Drawing.Size(81, 21)
        Me.radioW2750mA.TabIndex = 13
        Me.radioW2750mA.TabStop = True
        Me.radioW2750mA.Text = "2750mA"
        Me.radioW2750mA.UseVisualStyleBackColor = True
        '
        'radioW3000mA
        '
        Me.radioW3000mA.AutoSize = True
        Me.radioW3000mA.Location = New System.Drawing.Point(8, 58)
        Me.radioW3000mA.Margin = New System.Windows.Forms.Padding(2)
        Me.radioW3000mA.MaximumSize = New System.Drawing.Size(1000, 25)
        Me.radioW3000mA.Name = "radioW3000mA"
        Me.radioW3000mA.Size = New System.Drawing.Size(81, 21)
        Me.radioW3000mA.TabIndex = 14
        Me.radioW3000mA.TabStop = True
        Me.radioW3000mA.Text = "3000mA"
        Me.radioW3000mA.UseVisualStyleBackColor = True
        '
        'radioWCLPROG1
        '
        Me.radioWCLPROG1.AutoSize = True
        Me.radioWCLPROG1.Location = New System.Drawing.Point(8, 26)
        Me.radioWCLPROG1.Margin = New System.Windows.Forms.Padding(2)
        Me.radioWCLPROG1.Name = "radioWCLPROG1"
        Me.radioWCLPROG1.Size = New System.Drawing.Size(95, 21)
        Me.radioWCLPROG1.TabIndex = 15
        Me.radioWCLPROG1.TabStop = True
        Me.radioWCLPROG1.Text = "CLPROG1"
        Me.radioWCLPROG1.UseVisualStyleBackColor = True
        '
        'groupTIMER
        '
        Me.groupTIMER.Controls.Add(Me.radioTimer1)
        Me.groupTIMER.Controls.Add(Me.radioTimer2)
        Me.groupTIMER.Controls.Add(Me.radioTimer4)
        Me.groupTIMER.Controls.Add(Me.radioTimer8)
        Me.groupTIMER.Location = New System.Drawing.Point(431, 412)
        Me.groupTIMER.Margin = New System.Windows.Forms.Padding(2)
        Me.groupTIMER.Name = "groupTIMER"
        Me.groupTIMER.Padding = New System.Windows.Forms.Padding(2)
        Me.groupTIMER.Size = New System.Drawing.Size(127, 165)
        Me.groupTIMER.TabIndex = 5
        Me.groupTIMER.TabStop = False
        Me.groupTIMER.Text = "Timer"
        '
        'radioTimer1
        '
        Me.radioTimer1.AutoSize = True
        Me.radioTimer1.Location = New System.Drawing.Point(8, 119)
        Me.radioTimer1.Margin = New System.Windows.Forms.Padding(2)
        Me.radioTimer1.Name = "radioTimer1"
        Me.radioTimer1.Size = New System.Drawing.Size(50, 21)
        Me.radioTimer1.TabIndex = 3
        Me.radioTimer1.Text = "1hr"
        Me.radioTimer1.UseVisualStyleBackColor = True
        '
        'radioTimer2
        '
        Me.radioTimer2.AutoSize = True
        Me.radioTimer2.Location = New System.Drawing.Point(8, 88)
        Me.radioTimer2.Margin = New System.Windows.Forms.Padding(2)
        Me.radioTimer2.Name = "radioTimer2"
        Me.radioTimer2.Size = New System.Drawing.Size(50, 21)
        Me.radioTimer2.TabIndex = 2
        Me.radioTimer2.Text = "2hr"
        Me.radioTimer2.UseVisualStyleBackColor = True
        '
        'radioTimer4
        '
        Me.radioTimer4.AutoSize = True
        Me.radioTimer4.Checked = True
        Me.radioTimer4.Location = New System.Drawing.Point(8, 58)
        Me.radioTimer4.Margin = New System.Windows.Forms.Padding(2)
        Me.radioTimer4.Name = "radioTimer4"
        Me.radioTimer4.Size = New System.Drawing.Size(50, 21)
        Me.radioTimer4.TabIndex = 0
        Me.radioTimer4.TabStop = True
        Me.radioTimer4.Text = "4hr"
        Me.radioTimer4.UseVisualStyleBackColor = True
        '
        'radioTimer8
        '
        Me.radioTimer8.AutoSize = True
        Me.radioTimer8.Location = New System.Drawing.Point(8, 26)
        Me.radioTimer8.Margin = New System.Windows.Forms.Padding(2)
        Me.radioTimer8.Name = "radioTimer8"
        Me.radioTimer8.Size = New System.Drawing.Size(90, 21)
        Me.radioTimer8.TabIndex = 1
        Me.radioTimer8.Text = "8hr or C/x"
        Me.radioTimer8.UseVisualStyleBackColor = True
        '
        'groupInputPriority
        '
        Me.groupInputPriority.Controls.Add(Me.radioWALLInput)
        Me.groupInputPriority.Controls.Add(Me.radioUSBInput)
        Me.groupInputPriority.Location = New System.Drawing.Point(567, 419)
        Me.groupInputPriority.Margin = New System.Windows.Forms.Padding(2)
        Me.groupInputPriority.Name = "groupInputPriority"
        Me.groupInputPriority.Padding = New System.Windows.Forms.Padding(2)
        Me.groupInputPriority.Size = New System.Drawing.Size(297, 95)
        Me.groupInputPriority.TabIndex = 8
        Me.groupInputPriority.TabStop = False
        Me.groupInputPriority.Text = "Input Power Priority"
        '
        'radioWALLInput
        '
        Me.radioWALLInput.AutoSize = True
        Me.radioWALLInput.Checked = True
        Me.radioWALLInput.Location = New System.Drawing.Point(6, 55)
        Me.radioWALLInput.Margin = New System.Windows.Forms.Padding(2)
        Me.radioWALLInput.Name = "radioWALLInput"
        Me.radioWALLInput.Size = New System.Drawing.Size(102, 21)
        Me.radioWALLInput.TabIndex = 0
        Me.radioWALLInput.TabStop = True
        Me.radioWALLInput.Text = "WALL Input"
        Me.radioWALLInput.UseVisualStyleBackColor = True
        '
        'radioUSBInput
        '
        Me.radioUSBInput.AutoSize = True
        Me.radioUSBInput.Location = New System.Drawing.Point(6, 25)
        Me.radioUSBInput.Margin = New System.Windows.Forms.Padding(2)
        Me.radioUSBInput.Name = "radioUSBInput"
        Me.radioUSBInput.Size = New System.Drawing.Size(92, 21)
        Me.radioUSBInput.TabIndex = 1
        Me.radioUSBInput.Text = "USB Input"
        Me.radioUSBInput.UseVisualStyleBackColor = True
        '
        'buttonManageBeta
        '
        Me.buttonManageBeta.Location = New System.Drawing.Point(750, 282)
        Me.buttonManageBeta.Margin = New System.Windows.Forms.Padding(2)
        Me.buttonManageBeta.Name = "buttonManageBeta"
        Me.buttonManageBeta.Size = New System.Drawing.Size(108, 32)
        Me.buttonManageBeta.TabIndex = 111
        Me.buttonManageBeta.Text = "Change ß"
        Me.buttonManageBeta.UseVisualStyleBackColor = True
        '
        'TextBox2
        '
        Me.TextBox2.BackColor = System.Drawing.Color.LightGray
        Me.TextBox2.Location = New System.Drawing.Point(106, 190)
        Me.TextBox2.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.ReadOnly = True
        Me.TextBox2.Size = New System.Drawing.Size(55, 27)
        Me.TextBox2.TabIndex = 112
        Me.TextBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox3
        '
        Me.TextBox3.BackColor = System.Drawing.Color.LightGray
        Me.TextBox3.Location = New System.Drawing.Point(226, 190)
        Me.TextBox3.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.ReadOnly = True
        Me.TextBox3.Size = New System.Drawing.Size(55, 27)
        Me.TextBox3.TabIndex = 113
        Me.TextBox3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox4
        '
        Me.TextBox4.BackColor = System.Drawing.Color.LightGray
        Me.TextBox4.Location = New System.Drawing.Point(346, 190)
        Me.TextBox4.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.ReadOnly = True
        Me.TextBox4.Size = New System.Drawing.Size(55, 27)
        Me.TextBox4.TabIndex = 114
        Me.TextBox4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Button1
        '
        Me.Button1.AutoSize = True
        Me.Button1.Location = New System.Drawing.Point(455, 188)
        Me.Button1.Margin = New System.Windows.Forms.Padding(2)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(179, 32)
        Me.Button1.TabIndex = 115
        Me.Button1.Text = "Change Resistors"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(166, 195)
        Me.Label14.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(51, 22)
        Me.Label14.TabIndex = 116
        Me.Label14.Text = "kΩ"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(286, 195)
        Me.Label16.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(51, 22)
        Me.Label16.TabIndex = 117
        Me.Label16.Text = "kΩ"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(406, 195)
        Me.Label17.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(46, 22)
        Me.Label17.TabIndex = 118
        Me.Label17.Text = "kΩ"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(101, 166)
        Me.Label19.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(101, 19)
        Me.Label19.TabIndex = 120
        Me.Label19.Text = "RCLPROG1"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(221, 166)
        Me.Label20.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(101, 19)
        Me.Label20.TabIndex = 121
        Me.Label20.Text = "RCLPROG2"
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(341, 165)
        Me.Label21.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(101, 25)
        Me.Label21.TabIndex = 122
        Me.Label21.Text = "Rprog"
        '
        'D4155
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(120.0!, 120.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.AutoSize = True
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(1263, 791)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.TextBox4)
        Me.Controls.Add(Me.TextBox3)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.buttonManageBeta)
        Me.Controls.Add(Me.groupInputPriority)
        Me.Controls.Add(Me.groupTIMER)
        Me.Controls.Add(Me.groupWALLILIM)
        Me.Controls.Add(Me.checkboxInputUVCL)
        Me.Controls.Add(Me.checkboxBatteryConditioner)
        Me.Controls.Add(Me.groupOTGON)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.TextBox11)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.comClearInterrupt)
        Me.Controls.Add(Me.InterruptFlag)
        Me.Controls.Add(Me.checkboxUSERFORCEOTG)
        Me.Controls.Add(Me.checkboxBADCELL)
        Me.Controls.Add(Me.checkboxUNMASKINPUTUVCL)
        Me.Controls.Add(Me.checkboxUNMASKATILIM)
        Me.Controls.Add(Me.checkboxOTGFAULT)
        Me.Controls.Add(Me.checkboxUNMASKOTG)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.checkboxOVPACTIVE)
        Me.Controls.Add(Me.checkboxUNMASKEXTPOWER)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.checkboxUNMASKFAULTS)
        Me.Controls.Add(Me.checkboxINPUTUVCLACTIVE)
        Me.Controls.Add(Me.checkboxUNMASKCHARGER)
        Me.Controls.Add(Me.checkboxATILIM)
        Me.Controls.Add(Me.TextBox10)
        Me.Controls.Add(Me.checkboxWALLSENSGD)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.checkboxUSBSENSGD)
        Me.Controls.Add(Me.TextBox9)
        Me.Controls.Add(Me.checkboxEXTPWRGD)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.textboxSubaddress6)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.textboxSubaddress5)
        Me.Controls.Add(Me.textboxSubaddress4)
        Me.Controls.Add(Me.textboxSubaddress3)
        Me.Controls.Add(Me.textboxSubaddress2)
        Me.Controls.Add(Me.textboxSubaddress1)
        Me.Controls.Add(Me.textboxSubaddress0)
        Me.Controls.Add(Me.cmdQSView)
        Me.Controls.Add(Me.Logo)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.checkboxIDDETECT)
        Me.Controls.Add(Me.checkboxENBOOST)
        Me.Controls.Add(Me.checkboxLOWBAT)
        Me.Controls.Add(Me.groupCXSET)
        Me.Controls.Add(Me.groupVFLOAT)
        Me.Controls.Add(Me.groupICHARGE)
        Me.Controls.Add(Me.groupUSBILIM)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Location = New System.Drawing.Point(4, 25)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximumSize = New System.Drawing.Size(1280, 1027)
        Me.Name = "D4155"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "OBDEREN4155"
        Me.groupUSBILIM.ResumeLayout(False)
        Me.groupUSBILIM.PerformLayout()
        Me.groupICHARGE.ResumeLayout(False)
        Me.groupICHARGE.PerformLayout()
        Me.groupVFLOAT.ResumeLayout(False)
        Me.groupVFLOAT.PerformLayout()
        Me.groupCXSET.ResumeLayout(False)
        Me.groupCXSET.PerformLayout()
        CType(Me.Logo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.groupOTGON.ResumeLayout(False)
        Me.groupOTGON.PerformLayout()
        Me.groupWALLILIM.ResumeLayout(False)
        Me.groupWALLILIM.PerformLayout()
        Me.groupTIMER.ResumeLayout(False)
        Me.groupTIMER.PerformLayout()
        Me.groupInputPriority.ResumeLayout(False)
        Me.groupInputPriority.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
