Imports System.IO

' Each test starts the window as the program does, from a folder with no settings file and no HAL
' value files, and closes it at the end.
Public MustInherit Class FormTest
    Implements IDisposable

    Protected ReadOnly Folder As String = ProgramInfo.DirectoryPath
    Protected F As Form_Main

    Public Sub New()
        For Each Name As String In {"PowerMeter.ini", "PribevelHAL.txt", "ArduinoHAL.txt"}
            File.Delete(Path.Combine(Folder, Name))
        Next
    End Sub

    ' My.Application shows the form's default instance. A new process starts with the module's
    ' EventsAreEnabled off; the previous test's window left it on.
    Protected Sub Start()
        EventsAreEnabled = False
        F = Global.CyriDor.My.MyProject.Forms.Form_Main
        F.Show()
        Pump(300)
    End Sub

    Protected Sub Pump(ByVal Milliseconds As Integer)
        Dim sw As Stopwatch = Stopwatch.StartNew()
        While sw.ElapsedMilliseconds < Milliseconds
            Application.DoEvents()
            Threading.Thread.Sleep(5)
        End While
    End Sub

    Protected Sub SetSlots(ByVal ParamArray SlotValues() As Single)
        For i As Integer = 0 To SlotValues.Length - 1 Step 2
            Pribevel.Slots.WriteSlot(CInt(SlotValues(i)), SlotValues(i + 1))
        Next
    End Sub

    ' Keys and the mouse as a user gives them, through the X server.
    Protected Sub Xdo(ByVal Args As String)
        Using p As Process = Process.Start(New ProcessStartInfo("xdotool", Args) With {.UseShellExecute = False})
            p.WaitForExit()
        End Using
        Pump(200)
    End Sub

    Protected Sub SendKeysTo(ByVal Box As Control, ByVal Args As String)
        Box.Focus()
        Xdo("search --name Pribevel windowfocus --sync " & Args)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If F IsNot Nothing AndAlso Not F.IsDisposed Then F.Close()
        Pump(50)
    End Sub
End Class
