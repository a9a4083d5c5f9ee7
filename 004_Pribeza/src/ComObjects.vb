Imports System.Reflection
Imports System.Runtime.InteropServices

''' <summary>
''' CreateObject for the library's late-bound objects (WIA, ADOX). A class of the program or of a
''' stand-in whose ProgId attribute or full name is the one asked for is created first; only
''' when none exists is the request handed to Visual Basic's CreateObject (COM).
''' </summary>
<HideModuleName>
Friend Module ComObjects
    Public Function CreateObject(ProgId As String, Optional ServerName As String = "") As Object
        Dim T As Type = FindClass(ProgId)
        If T IsNot Nothing Then Return Activator.CreateInstance(T)
        Return Interaction.CreateObject(ProgId, ServerName)
    End Function

    Private Function FindClass(ProgId As String) As Type
        For Each A As Assembly In AppDomain.CurrentDomain.GetAssemblies()
            Dim T As Type = FindClass(A, ProgId)
            If T IsNot Nothing Then Return T
        Next
        ' Assemblies beside the program that are not loaded yet, such as the stand-ins.
        Dim Folder As String = AppDomain.CurrentDomain.BaseDirectory
        If String.IsNullOrEmpty(Folder) OrElse Not System.IO.Directory.Exists(Folder) Then Return Nothing
        Dim Loaded As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
        For Each A As Assembly In AppDomain.CurrentDomain.GetAssemblies()
            If Not A.IsDynamic Then Loaded.Add(A.GetName().Name)
        Next
        For Each File As String In System.IO.Directory.GetFiles(Folder, "*.dll")
            If Loaded.Contains(System.IO.Path.GetFileNameWithoutExtension(File)) Then Continue For
            Dim A As Assembly
            Try
                A = Assembly.LoadFrom(File)
            Catch ex As Exception
                Continue For
            End Try
            Dim T As Type = FindClass(A, ProgId)
            If T IsNot Nothing Then Return T
        Next
        Return Nothing
    End Function

    Private Function FindClass(A As Assembly, ProgId As String) As Type
        If A.IsDynamic Then Return Nothing
        Dim Types As Type()
        Try
            Types = A.GetExportedTypes()
        Catch ex As Exception
            Return Nothing
        End Try
        For Each T As Type In Types
            If Not T.IsClass OrElse T.IsAbstract Then Continue For
            Dim Attr = CType(Attribute.GetCustomAttribute(T, GetType(ProgIdAttribute), False), ProgIdAttribute)
            If (Attr IsNot Nothing AndAlso String.Equals(Attr.Value, ProgId, StringComparison.OrdinalIgnoreCase)) OrElse
               String.Equals(T.FullName, ProgId, StringComparison.OrdinalIgnoreCase) Then
                Return T
            End If
        Next
        Return Nothing
    End Function
End Module
