Imports System.IO

' Starts and stops the HAL programs, found by their file names in the program's folder.
Friend Module Module_HAL
    ''' <summary>
    ''' Each field holds the HAL process last started, or Nothing if it was never started, its file
    ''' was missing, or it was stopped.
    ''' </summary>
    Friend PribevelHALProcess As Process
    Friend ArduinoHALProcess As Process

    Friend Sub StartPribevelHAL(ByVal Owner As Form)
        PribevelHALProcess = StartHAL(Owner, "PribevelHAL.exe")
    End Sub

    Friend Sub StartArduinoHAL(ByVal Owner As Form)
        ArduinoHALProcess = StartHAL(Owner, "ArduinoHAL.exe")
    End Sub

    Friend Sub StopPribevelHAL()
        StopHAL(PribevelHALProcess)
    End Sub

    Friend Sub StopArduinoHAL()
        StopHAL(ArduinoHALProcess)
    End Sub

    Private Function StartHAL(ByVal Owner As Form, ByVal FileName As String) As Process
        Dim HalPath As String = Path.Combine(ProgramInfo.DirectoryPath, FileName)
        If Not File.Exists(HalPath) Then
            MessageBox.Show(Owner, "HAL program not found: " & HalPath, Owner.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return Nothing
        End If
        Return Process.Start(HalPath)
    End Function

    ''' <summary>
    ''' ByRef lets the caller's own field be cleared, so stopping twice, or stopping a HAL that
    ''' never started, does nothing.
    ''' </summary>
    Private Sub StopHAL(ByRef HAL As Process)
        If HAL IsNot Nothing AndAlso Not HAL.HasExited Then HAL.Kill()
        HAL = Nothing
    End Sub
End Module
