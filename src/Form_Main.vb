' Reads voltage and current, and optionally real power, from numbered input slots, then scales and
' smooths them on a 50 ms timer. From these it derives power, power factor and running cost,
' writes the results to output slots and shows them. Load fills the controls from the INI while
' events are off, then parses them into shared settings and configures the inputs. Only after that
' does it start the timer and the HAL. Each later edit of a text box or checkbox re-parses or
' reconfigures, refreshes the labels and saves the INI, and Timer1_Tick reads those shared
' settings on every tick.
Imports System.Globalization

Public Class Form_Main
    ''' <summary>
    ''' Starts False, so the form opens at its narrow width with the properties column hidden.
    ''' </summary>
    Friend PropsVisible As Boolean = False
    ''' <summary>
    ''' Invariant culture keeps a dot as the decimal separator in every displayed number, whatever
    ''' the system locale.
    ''' </summary>
    Private GCI As CultureInfo = CultureInfo.InvariantCulture
    ''' <summary>
    ''' Times the interval between ticks for the money integration. It is never started before the
    ''' first tick, so that tick adds zero cost and then starts it.
    ''' </summary>
    Private sw As New Stopwatch

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Load_INI and the later setup change controls whose handlers call SetParams and Save_INI.
        ' With events off those handlers exit at once, so half-loaded settings are not saved.
        EventsAreEnabled = False
        Me.Text = AppTitleAndVersion("")
        Load_INI("")
        ' Parses the text boxes, so it must follow Load_INI, which fills them.
        SetParams()
        SetArduinoInputs_OrMasterAcInputs()
        UpdateLabels()
        ShowHideProps()
        SetMoneyNames()

        ' 50 ms gives about 20 ticks per second for smoothing, slot writes and display.
        Timer1.Interval = 50
        Timer1.Start()
        EventsAreEnabled = True
        Me.Refresh()
        Opacity = 1

        SetReadOnlyTextBox(txt_Voltage)
        SetReadOnlyTextBox(txt_Current)
        SetReadOnlyTextBox(txt_Power)
        SetReadOnlyTextBox(txt_MoneyPerHour)
        SetReadOnlyTextBox(txt_MoneyTotal)

        ' The HAL starts only after the settings are parsed and the timer runs, and the total-time
        ' clock starts last.
        StartPribevelOrArduinoHal()
        TotalTimeStart = Now
    End Sub

    Private Sub Form_Main_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        AccurateTimer1.Stop()
        Save_INI("")
        StopPribevelHAL()
        StopArduinoHAL()
    End Sub

    Private Sub Form_LocationChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Me.LocationChanged
        ' Position limiting is skipped until Load has finished.
        If EventsAreEnabled = False Then Exit Sub
        LimitFormPosition(Me)
    End Sub
    ' --------------------------------------------------------------------------------
    ' ---------- Start HALs
    ' --------------------------------------------------------------------------------
    Private Sub StartPribevelOrArduinoHal()
        ' Both HALs are stopped first, so a restart never leaves the previous one running beside
        ' the new one, and an unchecked box leaves none running.
        StopPribevelHAL()
        StopArduinoHAL()
        If chk_StartHAL.Checked Then
            If UseArduinoInputs Then
                StartArduinoHAL(Me)
            Else
                StartPribevelHAL(Me)
            End If
        End If
    End Sub


    ' --------------------------------------------------------------------------------
    ' ---------- Money total reset
    ' --------------------------------------------------------------------------------
    Private Sub btn_ResetMoneyTotal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ResetMoneyTotal.Click
        MoneyTotal = 0
        ' Resetting the total also restarts the clock shown in the total-time label.
        TotalTimeStart = Now
    End Sub

    ' --------------------------------------------------------------------------------
    ' ---------- Props
    ' --------------------------------------------------------------------------------
    Private Sub btn_OpenProps_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_OpenProps.Click
        PropsVisible = Not PropsVisible
        ShowHideProps()
    End Sub

    Private Sub ShowHideProps()
        If PropsVisible Then
            ' The width is set by the right edge of the last visible control plus an 18-pixel
            ' margin. Closed, it ends at the money total box, which cuts off the properties
            ' column.
            Width = txt_SlotArduinoCommands.Right + 18
            btn_OpenProps.Text = "Close properties"
        Else
            Width = txt_MoneyTotal.Right + 18
            btn_OpenProps.Text = "Open properties"
        End If
    End Sub

    ' --------------------------------------------------------------------------------
    ' ---------- Set money names
    ' --------------------------------------------------------------------------------
    Private Sub txt_MoneyName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_MoneyName.TextChanged
        If EventsAreEnabled = False Then Exit Sub
        SetMoneyNames()
        Save_INI("")
    End Sub

    Private Sub SetMoneyNames()
        ' Captions follow the currency name; for example, "EUR" gives "EUR per hour" and "Reset
        ' EUR total".
        lbl_MoneyPerHour.Text = txt_MoneyName.Text + " per hour"
        lbl_MoneyTotal.Text = txt_MoneyName.Text + " total"
        btn_ResetMoneyTotal.Text = "Reset " + txt_MoneyName.Text + " total"
    End Sub

    ' --------------------------------------------------------------------------------
    ' ---------- chk_StartHAL Changed
    ' --------------------------------------------------------------------------------
    Private Sub chk_StartHAL_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_StartHAL.CheckedChanged
        If EventsAreEnabled = False Then Exit Sub
        ' Repaints the checkbox at once so its new state shows before the HAL restart runs.
        chk_StartHAL.Refresh()
        StartPribevelOrArduinoHal()
        Save_INI("")
    End Sub

    ' --------------------------------------------------------------------------------
    ' ---------- Arduino inputs Changed
    ' --------------------------------------------------------------------------------
    Private Sub chk_ArduinoInputs_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_ArduinoInputs.CheckedChanged
        If EventsAreEnabled = False Then Exit Sub
        chk_ArduinoInputs.Refresh()
        SetArduinoInputs_OrMasterAcInputs()
        UpdateLabels()
        Save_INI("")
    End Sub

    Private Sub SetArduinoInputs_OrMasterAcInputs()
        If chk_ArduinoInputs.Checked Then
            ' The slot fields enabled here are used only with Arduino inputs; in AC mode they are
            ' greyed out.
            SetMeterForArduinoInputsDC()

            lbl_SlotArduinoCommands.Enabled = True
            txt_SlotArduinoCommands.Enabled = True
            lbl_SlotPowerInput.Enabled = True
            txt_SlotPowerInput.Enabled = True

        Else
            SetMeterForMasterInputsAC()

            lbl_SlotArduinoCommands.Enabled = False
            txt_SlotArduinoCommands.Enabled = False
            lbl_SlotPowerInput.Enabled = False
            txt_SlotPowerInput.Enabled = False

        End If

        EnablePhaseAndPowerFactorControls()

        ' The input source may have changed, so the HAL is restarted to match.
        StartPribevelOrArduinoHal()
    End Sub

    Private Sub EnablePhaseAndPowerFactorControls()
        ' Phase and power factor apply only when the command slot is 0 or above and the power,
        ' voltage and current slots are all positive. When disabled, the power factor box is
        ' cleared because the timer then stops writing it.
        If chk_ArduinoInputs.Checked = True And SlotArduinoCommands >= 0 And SlotPowerInput > 0 And SlotVoltageInput > 0 And SlotCurrentInput > 0 Then
            lbl_PhaseCoeff.Enabled = True
            txt_PhaseCoeff.Enabled = True
            lbl_PowerFactor.Enabled = True
            txt_PowerFactor.Enabled = True
            txt_PowerFactor.BackColor = Color.DarkBlue
        Else
            lbl_PhaseCoeff.Enabled = False
            txt_PhaseCoeff.Enabled = False
            lbl_PowerFactor.Enabled = False
            txt_PowerFactor.Enabled = False
            txt_PowerFactor.Text = ""
            txt_PowerFactor.BackColor = Color.LightGray
        End If
    End Sub

    ' --------------------------------------------------------------------------------
    ' ---------- Paras changed
    ' --------------------------------------------------------------------------------
    Private Sub ParamsChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_VoltageCoeff.TextChanged, txt_CurrentCoeff.TextChanged, txt_PhaseCoeff.TextChanged, txt_MoneyPerKWh.TextChanged, txt_SlotArduinoCommands.TextChanged, txt_SlotVoltageInput.TextChanged, txt_SlotCurrentInput.TextChanged, txt_SlotPowerInput.TextChanged, txt_SlotVoltageOutput.TextChanged, txt_SlotCurrentOutput.TextChanged, txt_SlotPowerOutput.TextChanged, txt_SlotPowerFactorOutput.TextChanged
        ' Shared by twelve text boxes; every keystroke re-parses all settings, refreshes labels
        ' and saves the INI.
        If EventsAreEnabled = False Then Exit Sub
        SetParams()
        UpdateLabels()
        Save_INI("")
    End Sub

    Private Sub SetParams()
        ' Val reads the leading number with a dot decimal and ignores what follows, so "1.5x"
        ' gives 1.5 and empty or non-numeric text gives 0. CInt rounds half to even, so a slot
        ' typed as "2.5" becomes 2.
        VoltageCoeff = CSng(Val(txt_VoltageCoeff.Text))
        CurrentCoeff = CSng(Val(txt_CurrentCoeff.Text))
        PhaseCoeff = CSng(Val(txt_PhaseCoeff.Text))
        MoneyPerKWh = CSng(Val(txt_MoneyPerKWh.Text))
        SlotArduinoCommands = CInt(Val(txt_SlotArduinoCommands.Text))
        SlotVoltageInput = CInt(Val(txt_SlotVoltageInput.Text))
        SlotCurrentInput = CInt(Val(txt_SlotCurrentInput.Text))
        SlotPowerInput = CInt(Val(txt_SlotPowerInput.Text))
        SlotVoltageOut = CInt(Val(txt_SlotVoltageOutput.Text))
        SlotCurrentOut = CInt(Val(txt_SlotCurrentOutput.Text))
        SlotPowerOut = CInt(Val(txt_SlotPowerOutput.Text))
        SlotPowerFactorOut = CInt(Val(txt_SlotPowerFactorOutput.Text))


        ' Clamps to -2..2. Writing the text back fires ParamsChanged again, which parses the
        ' clamped value; it is now in range, so there is no further rewrite.
        If PhaseCoeff < -2 Then
            PhaseCoeff = -2
            txt_PhaseCoeff.Text = "-2.00"
        End If
        If PhaseCoeff > 2 Then
            PhaseCoeff = 2
            txt_PhaseCoeff.Text = "2.00"
        End If

        EnablePhaseAndPowerFactorControls()
    End Sub

    Private Sub UpdateLabels()
        ' A slot of 0 or less means no input; the tick then uses the coefficient itself as a fixed
        ' value.
        If SlotVoltageInput > 0 Then
            If UseArduinoInputs Then
                lbl_Voltage.Text = "RMS voltage (volt)"
            Else
                lbl_Voltage.Text = "Voltage (volt)"
            End If
        Else
            lbl_Voltage.Text = "Fixed voltage (volt)"
        End If
        If SlotCurrentInput > 0 Then
            If UseArduinoInputs Then
                lbl_Current.Text = "RMS current (ampere)"
            Else
                lbl_Current.Text = "Current (ampere)"
            End If
        Else
            lbl_Current.Text = "Fixed current (ampere)"
        End If

        ' Only with Arduino inputs and all four slots set is the power measured directly;
        ' otherwise it is the product of voltage and current.
        If SlotArduinoCommands >= 0 And SlotPowerInput > 0 And SlotVoltageInput > 0 And SlotCurrentInput > 0 Then
            If UseArduinoInputs Then
                lbl_Power.Text = "Real power (watt)"
            Else
                lbl_Power.Text = "Apparent power (watt)"
            End If
        Else
            lbl_Power.Text = "Apparent power (watt)"
        End If
    End Sub

    Private TotalTimeStart As DateTime
    ''' <summary>
    ''' MoneyTotal is a Double because it sums thousands of tiny per-tick amounts that would lose
    ''' precision in a Single.
    ''' </summary>
    Private SmoothedVoltage As Single, _
            SmoothedCurrent As Single, _
            SmoothedPower As Single, _
            ApparentPower As Single, _
            PowerFactor As Single, _
            MoneyPerHour As Single, _
            MoneyTotal As Double, _
            SmoothingSpeed As Single


    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        ' With PhaseCoeff clamped to -2..2, the command ranges from 400 to 800; for example, 0.5
        ' gives 650. Without a voltage input it is 90.
        If UseArduinoInputs = True And SlotArduinoCommands >= 0 Then
            Dim Command As Single
            If SlotVoltageInput > 0 Then
                Command = 600 + PhaseCoeff * 100
            Else
                Command = 90
            End If
            Pribevel.Slots.WriteSlot(SlotArduinoCommands, Command)
            ' Arduino inputs use speed 10, the other inputs 2, and real power below uses 20, all
            ' passed to SmoothValue_Pow_Adaptive.
            SmoothingSpeed = 10
        Else
            SmoothingSpeed = 2
        End If

        If SlotVoltageInput > 0 Then
            ' The raw reading is scaled by the coefficient over 1000; for example, raw 2300 with
            ' coefficient 100 gives 230.
            SmoothValue_Pow_Adaptive(SmoothedVoltage, RawInputVoltage * VoltageCoeff / 1000.0F, SmoothingSpeed)
        Else
            ' With no voltage slot, the coefficient is the displayed voltage, for example 230 for
            ' a fixed 230 V.
            SmoothedVoltage = VoltageCoeff
        End If

        If SlotCurrentInput > 0 Then
            SmoothValue_Pow_Adaptive(SmoothedCurrent, RawInputCurrent * CurrentCoeff / 1000.0F, SmoothingSpeed)
        Else
            SmoothedCurrent = CurrentCoeff
        End If

        ApparentPower = SmoothedVoltage * SmoothedCurrent

        If UseArduinoInputs = True And SlotArduinoCommands >= 0 And SlotVoltageInput > 0 And SlotCurrentInput > 0 And SlotPowerInput > 0 Then

            ' Raw power is scaled by both coefficients, without the /1000 used for voltage and
            ' current.
            SmoothValue_Pow_Adaptive(SmoothedPower, RawInputPower * VoltageCoeff * CurrentCoeff, 20)
            ' Power and apparent power are smoothed at different speeds, so their ratio can
            ' briefly pass ±1. The next two lines keep it within -1..+1, and with no apparent and no
            ' real power, 0 / 0 gives no number and the power factor is 0.
            PowerFactor = SmoothedPower / ApparentPower
            If PowerFactor > 1 Then PowerFactor = 1
            If PowerFactor < -1 Then PowerFactor = -1
            If Single.IsNaN(PowerFactor) Then PowerFactor = 0

        Else
            ' Without a real-power input, the shown power is the apparent power.
            SmoothedPower = ApparentPower
        End If

        ' Watts times price per kWh over 1000; for example, 2000 W at 0.25 gives 0.5 per hour.
        MoneyPerHour = SmoothedPower * MoneyPerKWh / 1000

        ' Integrates the rate over the time since the last tick. At 50 ms and 0.5 per hour, one
        ' tick adds about 0.0000069.
        MoneyTotal += sw.Elapsed.TotalHours * MoneyPerHour
        sw.Reset()
        sw.Start()


        ' A slot of 0 or less disables that output.
        If SlotVoltageOut > 0 Then Pribevel.Slots.WriteSlot(SlotVoltageOut, SmoothedVoltage)
        If SlotCurrentOut > 0 Then Pribevel.Slots.WriteSlot(SlotCurrentOut, SmoothedCurrent)
        If SlotPowerOut > 0 Then Pribevel.Slots.WriteSlot(SlotPowerOut, SmoothedPower)
        If SlotPowerFactorOut > 0 Then Pribevel.Slots.WriteSlot(SlotPowerFactorOut, PowerFactor)

        ' Decimals shrink as the value grows to keep about four significant digits; for example,
        ' 5.1234 shows "5.123" and 230.04 shows "230.0".
        If SmoothedVoltage < 10 Then
            txt_Voltage.Text = SmoothedVoltage.ToString("0.000", GCI)
        ElseIf SmoothedVoltage < 100 Then
            txt_Voltage.Text = SmoothedVoltage.ToString("0.00", GCI)
        Else
            txt_Voltage.Text = SmoothedVoltage.ToString("0.0", GCI)
        End If
        ' A start beyond the text length puts the caret at the end, and a zero length clears any
        ' selection left by the text update.
        txt_Voltage.SelectionStart = 99 : txt_Voltage.SelectionLength = 0

        If SmoothedCurrent < 10 Then
            txt_Current.Text = SmoothedCurrent.ToString("0.000", GCI)
        ElseIf SmoothedCurrent < 100 Then
            txt_Current.Text = SmoothedCurrent.ToString("0.00", GCI)
        Else
            txt_Current.Text = SmoothedCurrent.ToString("0.0", GCI)
        End If
        txt_Current.SelectionStart = 99 : txt_Current.SelectionLength = 0

        If SmoothedPower < 10 Then
            txt_Power.Text = SmoothedPower.ToString("0.00", GCI)
        ElseIf SmoothedPower < 100 Then
            txt_Power.Text = SmoothedPower.ToString("0.0", GCI)
        ElseIf SmoothedPower < 1000 Or UseArduinoInputs Then
            txt_Power.Text = SmoothedPower.ToString("0", GCI)
        Else
            txt_Power.Text = (CInt(SmoothedPower / 10) * 10).ToString("0", GCI)
        End If
        txt_Power.SelectionStart = 99 : txt_Power.SelectionLength = 0

        ' In every other setup this box keeps the empty text set by
        ' EnablePhaseAndPowerFactorControls.
        If UseArduinoInputs = True And SlotArduinoCommands >= 0 And SlotVoltageInput > 0 And SlotCurrentInput > 0 And SlotPowerInput > 0 Then
            txt_PowerFactor.Text = PowerFactor.ToString("0.000", GCI)
        End If


        txt_MoneyPerHour.Text = MoneyPerHour.ToString("0.00", GCI)
        txt_MoneyPerHour.SelectionStart = 99 : txt_MoneyPerHour.SelectionLength = 0

        txt_MoneyTotal.Text = MoneyTotal.ToString("0.00", GCI)
        txt_MoneyTotal.SelectionStart = 99 : txt_MoneyTotal.SelectionLength = 0

        Dim Elapsed As TimeSpan = Now.Subtract(TotalTimeStart)
        ' Shows the time since TotalTimeStart, set at load and by the money reset, as hours,
        ' minutes and seconds, each with two digits.
        lbl_TotalTime.Text = "Total time " + Elapsed.Hours.ToString("00") + ":" + Elapsed.Minutes.ToString("00") + ":" + Elapsed.Seconds.ToString("00")

    End Sub
End Class
