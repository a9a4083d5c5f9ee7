' Returns milliseconds since the last user input, or 0 when GetLastInputInfo fails.
Imports System.Runtime.InteropServices
Imports Pribeza.NativeMethods.NativeMethods

Namespace IO.Windows
Public Module Windows
    Public Function GetIdleTime() As UInt32
        Dim lii As LASTINPUTINFO
        lii = New LASTINPUTINFO
        lii.cbSize = CUInt(Marshal.SizeOf(lii))
        lii.dwTime = 0

        If GetLastInputInfo(lii) Then
            ' TickCount is signed, so both values are treated as unsigned 32-bit; masking the
            ' difference survives wraparound: 5 minus 4294967290 gives 11.
            Dim Ticks As Long = CLng(Environment.TickCount) And &HFFFFFFFFL
            Return CUInt((Ticks - lii.dwTime) And &HFFFFFFFFL)
        End If

        Return 0
    End Function
End Module
End Namespace
