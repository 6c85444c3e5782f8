' The meter's shared state, the timer that reads the input slots, and the smoothing.
Friend Module Module_Meter
    Friend EventsAreEnabled As Boolean
    Friend UseArduinoInputs As Boolean
    Friend VoltageCoeff As Single, CurrentCoeff As Single, PhaseCoeff As Single, MoneyPerKWh As Single
    Friend SlotArduinoCommands As Integer, SlotVoltageInput As Integer, SlotCurrentInput As Integer, SlotPowerInput As Integer
    Friend SlotVoltageOut As Integer, SlotCurrentOut As Integer, SlotPowerOut As Integer, SlotPowerFactorOut As Integer
    Friend RawInputVoltage As Single, RawInputCurrent As Single, RawInputPower As Single

    ' Reads the input slots every few milliseconds, apart from the UI thread.
    Friend WithEvents AccurateTimer1 As New System.Timers.Timer(5)

    Private Sub AccurateTimer1_Elapsed(ByVal sender As Object, ByVal e As System.Timers.ElapsedEventArgs) Handles AccurateTimer1.Elapsed
        If SlotVoltageInput > 0 Then RawInputVoltage = Pribevel.Slots.ReadSlot(SlotVoltageInput)
        If SlotCurrentInput > 0 Then RawInputCurrent = Pribevel.Slots.ReadSlot(SlotCurrentInput)
        If SlotPowerInput > 0 Then RawInputPower = Pribevel.Slots.ReadSlot(SlotPowerInput)
    End Sub

    Friend Sub SetMeterForArduinoInputsDC()
        UseArduinoInputs = True
        AccurateTimer1.Start()
    End Sub

    Friend Sub SetMeterForMasterInputsAC()
        UseArduinoInputs = False
        AccurateTimer1.Start()
    End Sub

    ' Moves Value toward NewValue by a fraction that grows with Speed and with the square of the
    ' difference relative to the value: big changes are followed at once, small noise is smoothed.
    ' The fraction never passes 1, so Value never overshoots.
    Friend Sub SmoothValue_Pow_Adaptive(ByRef Value As Single, ByVal NewValue As Single, ByVal Speed As Single)
        Dim Relative As Single = Math.Abs(NewValue - Value) / (Math.Abs(Value) + 0.001F)
        Dim Fraction As Single = Speed / 100 * (1 + 1000 * Relative * Relative)
        If Fraction > 1 Then Fraction = 1
        Value += (NewValue - Value) * Fraction
    End Sub
End Module
