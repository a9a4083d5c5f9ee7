' Opens a stored document's local file with its associated program and writes the file back to its
' database row whenever it is saved. TrackDocument starts the file through the shell and puts a
' FileSystemWatcher on it, and maps both to one Document in DCP and DCF. Watcher events call
' Document.Update to upload the bytes. Process exit moves tracking to another running process of
' the same executable, or drops the watcher. Each access to the two maps is made under SyncLock
' DCP, because both kinds of event arrive on other threads.
Namespace BaseControls.DocumentTraking
Module DocumentTraking

    Private Class Document

        ''' <summary>
        ''' Holds one tracked file: the process editing it, its watcher, the executable path from
        ''' FindExecutable, and the schema and row ID that its bytes are written to.
        ''' </summary>
        Public Sub New(ByVal P As Process, ByVal F As System.IO.FileSystemWatcher, ByVal ProcessName As String, ByVal Path As String, ByVal ID As String, ByVal Schema As String)
            Me.Process = P
            Me._FileWatcher = F
            Me._ProcessName = ProcessName
            Me._DocumentPath = Path
            Me._DocumentID = ID
            Me._DocumentSchema = Schema
        End Sub

        Public Property Process() As Process
            Get
                Return Me._Process
            End Get
            Set(ByVal value As Process)
                Me._Process = value
            End Set
        End Property
        Private _Process As Process
        Public ReadOnly Property FileWatcher() As System.IO.FileSystemWatcher
            Get
                Return Me._FileWatcher
            End Get
        End Property
        Private _FileWatcher As System.IO.FileSystemWatcher
        Public ReadOnly Property ProcessName() As String
            Get
                Return Me._ProcessName
            End Get
        End Property
        Private _ProcessName As String
        Public ReadOnly Property DocumentPath() As String
            Get
                Return Me._DocumentPath
            End Get
        End Property
        Private _DocumentPath As String
        Public ReadOnly Property DocumentID() As String
            Get
                Return Me._DocumentID
            End Get
        End Property
        Private _DocumentID As String
        Public ReadOnly Property DocumentSchema() As String
            Get
                Return Me._DocumentSchema
            End Get
        End Property
        Private _DocumentSchema As String

        ''' <summary>
        ''' Uploads the whole current file into its row. A file that cannot be read or a failed
        ''' update is reported to the user; nothing is retried until the next change event.
        ''' </summary>
        Public Sub Update()
            Try
                Using FStream As New System.IO.MemoryStream()
                    ' FileShare.ReadWrite lets the read succeed while the editing program still
                    ' has the file open for writing.
                    Using FS As IO.FileStream = System.IO.File.Open(Me.DocumentPath, IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.ReadWrite)
                        FS.CopyTo(FStream)
                        Dim P As New System.Data.SqlClient.SqlParameter("@Data", FStream.ToArray)
                        Dim ID As New System.Data.SqlClient.SqlParameter("@ID", Me.DocumentID)
                        ' The schema is formatted into the statement text, while the row ID and
                        ' the file bytes go in as parameters.
                        Dim SQL As String = String.Format("UPDATE {0}.Documentos SET Documento = @Data WHERE ID = @ID", Me.DocumentSchema)
                        If Not FENLEREN.Data.GlobalCompoments.Preferences.CurrentConection.ExecuteNonQuery(SQL, P, ID) Then Tools.ShowDbErrorMessage(FENLEREN.Data.GlobalCompoments.Preferences.CurrentConection.LastErrorMsg)
                    End Using
                End Using

            Catch ex As Exception
                MessageBox.Show(String.Format("No se ha podido guardar el documento {0}:", IO.Path.GetFileName(Me.DocumentPath)) & vbCrLf & ex.Message, "Error al guardar documento", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try

        End Sub

    End Class

    Public Sub TrackDocument(ByVal DocumentPath As String, ByVal DocumentID As String, ByVal DocumentSchema As String)
        ' FindExecutable writes the associated program's path here, and it is kept only so that
        ' program's processes can be found by name later.
        Dim SB As New System.Text.StringBuilder(1024)
        FindExecutable(DocumentPath, Nothing, SB)
        ' Starting the document path itself lets the shell choose the program, and
        ' EnableRaisingEvents must be on for Exited to fire.
        Dim P As New System.Diagnostics.Process() With {.StartInfo = New System.Diagnostics.ProcessStartInfo(DocumentPath), .EnableRaisingEvents = True}
        Dim WF As New System.IO.FileSystemWatcher(Path:=IO.Path.GetDirectoryName(DocumentPath), filter:=IO.Path.GetFileName(DocumentPath)) With {.IncludeSubdirectories = False, .EnableRaisingEvents = True}
        AddHandler P.Exited, AddressOf ProcessExited
        AddHandler WF.Changed, AddressOf DocumentChanged
        AddHandler WF.Created, AddressOf DocumentChanged
        AddHandler WF.Renamed, AddressOf DocumentChanged
        Dim D As Document = New Document(P, WF, SB.ToString, DocumentPath, DocumentID, DocumentSchema)
        ' Holding the lock from start to registration makes exit or change events raised meanwhile
        ' wait until both maps hold the Document.
        SyncLock DCP
            Dim Started As Boolean
            Try
                Started = P.Start()
            Catch
                WF.Dispose()
                P.Dispose()
                Throw
            End Try
            DCP(P) = D
            DCF(WF) = D
            ' A shell start that reuses a running instance starts no process, so tracking moves
            ' to that instance at once.
            If Not Started Then ProcessExited(P, System.EventArgs.Empty)
        End SyncLock
    End Sub

    ''' <summary>
    ''' The started process may hand the document to an already running instance and exit, so
    ''' tracking moves to the first process with the same executable name. The watcher is dropped
    ''' when none is found or tracking cannot move to it.
    ''' </summary>
    Private Sub ProcessExited(ByVal sender As Object, ByVal e As System.EventArgs)
        SyncLock DCP
            ' Skips a process whose Document has already been moved or dropped.
            If Not DCP.ContainsKey(CType(sender, System.Diagnostics.Process)) Then Return
            ' Matches by file name without its extension, so a program path C:\Apps\editor.exe
            ' looks up processes named "editor".
            Dim P As System.Diagnostics.Process() = System.Diagnostics.Process.GetProcessesByName(IO.Path.GetFileNameWithoutExtension(DCP(CType(sender, System.Diagnostics.Process)).ProcessName))
            If P.Length > 0 Then
                Try
                    Dim P2 As System.Diagnostics.Process = P(0)
                    ' Turning on events can throw for a process this one cannot access, and the
                    ' catch then stops watching the file.
                    P2.EnableRaisingEvents = True
                    AddHandler P2.Exited, AddressOf ProcessExited
                    ' The same Document is now keyed by the new process and points back to it, and
                    ' the old key is removed below.
                    DCP(P2) = DCP(CType(sender, System.Diagnostics.Process))
                    DCP(P2).Process = P2
                Catch ex As Exception
                    DCF.Remove(DCP(CType(sender, System.Diagnostics.Process)).FileWatcher)
                    DCP(CType(sender, System.Diagnostics.Process)).FileWatcher.Dispose()
                End Try
            Else
                DCF.Remove(DCP(CType(sender, System.Diagnostics.Process)).FileWatcher)
                DCP(CType(sender, System.Diagnostics.Process)).FileWatcher.Dispose()
            End If
            DCP.Remove(CType(sender, System.Diagnostics.Process))
            ' Once it is handled, the old process is disposed, including one whose start launched
            ' nothing.
            CType(sender, System.Diagnostics.Process).Dispose()
        End SyncLock
    End Sub

    Private Sub DocumentChanged(ByVal sender As Object, ByVal e As System.IO.FileSystemEventArgs)
        SyncLock DCP
            ' Events from a watcher already removed from DCF are ignored.
            If Not DCF.ContainsKey(CType(sender, System.IO.FileSystemWatcher)) Then Return
            If e.ChangeType = IO.WatcherChangeTypes.Renamed Then
                ' A rename counts only when its new path is the document's, as when a program
                ' saves to a temporary file and renames it onto the original.
                If e.FullPath = DCF(CType(sender, System.IO.FileSystemWatcher)).DocumentPath Then
                    DCF(CType(sender, System.IO.FileSystemWatcher)).Update()
                End If
            Else
                ' Creation events upload nothing, and only Changed events reach the update below.
                If e.ChangeType = IO.WatcherChangeTypes.Created Then
                Else
                    DCF(CType(sender, System.IO.FileSystemWatcher)).Update()
                End If
            End If
        End SyncLock
    End Sub

    ''' <summary>
    ''' Shell function that writes into lpResult the path of the program associated with lpFile.
    ''' </summary>
    <Runtime.InteropServices.DllImport("shell32.dll")> _
        Private Function FindExecutable(ByVal lpFile As String, ByVal lpDirectory As String, ByVal lpResult As System.Text.StringBuilder) As System.IntPtr

    End Function

    ''' <summary>
    ''' Both maps point to the same Document objects, one keyed by process and one by watcher, and
    ''' DCP also serves as the lock for both.
    ''' </summary>
    Private DCP As New Dictionary(Of System.Diagnostics.Process, Document)
    Private DCF As New Dictionary(Of System.IO.FileSystemWatcher, Document)

End Module
End Namespace
