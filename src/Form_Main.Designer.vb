<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_Main
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then components.Dispose()
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_Main))
        Me.txt_Voltage = New System.Windows.Forms.TextBox()
        Me.lbl_Voltage = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.lbl_SlotVoltageOutput = New System.Windows.Forms.Label()
        Me.lbl_SlotVoltageInput = New System.Windows.Forms.Label()
        Me.lbl_Current = New System.Windows.Forms.Label()
        Me.txt_Current = New System.Windows.Forms.TextBox()
        Me.txt_Power = New System.Windows.Forms.TextBox()
        Me.lbl_Power = New System.Windows.Forms.Label()
        Me.lbl_SlotCurrentInput = New System.Windows.Forms.Label()
        Me.lbl_SlotCurrentOutput = New System.Windows.Forms.Label()
        Me.lbl_SlotPowerOutput = New System.Windows.Forms.Label()
        Me.lbl_CurrentCoeff = New System.Windows.Forms.Label()
        Me.lbl_VoltageCoeff = New System.Windows.Forms.Label()
        Me.txt_MoneyPerHour = New System.Windows.Forms.TextBox()
        Me.lbl_MoneyPerHour = New System.Windows.Forms.Label()
        Me.txt_MoneyTotal = New System.Windows.Forms.TextBox()
        Me.lbl_MoneyTotal = New System.Windows.Forms.Label()
        Me.lbl_MoneyPerKWH = New System.Windows.Forms.Label()
        Me.btn_ResetMoneyTotal = New System.Windows.Forms.Button()
        Me.btn_OpenProps = New System.Windows.Forms.Button()
        Me.txt_MoneyName = New System.Windows.Forms.TextBox()
        Me.lbl_MoneyName = New System.Windows.Forms.Label()
        Me.lbl_TotalTime = New System.Windows.Forms.Label()
        Me.chk_ArduinoInputs = New System.Windows.Forms.CheckBox()
        Me.lbl_SlotPowerInput = New System.Windows.Forms.Label()
        Me.lbl_PhaseCoeff = New System.Windows.Forms.Label()
        Me.lbl_SlotArduinoCommands = New System.Windows.Forms.Label()
        Me.txt_PowerFactor = New System.Windows.Forms.TextBox()
        Me.lbl_PowerFactor = New System.Windows.Forms.Label()
        Me.lbl_SlotPowerFactorOutput = New System.Windows.Forms.Label()
        Me.chk_StartHAL = New System.Windows.Forms.CheckBox()
        Me.txt_SlotPowerFactorOutput = New CyriDor.MyTextBox()
        Me.txt_SlotArduinoCommands = New CyriDor.MyTextBox()
        Me.txt_PhaseCoeff = New CyriDor.MyTextBox()
        Me.txt_SlotPowerInput = New CyriDor.MyTextBox()
        Me.txt_MoneyPerKWh = New CyriDor.MyTextBox()
        Me.txt_CurrentCoeff = New CyriDor.MyTextBox()
        Me.txt_VoltageCoeff = New CyriDor.MyTextBox()
        Me.txt_SlotPowerOutput = New CyriDor.MyTextBox()
        Me.txt_SlotCurrentInput = New CyriDor.MyTextBox()
        Me.txt_SlotCurrentOutput = New CyriDor.MyTextBox()
        Me.txt_SlotVoltageInput = New CyriDor.MyTextBox()
        Me.txt_SlotVoltageOutput = New CyriDor.MyTextBox()
        Me.SuspendLayout()
        '
        'txt_Voltage
        '
        Me.txt_Voltage.BackColor = System.Drawing.Color.DarkBlue
        Me.txt_Voltage.Font = New System.Drawing.Font("Tahoma", 27.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Voltage.ForeColor = System.Drawing.Color.Gold
        Me.txt_Voltage.HideSelection = False
        Me.txt_Voltage.Location = New System.Drawing.Point(14, 32)
        Me.txt_Voltage.Name = "txt_Voltage"
        Me.txt_Voltage.ReadOnly = True
        Me.txt_Voltage.Size = New System.Drawing.Size(175, 52)
        Me.txt_Voltage.TabIndex = 35
        Me.txt_Voltage.Text = "230.3"
        Me.txt_Voltage.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbl_Voltage
        '
        Me.lbl_Voltage.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Voltage.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Voltage.Location = New System.Drawing.Point(17, 11)
        Me.lbl_Voltage.Name = "lbl_Voltage"
        Me.lbl_Voltage.Size = New System.Drawing.Size(172, 18)
        Me.lbl_Voltage.TabIndex = 36
        Me.lbl_Voltage.Text = "Voltage (volt)"
        Me.lbl_Voltage.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Timer1
        '
        '
        'lbl_SlotVoltageOutput
        '
        Me.lbl_SlotVoltageOutput.AutoSize = True
        Me.lbl_SlotVoltageOutput.BackColor = System.Drawing.Color.Transparent
        Me.lbl_SlotVoltageOutput.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_SlotVoltageOutput.ForeColor = System.Drawing.Color.Black
        Me.lbl_SlotVoltageOutput.Location = New System.Drawing.Point(598, 163)
        Me.lbl_SlotVoltageOutput.Name = "lbl_SlotVoltageOutput"
        Me.lbl_SlotVoltageOutput.Size = New System.Drawing.Size(115, 16)
        Me.lbl_SlotVoltageOutput.TabIndex = 38
        Me.lbl_SlotVoltageOutput.Text = "Slot voltage output"
        '
        'lbl_SlotVoltageInput
        '
        Me.lbl_SlotVoltageInput.AutoSize = True
        Me.lbl_SlotVoltageInput.BackColor = System.Drawing.Color.Transparent
        Me.lbl_SlotVoltageInput.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_SlotVoltageInput.ForeColor = System.Drawing.Color.Black
        Me.lbl_SlotVoltageInput.Location = New System.Drawing.Point(598, 91)
        Me.lbl_SlotVoltageInput.Name = "lbl_SlotVoltageInput"
        Me.lbl_SlotVoltageInput.Size = New System.Drawing.Size(107, 16)
        Me.lbl_SlotVoltageInput.TabIndex = 40
        Me.lbl_SlotVoltageInput.Text = "Slot voltage input"
        '
        'lbl_Current
        '
        Me.lbl_Current.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Current.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Current.ForeColor = System.Drawing.Color.Black
        Me.lbl_Current.Location = New System.Drawing.Point(14, 97)
        Me.lbl_Current.Name = "lbl_Current"
        Me.lbl_Current.Size = New System.Drawing.Size(175, 18)
        Me.lbl_Current.TabIndex = 47
        Me.lbl_Current.Text = "Current (ampere)"
        Me.lbl_Current.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txt_Current
        '
        Me.txt_Current.BackColor = System.Drawing.Color.DarkBlue
        Me.txt_Current.Font = New System.Drawing.Font("Tahoma", 27.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Current.ForeColor = System.Drawing.Color.Gold
        Me.txt_Current.HideSelection = False
        Me.txt_Current.Location = New System.Drawing.Point(14, 118)
        Me.txt_Current.Name = "txt_Current"
        Me.txt_Current.ReadOnly = True
        Me.txt_Current.Size = New System.Drawing.Size(175, 52)
        Me.txt_Current.TabIndex = 46
        Me.txt_Current.Text = "16.00"
        Me.txt_Current.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_Power
        '
        Me.txt_Power.BackColor = System.Drawing.Color.DarkBlue
        Me.txt_Power.Font = New System.Drawing.Font("Tahoma", 27.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Power.ForeColor = System.Drawing.Color.Gold
        Me.txt_Power.HideSelection = False
        Me.txt_Power.Location = New System.Drawing.Point(14, 204)
        Me.txt_Power.Name = "txt_Power"
        Me.txt_Power.ReadOnly = True
        Me.txt_Power.Size = New System.Drawing.Size(175, 52)
        Me.txt_Power.TabIndex = 49
        Me.txt_Power.Text = "3685"
        Me.txt_Power.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbl_Power
        '
        Me.lbl_Power.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Power.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Power.ForeColor = System.Drawing.Color.Black
        Me.lbl_Power.Location = New System.Drawing.Point(14, 183)
        Me.lbl_Power.Name = "lbl_Power"
        Me.lbl_Power.Size = New System.Drawing.Size(175, 18)
        Me.lbl_Power.TabIndex = 50
        Me.lbl_Power.Text = "Power (watt)"
        Me.lbl_Power.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_SlotCurrentInput
        '
        Me.lbl_SlotCurrentInput.AutoSize = True
        Me.lbl_SlotCurrentInput.BackColor = System.Drawing.Color.Transparent
        Me.lbl_SlotCurrentInput.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_SlotCurrentInput.ForeColor = System.Drawing.Color.Black
        Me.lbl_SlotCurrentInput.Location = New System.Drawing.Point(598, 115)
        Me.lbl_SlotCurrentInput.Name = "lbl_SlotCurrentInput"
        Me.lbl_SlotCurrentInput.Size = New System.Drawing.Size(107, 16)
        Me.lbl_SlotCurrentInput.TabIndex = 52
        Me.lbl_SlotCurrentInput.Text = "Slot current input"
        '
        'lbl_SlotCurrentOutput
        '
        Me.lbl_SlotCurrentOutput.AutoSize = True
        Me.lbl_SlotCurrentOutput.BackColor = System.Drawing.Color.Transparent
        Me.lbl_SlotCurrentOutput.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_SlotCurrentOutput.ForeColor = System.Drawing.Color.Black
        Me.lbl_SlotCurrentOutput.Location = New System.Drawing.Point(598, 187)
        Me.lbl_SlotCurrentOutput.Name = "lbl_SlotCurrentOutput"
        Me.lbl_SlotCurrentOutput.Size = New System.Drawing.Size(115, 16)
        Me.lbl_SlotCurrentOutput.TabIndex = 53
        Me.lbl_SlotCurrentOutput.Text = "Slot current output"
        '
        'lbl_SlotPowerOutput
        '
        Me.lbl_SlotPowerOutput.AutoSize = True
        Me.lbl_SlotPowerOutput.BackColor = System.Drawing.Color.Transparent
        Me.lbl_SlotPowerOutput.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_SlotPowerOutput.ForeColor = System.Drawing.Color.Black
        Me.lbl_SlotPowerOutput.Location = New System.Drawing.Point(598, 211)
        Me.lbl_SlotPowerOutput.Name = "lbl_SlotPowerOutput"
        Me.lbl_SlotPowerOutput.Size = New System.Drawing.Size(109, 16)
        Me.lbl_SlotPowerOutput.TabIndex = 54
        Me.lbl_SlotPowerOutput.Text = "Slot power output"
        '
        'lbl_CurrentCoeff
        '
        Me.lbl_CurrentCoeff.AutoSize = True
        Me.lbl_CurrentCoeff.BackColor = System.Drawing.Color.Transparent
        Me.lbl_CurrentCoeff.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_CurrentCoeff.ForeColor = System.Drawing.Color.Black
        Me.lbl_CurrentCoeff.Location = New System.Drawing.Point(405, 124)
        Me.lbl_CurrentCoeff.Name = "lbl_CurrentCoeff"
        Me.lbl_CurrentCoeff.Size = New System.Drawing.Size(85, 16)
        Me.lbl_CurrentCoeff.TabIndex = 59
        Me.lbl_CurrentCoeff.Text = "Current coeff."
        '
        'lbl_VoltageCoeff
        '
        Me.lbl_VoltageCoeff.AutoSize = True
        Me.lbl_VoltageCoeff.BackColor = System.Drawing.Color.Transparent
        Me.lbl_VoltageCoeff.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_VoltageCoeff.ForeColor = System.Drawing.Color.Black
        Me.lbl_VoltageCoeff.Location = New System.Drawing.Point(405, 97)
        Me.lbl_VoltageCoeff.Name = "lbl_VoltageCoeff"
        Me.lbl_VoltageCoeff.Size = New System.Drawing.Size(86, 16)
        Me.lbl_VoltageCoeff.TabIndex = 57
        Me.lbl_VoltageCoeff.Text = "Voltage coeff."
        '
        'txt_MoneyPerHour
        '
        Me.txt_MoneyPerHour.BackColor = System.Drawing.Color.DarkBlue
        Me.txt_MoneyPerHour.Font = New System.Drawing.Font("Tahoma", 27.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_MoneyPerHour.ForeColor = System.Drawing.Color.Gold
        Me.txt_MoneyPerHour.HideSelection = False
        Me.txt_MoneyPerHour.Location = New System.Drawing.Point(206, 32)
        Me.txt_MoneyPerHour.Name = "txt_MoneyPerHour"
        Me.txt_MoneyPerHour.ReadOnly = True
        Me.txt_MoneyPerHour.Size = New System.Drawing.Size(175, 52)
        Me.txt_MoneyPerHour.TabIndex = 60
        Me.txt_MoneyPerHour.Text = "0.737"
        Me.txt_MoneyPerHour.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbl_MoneyPerHour
        '
        Me.lbl_MoneyPerHour.BackColor = System.Drawing.Color.Transparent
        Me.lbl_MoneyPerHour.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_MoneyPerHour.ForeColor = System.Drawing.Color.Black
        Me.lbl_MoneyPerHour.Location = New System.Drawing.Point(206, 11)
        Me.lbl_MoneyPerHour.Name = "lbl_MoneyPerHour"
        Me.lbl_MoneyPerHour.Size = New System.Drawing.Size(175, 18)
        Me.lbl_MoneyPerHour.TabIndex = 61
        Me.lbl_MoneyPerHour.Text = "Money per hour"
        Me.lbl_MoneyPerHour.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txt_MoneyTotal
        '
        Me.txt_MoneyTotal.BackColor = System.Drawing.Color.DarkBlue
        Me.txt_MoneyTotal.Font = New System.Drawing.Font("Tahoma", 27.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_MoneyTotal.ForeColor = System.Drawing.Color.Gold
        Me.txt_MoneyTotal.HideSelection = False
        Me.txt_MoneyTotal.Location = New System.Drawing.Point(206, 118)
        Me.txt_MoneyTotal.Name = "txt_MoneyTotal"
        Me.txt_MoneyTotal.ReadOnly = True
        Me.txt_MoneyTotal.Size = New System.Drawing.Size(175, 52)
        Me.txt_MoneyTotal.TabIndex = 62
        Me.txt_MoneyTotal.Text = "123.5"
        Me.txt_MoneyTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbl_MoneyTotal
        '
        Me.lbl_MoneyTotal.BackColor = System.Drawing.Color.Transparent
        Me.lbl_MoneyTotal.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_MoneyTotal.ForeColor = System.Drawing.Color.Black
        Me.lbl_MoneyTotal.Location = New System.Drawing.Point(206, 97)
        Me.lbl_MoneyTotal.Name = "lbl_MoneyTotal"
        Me.lbl_MoneyTotal.Size = New System.Drawing.Size(175, 18)
        Me.lbl_MoneyTotal.TabIndex = 63
        Me.lbl_MoneyTotal.Text = "Money total"
        Me.lbl_MoneyTotal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_MoneyPerKWH
        '
        Me.lbl_MoneyPerKWH.AutoSize = True
        Me.lbl_MoneyPerKWH.BackColor = System.Drawing.Color.Transparent
        Me.lbl_MoneyPerKWH.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_MoneyPerKWH.ForeColor = System.Drawing.Color.Black
        Me.lbl_MoneyPerKWH.Location = New System.Drawing.Point(405, 39)
        Me.lbl_MoneyPerKWH.Name = "lbl_MoneyPerKWH"
        Me.lbl_MoneyPerKWH.Size = New System.Drawing.Size(100, 16)
        Me.lbl_MoneyPerKWH.TabIndex = 65
        Me.lbl_MoneyPerKWH.Text = "Money per kWh"
        '
        'btn_ResetMoneyTotal
        '
        Me.btn_ResetMoneyTotal.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_ResetMoneyTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_ResetMoneyTotal.ForeColor = System.Drawing.Color.Black
        Me.btn_ResetMoneyTotal.Location = New System.Drawing.Point(211, 199)
        Me.btn_ResetMoneyTotal.Name = "btn_ResetMoneyTotal"
        Me.btn_ResetMoneyTotal.Size = New System.Drawing.Size(165, 25)
        Me.btn_ResetMoneyTotal.TabIndex = 66
        Me.btn_ResetMoneyTotal.Text = "Reset money total"
        Me.btn_ResetMoneyTotal.UseVisualStyleBackColor = True
        '
        'btn_OpenProps
        '
        Me.btn_OpenProps.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_OpenProps.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_OpenProps.ForeColor = System.Drawing.Color.Black
        Me.btn_OpenProps.Location = New System.Drawing.Point(211, 231)
        Me.btn_OpenProps.Name = "btn_OpenProps"
        Me.btn_OpenProps.Size = New System.Drawing.Size(165, 26)
        Me.btn_OpenProps.TabIndex = 67
        Me.btn_OpenProps.Text = "Open properties"
        Me.btn_OpenProps.UseVisualStyleBackColor = True
        '
        'txt_MoneyName
        '
        Me.txt_MoneyName.ForeColor = System.Drawing.Color.Black
        Me.txt_MoneyName.Location = New System.Drawing.Point(509, 66)
        Me.txt_MoneyName.Name = "txt_MoneyName"
        Me.txt_MoneyName.Size = New System.Drawing.Size(63, 20)
        Me.txt_MoneyName.TabIndex = 68
        Me.txt_MoneyName.Text = "Euro"
        Me.txt_MoneyName.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbl_MoneyName
        '
        Me.lbl_MoneyName.AutoSize = True
        Me.lbl_MoneyName.BackColor = System.Drawing.Color.Transparent
        Me.lbl_MoneyName.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_MoneyName.ForeColor = System.Drawing.Color.Black
        Me.lbl_MoneyName.Location = New System.Drawing.Point(405, 68)
        Me.lbl_MoneyName.Name = "lbl_MoneyName"
        Me.lbl_MoneyName.Size = New System.Drawing.Size(83, 16)
        Me.lbl_MoneyName.TabIndex = 69
        Me.lbl_MoneyName.Text = "Money name"
        '
        'lbl_TotalTime
        '
        Me.lbl_TotalTime.AutoSize = True
        Me.lbl_TotalTime.BackColor = System.Drawing.Color.Transparent
        Me.lbl_TotalTime.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_TotalTime.ForeColor = System.Drawing.Color.Black
        Me.lbl_TotalTime.Location = New System.Drawing.Point(222, 173)
        Me.lbl_TotalTime.Name = "lbl_TotalTime"
        Me.lbl_TotalTime.Size = New System.Drawing.Size(85, 18)
        Me.lbl_TotalTime.TabIndex = 70
        Me.lbl_TotalTime.Text = "Total time: "
        '
        'chk_ArduinoInputs
        '
        Me.chk_ArduinoInputs.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chk_ArduinoInputs.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_ArduinoInputs.ForeColor = System.Drawing.Color.Black
        Me.chk_ArduinoInputs.Location = New System.Drawing.Point(598, 41)
        Me.chk_ArduinoInputs.Name = "chk_ArduinoInputs"
        Me.chk_ArduinoInputs.Size = New System.Drawing.Size(173, 18)
        Me.chk_ArduinoInputs.TabIndex = 71
        Me.chk_ArduinoInputs.Text = "Use Arduino inputs"
        Me.chk_ArduinoInputs.UseVisualStyleBackColor = True
        '
        'lbl_SlotPowerInput
        '
        Me.lbl_SlotPowerInput.AutoSize = True
        Me.lbl_SlotPowerInput.BackColor = System.Drawing.Color.Transparent
        Me.lbl_SlotPowerInput.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_SlotPowerInput.ForeColor = System.Drawing.Color.Black
        Me.lbl_SlotPowerInput.Location = New System.Drawing.Point(598, 139)
        Me.lbl_SlotPowerInput.Name = "lbl_SlotPowerInput"
        Me.lbl_SlotPowerInput.Size = New System.Drawing.Size(101, 16)
        Me.lbl_SlotPowerInput.TabIndex = 73
        Me.lbl_SlotPowerInput.Text = "Slot power input"
        '
        'lbl_PhaseCoeff
        '
        Me.lbl_PhaseCoeff.AutoSize = True
        Me.lbl_PhaseCoeff.BackColor = System.Drawing.Color.Transparent
        Me.lbl_PhaseCoeff.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_PhaseCoeff.ForeColor = System.Drawing.Color.Black
        Me.lbl_PhaseCoeff.Location = New System.Drawing.Point(405, 151)
        Me.lbl_PhaseCoeff.Name = "lbl_PhaseCoeff"
        Me.lbl_PhaseCoeff.Size = New System.Drawing.Size(94, 16)
        Me.lbl_PhaseCoeff.TabIndex = 75
        Me.lbl_PhaseCoeff.Text = "Phase -2 to +2"
        '
        'lbl_SlotArduinoCommands
        '
        Me.lbl_SlotArduinoCommands.AutoSize = True
        Me.lbl_SlotArduinoCommands.BackColor = System.Drawing.Color.Transparent
        Me.lbl_SlotArduinoCommands.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_SlotArduinoCommands.ForeColor = System.Drawing.Color.Black
        Me.lbl_SlotArduinoCommands.Location = New System.Drawing.Point(598, 67)
        Me.lbl_SlotArduinoCommands.Name = "lbl_SlotArduinoCommands"
        Me.lbl_SlotArduinoCommands.Size = New System.Drawing.Size(111, 16)
        Me.lbl_SlotArduinoCommands.TabIndex = 77
        Me.lbl_SlotArduinoCommands.Text = "Slot Arduino cmd."
        '
        'txt_PowerFactor
        '
        Me.txt_PowerFactor.BackColor = System.Drawing.Color.DarkBlue
        Me.txt_PowerFactor.Font = New System.Drawing.Font("Tahoma", 27.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_PowerFactor.ForeColor = System.Drawing.Color.Gold
        Me.txt_PowerFactor.HideSelection = False
        Me.txt_PowerFactor.Location = New System.Drawing.Point(398, 202)
        Me.txt_PowerFactor.Name = "txt_PowerFactor"
        Me.txt_PowerFactor.ReadOnly = True
        Me.txt_PowerFactor.Size = New System.Drawing.Size(175, 52)
        Me.txt_PowerFactor.TabIndex = 78
        Me.txt_PowerFactor.Text = "3685"
        Me.txt_PowerFactor.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbl_PowerFactor
        '
        Me.lbl_PowerFactor.BackColor = System.Drawing.Color.Transparent
        Me.lbl_PowerFactor.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_PowerFactor.ForeColor = System.Drawing.Color.Black
        Me.lbl_PowerFactor.Location = New System.Drawing.Point(398, 181)
        Me.lbl_PowerFactor.Name = "lbl_PowerFactor"
        Me.lbl_PowerFactor.Size = New System.Drawing.Size(175, 18)
        Me.lbl_PowerFactor.TabIndex = 79
        Me.lbl_PowerFactor.Text = "Power factor"
        Me.lbl_PowerFactor.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_SlotPowerFactorOutput
        '
        Me.lbl_SlotPowerFactorOutput.AutoSize = True
        Me.lbl_SlotPowerFactorOutput.BackColor = System.Drawing.Color.Transparent
        Me.lbl_SlotPowerFactorOutput.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_SlotPowerFactorOutput.ForeColor = System.Drawing.Color.Black
        Me.lbl_SlotPowerFactorOutput.Location = New System.Drawing.Point(598, 235)
        Me.lbl_SlotPowerFactorOutput.Name = "lbl_SlotPowerFactorOutput"
        Me.lbl_SlotPowerFactorOutput.Size = New System.Drawing.Size(127, 16)
        Me.lbl_SlotPowerFactorOutput.TabIndex = 80
        Me.lbl_SlotPowerFactorOutput.Text = "Slot power factor out"
        '
        'chk_StartHAL
        '
        Me.chk_StartHAL.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chk_StartHAL.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_StartHAL.ForeColor = System.Drawing.Color.Black
        Me.chk_StartHAL.Location = New System.Drawing.Point(598, 19)
        Me.chk_StartHAL.Name = "chk_StartHAL"
        Me.chk_StartHAL.Size = New System.Drawing.Size(173, 18)
        Me.chk_StartHAL.TabIndex = 82
        Me.chk_StartHAL.Text = "Start HAL automatically"
        Me.chk_StartHAL.UseVisualStyleBackColor = True
        '
        'txt_SlotPowerFactorOutput
        '
        Me.txt_SlotPowerFactorOutput.ArrowsIncrement = 1.0R
        Me.txt_SlotPowerFactorOutput.BackColor_Over = System.Drawing.SystemColors.Window
        Me.txt_SlotPowerFactorOutput.ForeColor = System.Drawing.Color.Black
        Me.txt_SlotPowerFactorOutput.Increment = 0.2R
        Me.txt_SlotPowerFactorOutput.Location = New System.Drawing.Point(727, 233)
        Me.txt_SlotPowerFactorOutput.MaxValue = 999.0R
        Me.txt_SlotPowerFactorOutput.MinValue = -1.0R
        Me.txt_SlotPowerFactorOutput.Name = "txt_SlotPowerFactorOutput"
        Me.txt_SlotPowerFactorOutput.NumericValue = 7.0R
        Me.txt_SlotPowerFactorOutput.NumericValueInteger = 7
        Me.txt_SlotPowerFactorOutput.RectangleColor = System.Drawing.Color.Transparent
        Me.txt_SlotPowerFactorOutput.RectangleStyle = System.Windows.Forms.ButtonBorderStyle.None
        Me.txt_SlotPowerFactorOutput.RoundingStep = 0.0R
        Me.txt_SlotPowerFactorOutput.ShadowColor = System.Drawing.Color.Transparent
        Me.txt_SlotPowerFactorOutput.Size = New System.Drawing.Size(45, 20)
        Me.txt_SlotPowerFactorOutput.TabIndex = 81
        Me.txt_SlotPowerFactorOutput.Text = "7"
        Me.txt_SlotPowerFactorOutput.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_SlotArduinoCommands
        '
        Me.txt_SlotArduinoCommands.ArrowsIncrement = 1.0R
        Me.txt_SlotArduinoCommands.BackColor_Over = System.Drawing.SystemColors.Window
        Me.txt_SlotArduinoCommands.ForeColor = System.Drawing.Color.Black
        Me.txt_SlotArduinoCommands.Increment = 0.2R
        Me.txt_SlotArduinoCommands.Location = New System.Drawing.Point(727, 65)
        Me.txt_SlotArduinoCommands.MaxValue = 999.0R
        Me.txt_SlotArduinoCommands.MinValue = -1.0R
        Me.txt_SlotArduinoCommands.Name = "txt_SlotArduinoCommands"
        Me.txt_SlotArduinoCommands.NumericValue = 0.0R
        Me.txt_SlotArduinoCommands.RectangleColor = System.Drawing.Color.Transparent
        Me.txt_SlotArduinoCommands.RectangleStyle = System.Windows.Forms.ButtonBorderStyle.None
        Me.txt_SlotArduinoCommands.RoundingStep = 0.0R
        Me.txt_SlotArduinoCommands.ShadowColor = System.Drawing.Color.Transparent
        Me.txt_SlotArduinoCommands.Size = New System.Drawing.Size(45, 20)
        Me.txt_SlotArduinoCommands.TabIndex = 76
        Me.txt_SlotArduinoCommands.Text = "0"
        Me.txt_SlotArduinoCommands.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_PhaseCoeff
        '
        Me.txt_PhaseCoeff.ArrowsIncrement = 0.01R
        Me.txt_PhaseCoeff.BackColor_Over = System.Drawing.SystemColors.Window
        Me.txt_PhaseCoeff.Decimals = 2
        Me.txt_PhaseCoeff.ForeColor = System.Drawing.Color.Black
        Me.txt_PhaseCoeff.Increment = 0.01R
        Me.txt_PhaseCoeff.Location = New System.Drawing.Point(509, 149)
        Me.txt_PhaseCoeff.MaxValue = 2.0R
        Me.txt_PhaseCoeff.MinValue = -2.0R
        Me.txt_PhaseCoeff.Name = "txt_PhaseCoeff"
        Me.txt_PhaseCoeff.NumericValue = 0.0R
        Me.txt_PhaseCoeff.RectangleColor = System.Drawing.Color.Transparent
        Me.txt_PhaseCoeff.RectangleStyle = System.Windows.Forms.ButtonBorderStyle.None
        Me.txt_PhaseCoeff.RoundingStep = 0.0R
        Me.txt_PhaseCoeff.ShadowColor = System.Drawing.Color.Transparent
        Me.txt_PhaseCoeff.Size = New System.Drawing.Size(63, 20)
        Me.txt_PhaseCoeff.TabIndex = 74
        Me.txt_PhaseCoeff.Text = "0"
        Me.txt_PhaseCoeff.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_SlotPowerInput
        '
        Me.txt_SlotPowerInput.ArrowsIncrement = 1.0R
        Me.txt_SlotPowerInput.BackColor_Over = System.Drawing.SystemColors.Window
        Me.txt_SlotPowerInput.ForeColor = System.Drawing.Color.Black
        Me.txt_SlotPowerInput.Increment = 0.2R
        Me.txt_SlotPowerInput.Location = New System.Drawing.Point(727, 137)
        Me.txt_SlotPowerInput.MaxValue = 999.0R
        Me.txt_SlotPowerInput.MinValue = -1.0R
        Me.txt_SlotPowerInput.Name = "txt_SlotPowerInput"
        Me.txt_SlotPowerInput.NumericValue = 3.0R
        Me.txt_SlotPowerInput.NumericValueInteger = 3
        Me.txt_SlotPowerInput.RectangleColor = System.Drawing.Color.Transparent
        Me.txt_SlotPowerInput.RectangleStyle = System.Windows.Forms.ButtonBorderStyle.None
        Me.txt_SlotPowerInput.RoundingStep = 0.0R
        Me.txt_SlotPowerInput.ShadowColor = System.Drawing.Color.Transparent
        Me.txt_SlotPowerInput.Size = New System.Drawing.Size(45, 20)
        Me.txt_SlotPowerInput.TabIndex = 72
        Me.txt_SlotPowerInput.Text = "3"
        Me.txt_SlotPowerInput.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_MoneyPerKWh
        '
        Me.txt_MoneyPerKWh.ArrowsIncrement = 0.2R
        Me.txt_MoneyPerKWh.BackColor_Over = System.Drawing.SystemColors.Window
        Me.txt_MoneyPerKWh.Decimals = 2
        Me.txt_MoneyPerKWh.ForeColor = System.Drawing.Color.Black
        Me.txt_MoneyPerKWh.Increment = 0.2R
        Me.txt_MoneyPerKWh.Location = New System.Drawing.Point(509, 37)
        Me.txt_MoneyPerKWh.MaxValue = 1000.0R
        Me.txt_MoneyPerKWh.MinValue = 0.001R
        Me.txt_MoneyPerKWh.Name = "txt_MoneyPerKWh"
        Me.txt_MoneyPerKWh.NumericValue = 0.2R
        Me.txt_MoneyPerKWh.RectangleColor = System.Drawing.Color.Transparent
        Me.txt_MoneyPerKWh.RectangleStyle = System.Windows.Forms.ButtonBorderStyle.None
        Me.txt_MoneyPerKWh.RoundingStep = 0.0R
        Me.txt_MoneyPerKWh.ShadowColor = System.Drawing.Color.Transparent
        Me.txt_MoneyPerKWh.Size = New System.Drawing.Size(63, 20)
        Me.txt_MoneyPerKWh.TabIndex = 64
        Me.txt_MoneyPerKWh.Text = "0.2"
        Me.txt_MoneyPerKWh.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_CurrentCoeff
        '
        Me.txt_CurrentCoeff.ArrowsIncrement = 0.01R
        Me.txt_CurrentCoeff.BackColor_Over = System.Drawing.SystemColors.Window
        Me.txt_CurrentCoeff.Decimals = 2
        Me.txt_CurrentCoeff.ForeColor = System.Drawing.Color.Black
        Me.txt_CurrentCoeff.Increment = 0.01R
        Me.txt_CurrentCoeff.Location = New System.Drawing.Point(509, 122)
        Me.txt_CurrentCoeff.MaxValue = 99999.0R
        Me.txt_CurrentCoeff.MinValue = 0.001R
        Me.txt_CurrentCoeff.Name = "txt_CurrentCoeff"
        Me.txt_CurrentCoeff.NumericValue = 16.0R
        Me.txt_CurrentCoeff.NumericValueInteger = 16
        Me.txt_CurrentCoeff.RectangleColor = System.Drawing.Color.Transparent
        Me.txt_CurrentCoeff.RectangleStyle = System.Windows.Forms.ButtonBorderStyle.None
        Me.txt_CurrentCoeff.RoundingStep = 0.0R
        Me.txt_CurrentCoeff.ShadowColor = System.Drawing.Color.Transparent
        Me.txt_CurrentCoeff.Size = New System.Drawing.Size(63, 20)
        Me.txt_CurrentCoeff.TabIndex = 58
        Me.txt_CurrentCoeff.Text = "16"
        Me.txt_CurrentCoeff.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_VoltageCoeff
        '
        Me.txt_VoltageCoeff.ArrowsIncrement = 0.01R
        Me.txt_VoltageCoeff.BackColor_Over = System.Drawing.SystemColors.Window
        Me.txt_VoltageCoeff.Decimals = 2
        Me.txt_VoltageCoeff.ForeColor = System.Drawing.Color.Black
        Me.txt_VoltageCoeff.Increment = 0.01R
        Me.txt_VoltageCoeff.Location = New System.Drawing.Point(509, 95)
        Me.txt_VoltageCoeff.MaxValue = 999999.0R
        Me.txt_VoltageCoeff.MinValue = 0.01R
        Me.txt_VoltageCoeff.Name = "txt_VoltageCoeff"
        Me.txt_VoltageCoeff.NumericValue = 280.0R
        Me.txt_VoltageCoeff.NumericValueInteger = 280
        Me.txt_VoltageCoeff.RectangleColor = System.Drawing.Color.Transparent
        Me.txt_VoltageCoeff.RectangleStyle = System.Windows.Forms.ButtonBorderStyle.None
        Me.txt_VoltageCoeff.RoundingStep = 0.0R
        Me.txt_VoltageCoeff.ShadowColor = System.Drawing.Color.Transparent
        Me.txt_VoltageCoeff.Size = New System.Drawing.Size(63, 20)
        Me.txt_VoltageCoeff.TabIndex = 56
        Me.txt_VoltageCoeff.Text = "280"
        Me.txt_VoltageCoeff.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_SlotPowerOutput
        '
        Me.txt_SlotPowerOutput.ArrowsIncrement = 1.0R
        Me.txt_SlotPowerOutput.BackColor_Over = System.Drawing.SystemColors.Window
        Me.txt_SlotPowerOutput.ForeColor = System.Drawing.Color.Black
        Me.txt_SlotPowerOutput.Increment = 0.2R
        Me.txt_SlotPowerOutput.Location = New System.Drawing.Point(727, 209)
        Me.txt_SlotPowerOutput.MaxValue = 999.0R
        Me.txt_SlotPowerOutput.MinValue = -1.0R
        Me.txt_SlotPowerOutput.Name = "txt_SlotPowerOutput"
        Me.txt_SlotPowerOutput.NumericValue = 6.0R
        Me.txt_SlotPowerOutput.NumericValueInteger = 6
        Me.txt_SlotPowerOutput.RectangleColor = System.Drawing.Color.Transparent
        Me.txt_SlotPowerOutput.RectangleStyle = System.Windows.Forms.ButtonBorderStyle.None
        Me.txt_SlotPowerOutput.RoundingStep = 0.0R
        Me.txt_SlotPowerOutput.ShadowColor = System.Drawing.Color.Transparent
        Me.txt_SlotPowerOutput.Size = New System.Drawing.Size(45, 20)
        Me.txt_SlotPowerOutput.TabIndex = 55
        Me.txt_SlotPowerOutput.Text = "6"
        Me.txt_SlotPowerOutput.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_SlotCurrentInput
        '
        Me.txt_SlotCurrentInput.ArrowsIncrement = 1.0R
        Me.txt_SlotCurrentInput.BackColor_Over = System.Drawing.SystemColors.Window
        Me.txt_SlotCurrentInput.ForeColor = System.Drawing.Color.Black
        Me.txt_SlotCurrentInput.Increment = 0.2R
        Me.txt_SlotCurrentInput.Location = New System.Drawing.Point(727, 113)
        Me.txt_SlotCurrentInput.MaxValue = 999.0R
        Me.txt_SlotCurrentInput.MinValue = -1.0R
        Me.txt_SlotCurrentInput.Name = "txt_SlotCurrentInput"
        Me.txt_SlotCurrentInput.NumericValue = 2.0R
        Me.txt_SlotCurrentInput.NumericValueInteger = 2
        Me.txt_SlotCurrentInput.RectangleColor = System.Drawing.Color.Transparent
        Me.txt_SlotCurrentInput.RectangleStyle = System.Windows.Forms.ButtonBorderStyle.None
        Me.txt_SlotCurrentInput.RoundingStep = 0.0R
        Me.txt_SlotCurrentInput.ShadowColor = System.Drawing.Color.Transparent
        Me.txt_SlotCurrentInput.Size = New System.Drawing.Size(45, 20)
        Me.txt_SlotCurrentInput.TabIndex = 51
        Me.txt_SlotCurrentInput.Text = "2"
        Me.txt_SlotCurrentInput.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_SlotCurrentOutput
        '
        Me.txt_SlotCurrentOutput.ArrowsIncrement = 1.0R
        Me.txt_SlotCurrentOutput.BackColor_Over = System.Drawing.SystemColors.Window
        Me.txt_SlotCurrentOutput.ForeColor = System.Drawing.Color.Black
        Me.txt_SlotCurrentOutput.Increment = 0.2R
        Me.txt_SlotCurrentOutput.Location = New System.Drawing.Point(727, 185)
        Me.txt_SlotCurrentOutput.MaxValue = 999.0R
        Me.txt_SlotCurrentOutput.MinValue = -1.0R
        Me.txt_SlotCurrentOutput.Name = "txt_SlotCurrentOutput"
        Me.txt_SlotCurrentOutput.NumericValue = 5.0R
        Me.txt_SlotCurrentOutput.NumericValueInteger = 5
        Me.txt_SlotCurrentOutput.RectangleColor = System.Drawing.Color.Transparent
        Me.txt_SlotCurrentOutput.RectangleStyle = System.Windows.Forms.ButtonBorderStyle.None
        Me.txt_SlotCurrentOutput.RoundingStep = 0.0R
        Me.txt_SlotCurrentOutput.ShadowColor = System.Drawing.Color.Transparent
        Me.txt_SlotCurrentOutput.Size = New System.Drawing.Size(45, 20)
        Me.txt_SlotCurrentOutput.TabIndex = 48
        Me.txt_SlotCurrentOutput.Text = "5"
        Me.txt_SlotCurrentOutput.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_SlotVoltageInput
        '
        Me.txt_SlotVoltageInput.ArrowsIncrement = 1.0R
        Me.txt_SlotVoltageInput.BackColor_Over = System.Drawing.SystemColors.Window
        Me.txt_SlotVoltageInput.ForeColor = System.Drawing.Color.Black
        Me.txt_SlotVoltageInput.Increment = 0.2R
        Me.txt_SlotVoltageInput.Location = New System.Drawing.Point(727, 89)
        Me.txt_SlotVoltageInput.MaxValue = 999.0R
        Me.txt_SlotVoltageInput.MinValue = -1.0R
        Me.txt_SlotVoltageInput.Name = "txt_SlotVoltageInput"
        Me.txt_SlotVoltageInput.NumericValue = 1.0R
        Me.txt_SlotVoltageInput.NumericValueInteger = 1
        Me.txt_SlotVoltageInput.RectangleColor = System.Drawing.Color.Transparent
        Me.txt_SlotVoltageInput.RectangleStyle = System.Windows.Forms.ButtonBorderStyle.None
        Me.txt_SlotVoltageInput.RoundingStep = 0.0R
        Me.txt_SlotVoltageInput.ShadowColor = System.Drawing.Color.Transparent
        Me.txt_SlotVoltageInput.Size = New System.Drawing.Size(45, 20)
        Me.txt_SlotVoltageInput.TabIndex = 39
        Me.txt_SlotVoltageInput.Text = "1"
        Me.txt_SlotVoltageInput.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_SlotVoltageOutput
        '
        Me.txt_SlotVoltageOutput.ArrowsIncrement = 1.0R
        Me.txt_SlotVoltageOutput.BackColor_Over = System.Drawing.SystemColors.Window
        Me.txt_SlotVoltageOutput.ForeColor = System.Drawing.Color.Black
        Me.txt_SlotVoltageOutput.Increment = 0.2R
        Me.txt_SlotVoltageOutput.Location = New System.Drawing.Point(727, 161)
        Me.txt_SlotVoltageOutput.MaxValue = 999.0R
        Me.txt_SlotVoltageOutput.MinValue = -1.0R
        Me.txt_SlotVoltageOutput.Name = "txt_SlotVoltageOutput"
        Me.txt_SlotVoltageOutput.NumericValue = 4.0R
        Me.txt_SlotVoltageOutput.NumericValueInteger = 4
        Me.txt_SlotVoltageOutput.RectangleColor = System.Drawing.Color.Transparent
        Me.txt_SlotVoltageOutput.RectangleStyle = System.Windows.Forms.ButtonBorderStyle.None
        Me.txt_SlotVoltageOutput.RoundingStep = 0.0R
        Me.txt_SlotVoltageOutput.ShadowColor = System.Drawing.Color.Transparent
        Me.txt_SlotVoltageOutput.Size = New System.Drawing.Size(45, 20)
        Me.txt_SlotVoltageOutput.TabIndex = 37
        Me.txt_SlotVoltageOutput.Text = "4"
        Me.txt_SlotVoltageOutput.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Form_Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(793, 268)
        Me.Controls.Add(Me.chk_StartHAL)
        Me.Controls.Add(Me.txt_SlotPowerFactorOutput)
        Me.Controls.Add(Me.lbl_SlotPowerFactorOutput)
        Me.Controls.Add(Me.txt_PowerFactor)
        Me.Controls.Add(Me.lbl_PowerFactor)
        Me.Controls.Add(Me.txt_SlotArduinoCommands)
        Me.Controls.Add(Me.lbl_SlotArduinoCommands)
        Me.Controls.Add(Me.txt_PhaseCoeff)
        Me.Controls.Add(Me.lbl_PhaseCoeff)
        Me.Controls.Add(Me.txt_SlotPowerInput)
        Me.Controls.Add(Me.lbl_SlotPowerInput)
        Me.Controls.Add(Me.chk_ArduinoInputs)
        Me.Controls.Add(Me.lbl_TotalTime)
        Me.Controls.Add(Me.txt_MoneyName)
        Me.Controls.Add(Me.lbl_MoneyName)
        Me.Controls.Add(Me.btn_OpenProps)
        Me.Controls.Add(Me.btn_ResetMoneyTotal)
        Me.Controls.Add(Me.txt_MoneyPerKWh)
        Me.Controls.Add(Me.lbl_MoneyPerKWH)
        Me.Controls.Add(Me.txt_MoneyTotal)
        Me.Controls.Add(Me.lbl_MoneyTotal)
        Me.Controls.Add(Me.txt_MoneyPerHour)
        Me.Controls.Add(Me.lbl_MoneyPerHour)
        Me.Controls.Add(Me.txt_CurrentCoeff)
        Me.Controls.Add(Me.lbl_CurrentCoeff)
        Me.Controls.Add(Me.txt_VoltageCoeff)
        Me.Controls.Add(Me.lbl_VoltageCoeff)
        Me.Controls.Add(Me.txt_SlotPowerOutput)
        Me.Controls.Add(Me.lbl_SlotPowerOutput)
        Me.Controls.Add(Me.lbl_SlotCurrentOutput)
        Me.Controls.Add(Me.txt_SlotCurrentInput)
        Me.Controls.Add(Me.lbl_SlotCurrentInput)
        Me.Controls.Add(Me.txt_Power)
        Me.Controls.Add(Me.lbl_Power)
        Me.Controls.Add(Me.txt_Current)
        Me.Controls.Add(Me.txt_SlotCurrentOutput)
        Me.Controls.Add(Me.lbl_Current)
        Me.Controls.Add(Me.txt_SlotVoltageInput)
        Me.Controls.Add(Me.txt_SlotVoltageOutput)
        Me.Controls.Add(Me.lbl_SlotVoltageInput)
        Me.Controls.Add(Me.lbl_SlotVoltageOutput)
        Me.Controls.Add(Me.lbl_Voltage)
        Me.Controls.Add(Me.txt_Voltage)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Form_Main"
        Me.Opacity = 0R
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Pribevel PowerMeter"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txt_Voltage As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Voltage As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents txt_SlotVoltageOutput As CyriDor.MyTextBox
    Friend WithEvents lbl_SlotVoltageOutput As System.Windows.Forms.Label
    Friend WithEvents lbl_SlotVoltageInput As System.Windows.Forms.Label
    Friend WithEvents txt_SlotVoltageInput As CyriDor.MyTextBox
    Friend WithEvents lbl_Current As System.Windows.Forms.Label
    Friend WithEvents txt_Current As System.Windows.Forms.TextBox
    Friend WithEvents txt_SlotCurrentOutput As CyriDor.MyTextBox
    Friend WithEvents txt_Power As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Power As System.Windows.Forms.Label
    Friend WithEvents txt_SlotCurrentInput As CyriDor.MyTextBox
    Friend WithEvents lbl_SlotCurrentInput As System.Windows.Forms.Label
    Friend WithEvents lbl_SlotCurrentOutput As System.Windows.Forms.Label
    Friend WithEvents lbl_SlotPowerOutput As System.Windows.Forms.Label
    Friend WithEvents txt_SlotPowerOutput As CyriDor.MyTextBox
    Friend WithEvents txt_CurrentCoeff As CyriDor.MyTextBox
    Friend WithEvents lbl_CurrentCoeff As System.Windows.Forms.Label
    Friend WithEvents txt_VoltageCoeff As CyriDor.MyTextBox
    Friend WithEvents lbl_VoltageCoeff As System.Windows.Forms.Label
    Friend WithEvents txt_MoneyPerHour As System.Windows.Forms.TextBox
    Friend WithEvents lbl_MoneyPerHour As System.Windows.Forms.Label
    Friend WithEvents txt_MoneyTotal As System.Windows.Forms.TextBox
    Friend WithEvents lbl_MoneyTotal As System.Windows.Forms.Label
    Friend WithEvents txt_MoneyPerKWh As CyriDor.MyTextBox
    Friend WithEvents lbl_MoneyPerKWH As System.Windows.Forms.Label
    Friend WithEvents btn_ResetMoneyTotal As System.Windows.Forms.Button
    Friend WithEvents btn_OpenProps As System.Windows.Forms.Button
    Friend WithEvents txt_MoneyName As System.Windows.Forms.TextBox
    Friend WithEvents lbl_MoneyName As System.Windows.Forms.Label
    Friend WithEvents lbl_TotalTime As System.Windows.Forms.Label
    Friend WithEvents chk_ArduinoInputs As System.Windows.Forms.CheckBox
    Friend WithEvents txt_SlotPowerInput As CyriDor.MyTextBox
    Friend WithEvents lbl_SlotPowerInput As System.Windows.Forms.Label
    Friend WithEvents txt_PhaseCoeff As CyriDor.MyTextBox
    Friend WithEvents lbl_PhaseCoeff As System.Windows.Forms.Label
    Friend WithEvents txt_SlotArduinoCommands As CyriDor.MyTextBox
    Friend WithEvents lbl_SlotArduinoCommands As System.Windows.Forms.Label
    Friend WithEvents txt_PowerFactor As System.Windows.Forms.TextBox
    Friend WithEvents lbl_PowerFactor As System.Windows.Forms.Label
    Friend WithEvents txt_SlotPowerFactorOutput As CyriDor.MyTextBox
    Friend WithEvents lbl_SlotPowerFactorOutput As System.Windows.Forms.Label
    Friend WithEvents chk_StartHAL As System.Windows.Forms.CheckBox

End Class
