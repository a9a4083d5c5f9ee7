' Registers and removes a COM shell extension for file extensions in the registry. The class ID
' comes from the type's ComClassAttribute, wrapped in braces. The extensions come either from the
' caller or from ExtensionFileTypesAttribute, and the two-argument overloads do nothing when that
' attribute is absent. Registration approves the class under HKLM, then for each extension sets
' the shellex subkey and a PersistentHandler default. Unregistration reverses this and deletes the
' handler only when it still holds the value registration writes. Both write to HKLM and HKCR, so
' the process needs write access to those hives.
Imports System.Reflection
Imports Pribeza.ShellExtensions.Attributes
Imports Microsoft.Win32

Namespace ShellExtensions.ShellFunctions

    Friend Module ShellFunctions
        Friend Function GetClassID(t As Type) As String
            ' Index 0 throws when the type carries no ComClassAttribute; a ClassID of "X" gives
            ' "{X}".
            Dim ca As ComClassAttribute = t.GetCustomAttributes(GetType(ComClassAttribute), True)(0)
            Return "{" & ca.ClassID & "}"
        End Function

        Friend Sub RegisterExtension(t As Type, ExtensionKey As String)
            ' FirstOrDefault yields Nothing without the attribute, so the registration below is
            ' skipped rather than failing.
            Dim efta As ExtensionFileTypesAttribute = t.GetCustomAttributes(GetType(ExtensionFileTypesAttribute), True).FirstOrDefault()
            If efta IsNot Nothing Then
                RegisterExtension(t, ExtensionKey, efta.GetFileTypesArray)
            End If
        End Sub

        Friend Sub RegisterExtension(t As Type, ExtensionKey As String, Extensiones As String())
            Dim classid As String = GetClassID(t)
            ' CreateSubKey opens the key for writing, creating it if needed; the value is named by
            ' the braced class ID and holds the type's name.
            Dim k As RegistryKey = Registry.LocalMachine.CreateSubKey("Software\Microsoft\Windows\CurrentVersion\Shell Extensions\Approved")
            k.SetValue(classid, t.Name)
            k.Close()
            Dim classes_root As RegistryKey = Registry.ClassesRoot
            For Each ext As String In Extensiones
                ' The extension key, for example ".txt", is created if missing.
                Dim rk As RegistryKey = classes_root.CreateSubKey(ext)
                ' An extension without a default value gets CLSID\ plus the braced class id.
                ' ExtensionKey names the shellex subkey.
                If rk.GetValue(Nothing) Is Nothing Then rk.SetValue(Nothing, "CLSID\" & classid)
                rk.Close()
                ' Gives for example ".txt\shellex\" plus ExtensionKey, whose default is set to the
                ' braced class ID, overwriting any handler already there.
                rk = classes_root.CreateSubKey(ext & "\" & "shellex\" & ExtensionKey)
                rk.SetValue(Nothing, classid)
                rk.Close()
                rk = classes_root.CreateSubKey(ext & "\PersistentHandler")
                ' A PersistentHandler default that is already present is left as it is; only an
                ' empty one receives this fixed GUID.
                If rk.GetValue(Nothing) Is Nothing Then rk.SetValue(Nothing, "{098f2470-bae0-11cd-b579-08002b30bfeb}")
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
            ' DeleteValue with one argument throws ArgumentException when the class ID value is
            ' missing.
            k.DeleteValue(classid)
            k.Close()
            Dim classes_root As RegistryKey = Registry.ClassesRoot
            For Each ext As String In Extensiones
                ' The shellex DeleteSubKeyTree call throws if its key is missing, so unregistering
                ' twice fails. The extension key is removed only when nothing else is left in it.
                classes_root.DeleteSubKeyTree(ext & "\" & "shellex\" & ExtensionKey)
                Dim ph As RegistryKey = classes_root.OpenSubKey(ext & "\PersistentHandler")
                ' The handler counts as this one only when its default equals the GUID
                ' registration writes, ignoring case; a missing or non-string default gives
                ' Nothing through TryCast, and so False.
                Dim phOurs As Boolean = ph IsNot Nothing AndAlso String.Equals(TryCast(ph.GetValue(Nothing), String), "{098f2470-bae0-11cd-b579-08002b30bfeb}", StringComparison.OrdinalIgnoreCase)
                ' The read-only handle is closed before its tree is deleted.
                If ph IsNot Nothing Then ph.Close()
                If phOurs Then classes_root.DeleteSubKeyTree(ext & "\PersistentHandler")
                ' Opened writable (True) so the default value can be deleted; it is Nothing when
                ' the extension key is missing, and then the step is skipped.
                Dim ek As RegistryKey = classes_root.OpenSubKey(ext, True)
                If ek IsNot Nothing Then
                    ' The default is cleared only if it still points at CLSID\ plus this class ID;
                    ' passing False makes DeleteValue ignore a missing value.
                    If String.Equals(TryCast(ek.GetValue(Nothing), String), "CLSID\" & classid, StringComparison.OrdinalIgnoreCase) Then ek.DeleteValue("", False)
                    Dim extEmpty As Boolean = ek.SubKeyCount = 0 AndAlso ek.ValueCount = 0
                    ek.Close()
                    If extEmpty Then classes_root.DeleteSubKeyTree(ext)
                End If
            Next
            classes_root = Nothing
        End Sub

    End Module
End Namespace
