Imports System.IO

' The settings file, the title, the window position and the read-only display boxes.
Friend Module Module_Utils
    ' This program's assembly, also where the tests host it: its title, version and folder.
    Friend ReadOnly ProgramInfo As New ApplicationServices.AssemblyInfo(GetType(Form_Main).Assembly)

    Private Function IniPath(ByVal Name As String) As String
        If Name = "" Then Name = "PowerMeter"
        Return Path.Combine(ProgramInfo.DirectoryPath, Name & ".ini")
    End Function

    Private Function NumericBoxes() As MyTextBox()
        With Form_Main
            Return {.txt_VoltageCoeff, .txt_CurrentCoeff, .txt_PhaseCoeff, .txt_MoneyPerKWh,
                    .txt_SlotArduinoCommands, .txt_SlotVoltageInput, .txt_SlotCurrentInput, .txt_SlotPowerInput,
                    .txt_SlotVoltageOutput, .txt_SlotCurrentOutput, .txt_SlotPowerOutput, .txt_SlotPowerFactorOutput}
        End With
    End Function

    ' Puts the values of the settings file into the controls; without a file they stay as they are.
    Friend Sub Load_INI(ByVal Name As String)
        If Not File.Exists(IniPath(Name)) Then Return
        Dim Values As New Dictionary(Of String, String)
        For Each Line As String In File.ReadAllLines(IniPath(Name))
            Dim i As Integer = Line.IndexOf("="c)
            If i > 0 Then Values(Line.Substring(0, i)) = Line.Substring(i + 1)
        Next
        Dim v As String = Nothing
        With Form_Main
            If Values.TryGetValue("Left", v) Then .Left = CInt(Val(v))
            If Values.TryGetValue("Top", v) Then .Top = CInt(Val(v))
            If Values.TryGetValue("Width", v) Then .Width = CInt(Val(v))
            If Values.TryGetValue("PropsVisible", v) Then .PropsVisible = CBool(v)
            If Values.TryGetValue(.txt_MoneyName.Name, v) Then .txt_MoneyName.Text = v
            For Each Box As MyTextBox In NumericBoxes()
                If Values.TryGetValue(Box.Name, v) Then Box.NumericValue = Val(v)
            Next
            If Values.TryGetValue(.chk_StartHAL.Name, v) Then .chk_StartHAL.Checked = CBool(v)
            If Values.TryGetValue(.chk_ArduinoInputs.Name, v) Then .chk_ArduinoInputs.Checked = CBool(v)
            LimitFormPosition(Form_Main)
        End With
    End Sub

    Friend Sub Save_INI(ByVal Name As String)
        Dim Lines As New List(Of String)
        With Form_Main
            Lines.Add("Left=" & .Left.ToString)
            Lines.Add("Top=" & .Top.ToString)
            Lines.Add("Width=" & .Width.ToString)
            Lines.Add("PropsVisible=" & .PropsVisible.ToString)
            Lines.Add(.txt_MoneyName.Name & "=" & .txt_MoneyName.Text)
            For Each Box As MyTextBox In NumericBoxes()
                Lines.Add(Box.Name & "=" & Box.Text)
            Next
            Lines.Add(.chk_StartHAL.Name & "=" & .chk_StartHAL.Checked.ToString)
            Lines.Add(.chk_ArduinoInputs.Name & "=" & .chk_ArduinoInputs.Checked.ToString)
        End With
        File.WriteAllLines(IniPath(Name), Lines)
    End Sub

    ' The title given, or the program's own title when it is "", followed by the version.
    Friend Function AppTitleAndVersion(ByVal Title As String) As String
        If Title = "" Then Title = ProgramInfo.Title
        Return Title & " - V" & ProgramInfo.Version.Major.ToString & "." & ProgramInfo.Version.Minor.ToString
    End Function

    ' Brings a window moved past an edge of the screen's working area back inside.
    Friend Sub LimitFormPosition(ByVal f As Form)
        Dim Area As Rectangle = Screen.FromControl(f).WorkingArea
        If f.Right > Area.Right Then f.Left = Area.Right - f.Width
        If f.Left < Area.Left Then f.Left = Area.Left
        If f.Bottom > Area.Bottom Then f.Top = Area.Bottom - f.Height
        If f.Top < Area.Top Then f.Top = Area.Top
    End Sub

    ' A display box that the user reads but cannot edit or tab into.
    Friend Sub SetReadOnlyTextBox(ByVal Box As TextBox)
        Box.ReadOnly = True
        Box.TabStop = False
        Box.Cursor = Cursors.Arrow
    End Sub
End Module
