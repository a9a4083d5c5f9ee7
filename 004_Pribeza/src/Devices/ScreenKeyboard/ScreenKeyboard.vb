Imports Microsoft.Win32
Imports System.Runtime.InteropServices

Namespace Devices.ScreenKeyboard
    Partial Public Module ScreenKeyboard

        ''' <summary>
        ''' Shows or hides the Windows touch keyboard. ToogleKeyBoard first creates a UIHostNoLaunch
        ''' COM object and uses its ITipInvocation interface to toggle the keyboard against the
        ''' desktop window. If any step of that throws, it falls back to LoadTabTip. LoadTabTip
        ''' builds the path of TabTip.exe from the program files folder in the 64-bit registry and
        ''' starts that process.
        ''' </summary>
        <ComImport, Guid("37c994e7-432b-4834-a2f7-dce1f13b834b"), InterfaceType(ComInterfaceType.InterfaceIsIUnknown)>
        Public Interface ITipInvocation
            Sub Toggle(ByVal hwnd As IntPtr)
        End Interface

        <DllImport("user32.dll", SetLastError:=True, CharSet:=CharSet.Auto)>
        Private Function FindWindow(lpClassName As String, lpWindowName As String) As IntPtr
        End Function
        <DllImport("user32.dll", SetLastError:=True, CharSet:=CharSet.Auto)>
        Private Function PostMessage(hWnd As IntPtr, Msg As UInt32, wParam As IntPtr, lParam As IntPtr) As Boolean
        End Function
        <DllImport("user32.dll")>
        Private Function GetDesktopWindow() As System.IntPtr
        End Function

        Public Sub ToogleKeyBoard()
            Try
                Dim tipInvocation As ITipInvocation = New UIHostNoLaunch()
                tipInvocation.Toggle(GetDesktopWindow())
                ' Releases the COM wrapper at once instead of waiting for garbage collection.
                Marshal.ReleaseComObject(tipInvocation)
            Catch ex As Exception
                LoadTabTip()
            End Try
        End Sub

        Private Function LoadTabTip() As Boolean
            Try
                Dim programFilesDir As String
                ' Reading the Registry64 view lets a 32-bit process still get the 64-bit program
                ' files folder rather than the redirected one.
                Using key As RegistryKey = RegistryKey.OpenBaseKey(Microsoft.Win32.RegistryHive.LocalMachine, RegistryView.Registry64)
                    Using subKey As RegistryKey = key.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion")
                        programFilesDir = CStr(subKey.GetValue("ProgramFilesDir"))
                    End Using
                End Using
                programFilesDir = System.IO.Path.Combine(programFilesDir, "Common Files")
                programFilesDir = System.IO.Path.Combine(programFilesDir, "Microsoft Shared")
                programFilesDir = System.IO.Path.Combine(programFilesDir, "ink")
                System.Diagnostics.Process.Start(System.IO.Path.Combine(programFilesDir, "TabTip.exe"))
                Return True
            Catch ex As Exception
                ' Any failure, such as a missing key or a missing executable, returns False.
                ' ToogleKeyBoard ignores this result.
                Return False
            End Try
        End Function

    End Module
End Namespace
