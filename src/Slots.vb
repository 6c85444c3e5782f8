Imports System.IO
Imports System.IO.MemoryMappedFiles

Namespace Pribevel
    ' Slots 0 to 999, one Single each, shared by every program on the machine through a memory map
    ' over a file in the temp folder.
    Friend Module Slots
        Private Const SlotCount As Integer = 1000
        Private ReadOnly Map As MemoryMappedFile = MemoryMappedFile.CreateFromFile(
            Path.Combine(Path.GetTempPath(), "Pribevel_Slots.bin"), FileMode.OpenOrCreate, Nothing, SlotCount * 4)
        Private ReadOnly View As MemoryMappedViewAccessor = Map.CreateViewAccessor()

        ' A slot number outside 0..999, such as one still being typed in a slot box, is not written
        ' and reads 0.
        Friend Sub WriteSlot(ByVal Slot As Integer, ByVal Value As Single)
            If Slot >= 0 And Slot < SlotCount Then View.Write(Slot * 4, Value)
        End Sub

        Friend Function ReadSlot(ByVal Slot As Integer) As Single
            If Slot < 0 Or Slot >= SlotCount Then Return 0
            Return View.ReadSingle(Slot * 4)
        End Function
    End Module
End Namespace
