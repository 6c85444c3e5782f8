Imports System.IO

' One test a job of the program, through the window as the program starts it.
Public Class JobTests
    Inherits FormTest

    <Fact>
    Public Sub StartShowsTitleSettingsAndKeepsTheWindowOnScreen()
        ' Left=5000 is meant to lie past the screen's right edge, so loading must pull the window
        ' back while Top=40 stays.
        File.WriteAllLines(Path.Combine(Folder, "PowerMeter.ini"), {"Left=5000", "Top=40", "txt_MoneyName=Dollar", "txt_VoltageCoeff=300"})
        Start()
        Assert.Equal("Pribevel PowerMeter - V1.0", F.Text)
        Assert.Equal("300.00", F.txt_VoltageCoeff.Text)
        Assert.Equal("Dollar per hour", F.lbl_MoneyPerHour.Text)
        Assert.InRange(F.Right, F.Width, Screen.FromControl(F).WorkingArea.Right)
        Assert.Equal(40, F.Top)
    End Sub

    <Fact>
    Public Sub LiveMeterShowsVoltsAmperesWattsAndMoney()
        ' With the default coefficients, raw 822.5 and 1000 are expected to read 230.3 V and 16.00
        ' A, which is 3684.8 W, shown as 3680; 3.6848 kWh per hour at 0.2 gives 0.74.
        SetSlots(1, 822.5, 2, 1000)
        Start()
        Pump(500)
        Assert.Equal("230.3", F.txt_Voltage.Text)
        Assert.Equal("16.00", F.txt_Current.Text)
        Assert.Equal("3680", F.txt_Power.Text)
        Assert.Equal("0.74", F.txt_MoneyPerHour.Text)
        ' At 1000 per kWh, about 1.02 is earned each second, so after 1.2 s the total passes 0.5.
        F.txt_MoneyPerKWh.Text = "1000"
        Pump(1200)
        Assert.True(Val(F.txt_MoneyTotal.Text) > 0.5)
        Assert.Matches("^Total time 00:00:0[1-9]$", F.lbl_TotalTime.Text)
    End Sub

    <Fact>
    Public Sub InputSlotZeroMakesTheCoefficientAFixedValue()
        Start()
        ' Slot 0 means no input, so the coefficients themselves, 280 and 16, are shown.
        F.txt_SlotVoltageInput.Text = "0"
        F.txt_SlotCurrentInput.Text = "0"
        Pump(200)
        Assert.Equal("Fixed voltage (volt)", F.lbl_Voltage.Text)
        Assert.Equal("Fixed current (ampere)", F.lbl_Current.Text)
        Assert.Equal("280.0", F.txt_Voltage.Text)
        Assert.Equal("16.00", F.txt_Current.Text)
    End Sub

    <Fact>
    Public Sub ArduinoInputsSendThePhaseAndShowThePowerFactor()
        ' With slot 3 as the raw power, the expected power factor is 0.500, giving 0.5 × 3684.8 =
        ' 1842.4 W, shown as 1842.
        SetSlots(0, 0, 1, 822.5, 2, 1000, 3, 0.41125)
        Start()
        F.chk_ArduinoInputs.Checked = True
        F.txt_PhaseCoeff.Text = "0.35"
        Pump(600)
        Assert.Equal("RMS voltage (volt)", F.lbl_Voltage.Text)
        Assert.Equal("RMS current (ampere)", F.lbl_Current.Text)
        Assert.Equal("Real power (watt)", F.lbl_Power.Text)
        Assert.True(F.txt_PhaseCoeff.Enabled And F.txt_PowerFactor.Enabled)
        Assert.Equal(635, Pribevel.Slots.ReadSlot(0), 3)
        Assert.Equal("1842", F.txt_Power.Text)
        Assert.Equal("0.500", F.txt_PowerFactor.Text)
    End Sub

    <Fact>
    Public Sub ResultsAreWrittenToTheOutputSlots()
        ' Slots 4 to 6 are first set to -1, so the asserts prove the meter wrote 230.3, 16 and
        ' 3684.8 there.
        SetSlots(1, 822.5, 2, 1000, 4, -1, 5, -1, 6, -1)
        Start()
        Pump(300)
        Assert.Equal(230.3, Pribevel.Slots.ReadSlot(4), 3)
        Assert.Equal(16, Pribevel.Slots.ReadSlot(5), 3)
        Assert.Equal(3684.8, Pribevel.Slots.ReadSlot(6), 1)
        ' An output slot of 0 must stop the writes, so the -1 put in slot 4 afterwards stays.
        F.txt_SlotVoltageOutput.Text = "0"
        SetSlots(4, -1)
        Pump(200)
        Assert.Equal(-1, Pribevel.Slots.ReadSlot(4))
    End Sub

    <Fact>
    Public Sub ResetStartsTheMoneyTotalAndTimeAgain()
        SetSlots(1, 822.5, 2, 1000)
        Start()
        F.txt_MoneyPerKWh.Text = "1000"
        Pump(1200)
        Assert.True(Val(F.txt_MoneyTotal.Text) > 0.5)
        ' At 0.2 per kWh, the 200 ms after the reset earn far less than 0.005, so the total reads
        ' 0.00.
        F.txt_MoneyPerKWh.Text = "0.2"
        F.btn_ResetMoneyTotal.PerformClick()
        Pump(200)
        Assert.Equal("0.00", F.txt_MoneyTotal.Text)
        Assert.Equal("Total time 00:00:00", F.lbl_TotalTime.Text)
    End Sub

    <Fact>
    Public Sub PropertiesButtonWidensAndNarrowsTheWindow()
        Start()
        Dim Narrow As Integer = F.Width
        F.btn_OpenProps.PerformClick()
        Assert.Equal("Close properties", F.btn_OpenProps.Text)
        ' When open, the window reaches 18 pixels past the slot boxes; when closed, it ends before
        ' they start.
        Assert.Equal(F.txt_SlotArduinoCommands.Right + 18, F.Width)
        F.btn_OpenProps.PerformClick()
        Assert.Equal("Open properties", F.btn_OpenProps.Text)
        Assert.Equal(Narrow, F.Width)
        Assert.True(Narrow < F.txt_SlotArduinoCommands.Left)
    End Sub

    <Fact>
    Public Sub MoneyNameFollowsTheTypedName()
        Start()
        F.txt_MoneyName.Text = "Dollar"
        Assert.Equal("Dollar per hour", F.lbl_MoneyPerHour.Text)
        Assert.Equal("Dollar total", F.lbl_MoneyTotal.Text)
        Assert.Equal("Reset Dollar total", F.btn_ResetMoneyTotal.Text)
    End Sub

    <Fact>
    Public Sub NumericBoxesTakeTypingArrowsAndWheelWithinLimits()
        SetSlots(1, 822.5, 2, 1000)
        Start()
        F.btn_OpenProps.PerformClick()
        ' The typed 5000 stays as long as the box has focus; focusing the price box runs OnLeave,
        ' which is expected to clamp it to 999.
        F.txt_SlotPowerFactorOutput.SelectAll()
        SendKeysTo(F.txt_SlotPowerFactorOutput, "type 5000")
        Pump(200)
        Assert.Equal("5000", F.txt_SlotPowerFactorOutput.Text)
        SendKeysTo(F.txt_MoneyPerKWh, "key Up")
        Assert.Equal("999", F.txt_SlotPowerFactorOutput.Text)
        Assert.Equal("0.40", F.txt_MoneyPerKWh.Text)
        ' One Up press moves 0.20 to 0.40, and 3.6848 × 0.40 = 1.47.
        Assert.Equal("1.47", F.txt_MoneyPerHour.Text)
        Dim p As Point = F.txt_MoneyPerKWh.PointToScreen(New Point(5, 5))
        ' Button 4 is one wheel notch up, a Delta of 120, so one Increment is added.
        Xdo("mousemove " & p.X & " " & p.Y & " click 4")
        Assert.Equal("0.60", F.txt_MoneyPerKWh.Text)
        ' From 5, seven Down presses reach -2, which is cut back to the lower limit of -1.
        SendKeysTo(F.txt_SlotCurrentOutput, "key --repeat 7 Down")
        Assert.Equal("-1", F.txt_SlotCurrentOutput.Text)
    End Sub

    <Fact>
    Public Sub StartHALRunsTheHALOfTheModeAndEndsIt()
        ' Each HAL copies its .txt into the slots; with slots 1 and 2 zeroed, the 230.3 can only
        ' come from the running PribevelHAL.
        File.WriteAllLines(Path.Combine(Folder, "PribevelHAL.txt"), {"1=822.5", "2=1000"})
        File.WriteAllLines(Path.Combine(Folder, "ArduinoHAL.txt"), {"1=400", "2=500"})
        SetSlots(1, 0, 2, 0)
        Start()
        F.chk_StartHAL.Checked = True
        Pump(1500)
        Assert.Equal("230.3", F.txt_Voltage.Text)
        Assert.Equal(16, Pribevel.Slots.ReadSlot(5), 3)
        Dim Master As Process = PribevelHALProcess
        ' Arduino mode must end the master HAL and start the Arduino one, whose 400 then reaches
        ' slot 1.
        F.chk_ArduinoInputs.Checked = True
        Assert.True(Master.WaitForExit(3000))
        Pump(1500)
        Assert.Equal(400, Pribevel.Slots.ReadSlot(1), 3)
        Dim Arduino As Process = ArduinoHALProcess
        F.chk_StartHAL.Checked = False
        Assert.True(Arduino.WaitForExit(3000))
        F.chk_StartHAL.Checked = True
        Arduino = ArduinoHALProcess
        F.Close()
        Assert.True(Arduino.WaitForExit(3000))
    End Sub

    <Fact>
    Public Sub SettingsAreSavedAndLoadedAtTheNextStart()
        Start()
        Assert.Equal("280", F.txt_VoltageCoeff.Text)
        F.txt_VoltageCoeff.Text = "300"
        F.txt_MoneyName.Text = "Dollar"
        F.chk_ArduinoInputs.Checked = True
        ' Clicking the button is expected to write the settings file immediately.
        F.btn_OpenProps.PerformClick()
        Assert.Contains("txt_VoltageCoeff=300", File.ReadAllLines(Path.Combine(Folder, "PowerMeter.ini")))
        F.Left = 123
        F.Close()
        Start()
        Assert.Equal("300.00", F.txt_VoltageCoeff.Text)
        Assert.Equal("Dollar", F.txt_MoneyName.Text)
        Assert.True(F.chk_ArduinoInputs.Checked)
        Assert.Equal("Close properties", F.btn_OpenProps.Text)
        Assert.Equal(123, F.Left)
        F.btn_OpenProps.PerformClick()
        ' The narrow window is placed flush right, and on reload the position limit must leave
        ' this Left unchanged.
        Dim NarrowLeft As Integer = Screen.FromControl(F).WorkingArea.Right - F.Width
        F.Left = NarrowLeft
        F.Close()
        Start()
        Assert.Equal(NarrowLeft, F.Left)
    End Sub

    <Fact>
    Public Sub WindowMovedPastTheEdgeComesBack()
        Start()
        Dim Area As Rectangle = Screen.FromControl(F).WorkingArea
        ' No Pump call follows, so the window must come back during the Location assignment
        ' itself.
        F.Location = New Point(Area.Right + 100, Area.Bottom + 100)
        Assert.Equal(Area.Right, F.Right)
        Assert.Equal(Area.Bottom, F.Bottom)
        F.Location = New Point(-300, -300)
        Assert.Equal(Area.Location, F.Location)
    End Sub
End Class
