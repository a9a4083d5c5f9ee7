' Class attribute listing the file extensions a shell extension handles. GetFileTypesArray
' prefixes each one with a dot, so "txt" becomes ".txt", the form that ShellFunctions'
' registration reads.
Namespace ShellExtensions.Attributes
    <AttributeUsageAttribute(AttributeTargets.Class, AllowMultiple:=False)>
    Public NotInheritable Class ExtensionFileTypesAttribute
        Inherits Attribute

        Private ReadOnly Property FileTypes As String()

        Public Sub New(fileTypes As String())
            Me.FileTypes = fileTypes
        End Sub

        Public Function GetFileTypesArray() As String()
            Return (From x In FileTypes Select "." & x).ToArray
        End Function

    End Class
End Namespace
