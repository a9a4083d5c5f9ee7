Imports System.Reflection
Imports Pribeza.ShellExtensions.Attributes
Imports Microsoft.Win32

Namespace ShellExtensions.ShellFunctions

    Friend Module ShellFunctions
        Friend Function GetClassID(t As Type) As String
            ' Indexing with (0) throws when the type has no ComClassAttribute. The ClassID is
            ' wrapped in braces, so "abc" becomes "{abc}".
            Dim ca As ComClassAttribute = t.GetCustomAttributes(GetType(ComClassAttribute), True)(0)
            Return "{" & ca.ClassID & "}"
        End Function

        Friend Sub RegisterExtension(t As Type, ExtensionKey As String)
            ' If the type has no file types attribute, nothing is registered and no error is
            ' raised.
            Dim efta As ExtensionFileTypesAttribute = t.GetCustomAttributes(GetType(ExtensionFileTypesAttribute), True).FirstOrDefault()
            If efta IsNot Nothing Then
                RegisterExtension(t, ExtensionKey, efta.GetFileTypesArray)
            End If
        End Sub

        Friend Sub RegisterExtension(t As Type, ExtensionKey As String, Extensiones As String())
            Dim classid As String = GetClassID(t)
            ' Writes under HKLM, which needs administrator rights. CreateSubKey opens the key if
            ' it already exists.
            Dim k As RegistryKey = Registry.LocalMachine.CreateSubKey("Software\Microsoft\Windows\CurrentVersion\Shell Extensions\Approved")
            k.SetValue(classid, t.Name)
            k.Close()
            Dim classes_root As RegistryKey = Registry.ClassesRoot
            For Each ext As String In Extensiones
                Dim rk As RegistryKey = classes_root.CreateSubKey(ext)
                ' Each extension's default value points at CLSID\ plus the braced class id.
                ' ExtensionKey names the shellex subkey.
                rk.SetValue(Nothing, "CLSID\" & classid)
                rk.Close()
                rk = classes_root.CreateSubKey(ext & "\" & "shellex\" & ExtensionKey)
                rk.SetValue(Nothing, classid)
                rk.Close()
                rk = classes_root.CreateSubKey(ext & "\PersistentHandler")
                rk.SetValue(Nothing, "{098f2470-bae0-11cd-b579-08002b30bfeb}")
                rk.Close()
            Next
            classes_root = Nothing
        End Sub

        Friend Sub UnregisterExtension(t As Type, ExtensionKey As String)
            Dim efta As ExtensionFileTypesAttribute = t.GetCustomAttributes(GetType(ExtensionFileTypesAttribute), True).FirstOrDefault()
            If efta IsNot Nothing Then
                UnregisterExtension(t, ExtensionKey, efta.GetFileTypesArray)
            End If
        End Sub

        Friend Sub UnregisterExtension(t As Type, ExtensionKey As String, Extensiones As String())
            Dim classid As String = GetClassID(t)
            Dim k As RegistryKey = Registry.LocalMachine.CreateSubKey("Software\Microsoft\Windows\CurrentVersion\Shell Extensions\Approved")
            ' DeleteValue throws if this class id was never approved.
            k.DeleteValue(classid)
            k.Close()
            Dim classes_root As RegistryKey = Registry.ClassesRoot
            For Each ext As String In Extensiones
                ' Each DeleteSubKeyTree call throws if its key is missing, so unregistering twice
                ' fails. The last call removes the whole extension key.
                classes_root.DeleteSubKeyTree(ext & "\" & "shellex\" & ExtensionKey)
                classes_root.DeleteSubKeyTree(ext & "\PersistentHandler")
                classes_root.DeleteSubKeyTree(ext)
            Next
            classes_root = Nothing
        End Sub

    End Module
End Namespace
