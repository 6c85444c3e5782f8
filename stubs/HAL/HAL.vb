' STAND-IN, not the real HAL: the real HAL programs talk to the hardware (the master board, or the
' Arduino with its sensors), which is not here. This one program stands beside the power meter under
' both HAL file names (PribevelHAL.exe and ArduinoHAL.exe). About every 10 ms each copy writes into
' the slots the "slot=value" lines of the text file named like itself beside it (PribevelHAL.txt,
' ArduinoHAL.txt), read again each time, so that values can be changed while it runs.
Imports System.Globalization
Imports System.IO

Module HAL
    Sub Main()
        Dim ValuesFile As String = Path.ChangeExtension(Reflection.Assembly.GetEntryAssembly().Location, ".txt")
        Do
            If File.Exists(ValuesFile) Then
                For Each Line As String In File.ReadAllLines(ValuesFile)
                    Dim Parts() As String = Line.Split("="c)
                    Dim Slot As Integer, Value As Single
                    If Parts.Length = 2 AndAlso Integer.TryParse(Parts(0).Trim, Slot) AndAlso
                       Single.TryParse(Parts(1).Trim, NumberStyles.Float, CultureInfo.InvariantCulture, Value) Then
                        Pribevel.Slots.WriteSlot(Slot, Value)
                    End If
                Next
            End If
            Threading.Thread.Sleep(10)
        Loop
    End Sub
End Module
