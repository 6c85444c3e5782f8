Imports System.IO

' The rules, branches and error paths that the jobs rest on.
Public Class RuleTests
    Inherits FormTest

    <Fact>
    Public Sub ArduinoPowerFactorIsKeptWithinOneAndThePhaseAndCommandWithinRange()
        ' A phase of 3 is expected to be cut to 2.00, and a raw power of 1 to give a factor capped
        ' at 1.000, also written to slot 7.
        SetSlots(0, 0, 1, 822.5, 2, 1000, 3, 1)
        Start()
        F.chk_ArduinoInputs.Checked = True
        F.txt_PhaseCoeff.Text = "3"
        Pump(600)
        Assert.Equal("2.00", F.txt_PhaseCoeff.Text)
        Assert.Equal(800, Pribevel.Slots.ReadSlot(0), 3)
        Assert.Equal("4480", F.txt_Power.Text)
        Assert.Equal("1.000", F.txt_PowerFactor.Text)
        Assert.Equal(1, Pribevel.Slots.ReadSlot(7), 3)

        ' Zero current and power are expected to give a factor of 0.000 in the box and in slot 7.
        SetSlots(2, 0, 3, 0)
        Pump(200)
        Assert.Equal("0.000", F.txt_PowerFactor.Text)
        Assert.Equal(0, Pribevel.Slots.ReadSlot(7))

        ' Without a voltage input the factor boxes are disabled and emptied, and the power is
        ' labelled apparent.
        F.txt_SlotVoltageInput.Text = "0"
        Pump(200)
        Assert.Equal(90, Pribevel.Slots.ReadSlot(0), 3)
        Assert.False(F.txt_PhaseCoeff.Enabled Or F.txt_PowerFactor.Enabled)
        Assert.Equal("", F.txt_PowerFactor.Text)
        Assert.Equal("Apparent power (watt)", F.lbl_Power.Text)
    End Sub

    <Fact>
    Public Sub PowerIsShownWithFewerDecimalsAsItGrows()
        Start()
        F.txt_SlotVoltageInput.Text = "0"
        F.txt_SlotCurrentInput.Text = "0"
        ' Each row holds voltage, current and the expected text; the products 6, 50, 600 and 3685
        ' keep three significant digits.
        For Each Row As String() In {({"2", "3", "6.00"}), ({"5", "10", "50.0"}), ({"30", "20", "600"}), ({"100", "36.85", "3680"})}
            F.txt_VoltageCoeff.Text = Row(0)
            F.txt_CurrentCoeff.Text = Row(1)
            Pump(150)
            Assert.Equal(Row(2), F.txt_Power.Text)
        Next
    End Sub

    <Fact>
    Public Sub SmoothingFollowsBigStepsAtOnceAndSettlesWithoutOvershoot()
        Dim Value As Single = 0
        ' Relative is 230.3 / 0.001, so the fraction is capped at 1 and Value lands exactly on
        ' 230.3.
        SmoothValue_Pow_Adaptive(Value, 230.3, 2)
        Assert.Equal(230.3F, Value)

        Dim Slow As Single = 230, Fast As Single = 230
        SmoothValue_Pow_Adaptive(Slow, 231, 2)
        ' From 230 to 231, Relative is about 0.00435, so the fraction is 0.02 × 1.019, about
        ' 0.0204, reaching about 230.02; at speed 20 it reaches about 230.20.
        SmoothValue_Pow_Adaptive(Fast, 231, 20)
        Assert.InRange(Slow, 230.001F, 230.1F)
        Assert.InRange(Fast, Slow + 0.01F, 231)

        For i As Integer = 1 To 1000
            SmoothValue_Pow_Adaptive(Slow, 231, 2)
            Assert.True(Slow <= 231)
        Next
        Assert.Equal(231, Slow, 3)
    End Sub

    <Fact>
    Public Sub MissingHALIsReportedInAMessageAndTheWindowGoesOn()
        Dim Hal As String = Path.Combine(Folder, "PribevelHAL.exe")
        File.Move(Hal, Hal & ".away")
        Try
            SetSlots(1, 822.5, 2, 1000)
            Start()
            Dim Message As Form = Nothing
            ' MessageBox.Show blocks inside the Checked handler; this forms Timer still ticks in
            ' the message box's loop, then records and closes the box.
            Using Closer As New Timer With {.Interval = 300}
                AddHandler Closer.Tick, Sub()
                                            For Each Open As Form In Application.OpenForms
                                                If Open IsNot F Then Message = Open : Open.Close() : Exit For
                                            Next
                                        End Sub
                Closer.Start()
                F.chk_StartHAL.Checked = True
            End Using
            Assert.NotNull(Message)
            Assert.Same(F, Message.Owner)
            ' StartHAL returns Nothing for a missing file, and reading slots goes on.
            Assert.Null(PribevelHALProcess)
            Pump(300)
            Assert.Equal("230.3", F.txt_Voltage.Text)
        Finally
            ' The executable is moved back even when an assert fails, so later tests find the HAL.
            File.Move(Hal & ".away", Hal)
        End Try
    End Sub
End Class
