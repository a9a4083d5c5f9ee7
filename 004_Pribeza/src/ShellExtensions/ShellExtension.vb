Imports Pribeza.ShellExtensions.Enums
Imports Pribeza.ShellExtensions.ComClasses
Imports System.Runtime.InteropServices
Imports Microsoft.Win32
Imports System.ComponentModel

Namespace ShellExtensions



    ''' <summary>Base class for drop handlers or shell extensions</summary>
    Public MustInherit Class DropHandlerBase
        Implements ComClasses.IDropTarget, Runtime.InteropServices.ComTypes.IPersistFile
        ''' <summary>Gets the filename of the item that has been clicked</summary>
        Public ReadOnly Property Filename() As String
            Get
                ' Set only by IPersistFile.Load; Nothing until the shell calls it.
                Return m_TargetFilename
            End Get
        End Property

        ''' <summary>Gets the list of dragged files</summary>
        Public ReadOnly Property Files() As FileCollection
            Get
                ' Filled on DragEnter and set back to Nothing after DragLeave or Drop, so it holds
                ' files only during a drag.
                Return m_DraggedFiles
            End Get
        End Property


        ''<summary>Event invoked when some files are dragged over the clicked item</summary>
        ''<param name="keyState">The state of the keys and mouse</param>
        ''<param name="x">The mouse x-coordinate</param>
        ''<param name="y">The mouse y-coordinate</param>
        ''<param name="effect">The effect provide by explorer, describing what happens if the user drops data there</param>
        ''<returns>A DragDropEffects value declaring what happens if the user drops data there</returns>
        Public Overridable Function OnDragDrop(ByVal keyState As KeyStates, ByVal x As Integer, ByVal y As Integer, ByVal effect As Enums.DragDropEffects) As Enums.DragDropEffects
            ' By default a drop does nothing and reports no effect. Derived classes override this
            ' to act on Files.
            Return Enums.DragDropEffects.None
        End Function


        ''<summary>Event invoked when the mouse enters the clicked item</summary>
        ''<param name="keyState">The state of the keys and mouse</param>
        ''<param name="x">The mouse x-coordinate</param>
        ''<param name="y">The mouse y-coordinate</param>
        ''<param name="effect">The effect provide by explorer, describing what happens if the user drops data there</param>
        ''<returns>A DragDropEffects value declaring what happens if the user drops data there</returns>
        Public Overridable Function OnDragEnter(ByVal keyState As KeyStates, ByVal x As Integer, ByVal y As Integer, ByVal effect As Enums.DragDropEffects) As Enums.DragDropEffects
            ' By default the drag is accepted as a move, whatever effect Explorer offered.
            Return Enums.DragDropEffects.Move
        End Function


        ''<summary>Event invoked when files are no more dragged over the clicked item</summary>
        Public Overridable Sub OnDragLeave()
        End Sub


        ''<summary>Event invoked when the mouse moves with files dragged over the clicked item</summary>
        ''<param name="keyState">The state of the keys and mouse</param>
        ''<param name="x">The mouse x-coordinate</param>
        ''<param name="y">The mouse y-coordinate</param>
        ''<param name="effect">The effect provide by explorer, describing what happens if the user drops data there</param>
        ''<returns>A DragDropEffects value declaring what happens if the user drops data there</returns>
        Public Overridable Function OnDragOver(ByVal keyState As KeyStates, ByVal x As Integer, ByVal y As Integer, ByVal effect As Enums.DragDropEffects) As Enums.DragDropEffects
            Return Enums.DragDropEffects.Move
        End Function


#Region " IPersitFile "
        <EditorBrowsable(EditorBrowsableState.Never)> _
        Private Sub GetClassID(ByRef pClassID As System.Guid) Implements System.Runtime.InteropServices.ComTypes.IPersistFile.GetClassID

        End Sub

        <EditorBrowsable(EditorBrowsableState.Never)> _
        Private Sub GetCurFile(ByRef ppszFileName As String) Implements System.Runtime.InteropServices.ComTypes.IPersistFile.GetCurFile

        End Sub

        <EditorBrowsable(EditorBrowsableState.Never)> _
        Private Function IsDirty() As Integer Implements System.Runtime.InteropServices.ComTypes.IPersistFile.IsDirty

        End Function

        <EditorBrowsable(EditorBrowsableState.Never)> _
        Private Sub Load(ByVal pszFileName As String, ByVal dwMode As Integer) Implements System.Runtime.InteropServices.ComTypes.IPersistFile.Load
            ' This is the only IPersistFile member with a body. It records the item the files are
            ' dragged onto.
            m_TargetFilename = pszFileName
        End Sub

        <EditorBrowsable(EditorBrowsableState.Never)> _
        Private Sub Save(ByVal pszFileName As String, ByVal fRemember As Boolean) Implements System.Runtime.InteropServices.ComTypes.IPersistFile.Save

        End Sub

        <EditorBrowsable(EditorBrowsableState.Never)> _
        Private Sub SaveCompleted(ByVal pszFileName As String) Implements System.Runtime.InteropServices.ComTypes.IPersistFile.SaveCompleted

        End Sub
#End Region

#Region " IDropTarget "
        <EditorBrowsable(EditorBrowsableState.Never)> _
        Private Sub DragEnter(ByVal pDataObj As ComClasses.IDataObject, ByVal grfKeyState As KeyStates, ByVal ptX As Integer, ByVal ptY As Integer, ByRef pdwEffect As Enums.DragDropEffects) Implements ComClasses.IDropTarget.DragEnter
            ' A new collection is read from the data object on every enter, replacing the previous
            ' one.
            m_DraggedFiles = New FileCollection(pDataObj)
            ' The override's result goes back to Explorer through the ByRef effect.
            pdwEffect = OnDragEnter(grfKeyState, ptX, ptY, pdwEffect)
        End Sub

        <EditorBrowsable(EditorBrowsableState.Never)> _
        Private Sub DragLeave() Implements ComClasses.IDropTarget.DragLeave
            ' The override runs before Clean, so OnDragLeave can still read Files.
            OnDragLeave()
            Clean()
        End Sub

        <EditorBrowsable(EditorBrowsableState.Never)> _
        Private Sub DragOver(ByVal grfKeyState As KeyStates, ByVal ptX As Integer, ByVal ptY As Integer, ByRef pdwEffect As Enums.DragDropEffects) Implements ComClasses.IDropTarget.DragOver
            pdwEffect = OnDragOver(grfKeyState, ptX, ptY, pdwEffect)
        End Sub

        <EditorBrowsable(EditorBrowsableState.Never)> _
        Private Sub Drop(ByVal pDataObj As ComClasses.IDataObject, ByVal grfKeyState As KeyStates, ByVal ptX As Integer, ByVal ptY As Integer, ByRef pdwEffect As Enums.DragDropEffects) Implements ComClasses.IDropTarget.Drop
            ' OnDragDrop must run before Clean, which disposes Files and sets it to Nothing.
            pdwEffect = OnDragDrop(grfKeyState, ptX, ptY, pdwEffect)
            Clean()
        End Sub
#End Region

        <EditorBrowsable(EditorBrowsableState.Never)> _
        Private Sub Clean()
            ' Requires a prior DragEnter; otherwise m_DraggedFiles is Nothing here.
            m_DraggedFiles.Dispose()
            m_DraggedFiles = Nothing
        End Sub

        <ComRegisterFunction(), EditorBrowsable(EditorBrowsableState.Never)> _
        Private Shared Sub ComReg(ByVal t As Type)
            ' Called during COM registration with the class being registered. The handler kind is
            ' always "DropHandler".
            ShellFunctions.ShellFunctions.RegisterExtension(t, "DropHandler")
        End Sub

        <ComUnregisterFunction(), EditorBrowsable(EditorBrowsableState.Never)> _
        Private Shared Sub ComUnreg(ByVal t As Type)
            ShellFunctions.ShellFunctions.UnregisterExtension(t, "DropHandler")
        End Sub

        Public Shared Sub RegisterExtension(ByVal t As Type, ByVal Extensiones() As String)
            ShellFunctions.ShellFunctions.RegisterExtension(t, "DropHandler", Extensiones)
        End Sub

        Public Shared Sub UnregisterExtension(ByVal t As Type, ByVal Extensiones() As String)
            ShellFunctions.ShellFunctions.UnregisterExtension(t, "DropHandler", Extensiones)
        End Sub

        <EditorBrowsable(EditorBrowsableState.Never)> _
        Private m_TargetFilename As String
        <EditorBrowsable(EditorBrowsableState.Never)> _
        Private m_DraggedFiles As FileCollection
    End Class

    ''<summary>This class is provided to the DragEnter event of the DropHandlerBase class, and contains the list of dragged files</summary>    
    Public NotInheritable Class FileCollection
        Inherits Collections.ReadOnlyCollectionBase
        Implements IDisposable

        <EditorBrowsable(EditorBrowsableState.Never)> _
        Friend Sub New(ByVal Data As ComClasses.IDataObject)
            ' Asks for the dropped file list as CF_HDROP in global memory.
            Dim filesFormat As FORMATETC
            filesFormat = New FORMATETC()
            Dim store As STGMEDIUM = New STGMEDIUM()

            filesFormat.cfFormat = CLIPFORMAT.CF_HDROP
            filesFormat.tymed = TYMED.TYMED_HGLOBAL
            filesFormat.dwAspect = DVASPECT.DVASPECT_CONTENT

            Try
                ' The data object fills store. The Finally releases it even if reading the names
                ' fails.
                Data.GetData(filesFormat, store)
                Dim lastIndex, i As Integer
                ' Index -1 makes DragQueryFile return the file count. Subtracting one gives the
                ' last index, so 3 files give 0 to 2 and an empty drop gives -1, skipping the
                ' loop.
                lastIndex = DragQueryFile(store.data, -1, Nothing, 0) - 1


                For i = 0 To lastIndex
                    Dim strbFilename As Text.StringBuilder
                    ' Each name is read into a buffer of MAX_PATH characters, and that capacity is
                    ' passed as the size limit.
                    strbFilename = New Text.StringBuilder(MAX_PATH)
                    DragQueryFile(store.data, i, strbFilename, strbFilename.Capacity)
                    InnerList.Add(strbFilename.ToString())
                Next

            Finally
                ' The names are already copied into InnerList, so the medium can be released here.
                ReleaseStgMedium(store)
            End Try
        End Sub
        ''<summary>Gets the url of file at a specified position.</summary>        
        Default Public ReadOnly Property Item(ByVal index As Integer) As String
            Get
                ' Valid indexes run from 0 to Count - 1. Any other index throws from the inner
                ' list.
                Return DirectCast(InnerList.Item(index), String)
            End Get
        End Property

        ''<summary>Copies the url of files to the specified array, starting at a specified index</summary>
        Public Sub CopyTo(ByVal array() As String, ByVal index As Integer)
            InnerList.CopyTo(array, index)
        End Sub

        ''<summary>Releases all resources used by the FileCollection</summary>
        Public Sub Dispose() Implements IDisposable.Dispose
            ' Only the names are cleared here. The native medium was already released in the
            ' constructor.
            InnerList.Clear()
            MyBase.Finalize()
            GC.SuppressFinalize(Me)
        End Sub


#Region "DragQueryFile"
        ''' <summary>Longest path, in characters, that DragQueryFile writes.</summary>
        Private Const MAX_PATH As Integer = 260
        ''' <summary>
        ''' Uses the Unicode entry point, so file names keep all their characters.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)> _
        Private Declare Unicode Function DragQueryFile Lib "shell32" Alias "DragQueryFileW" (ByVal hDrop As IntPtr, ByVal iFile As Integer, ByVal lpszFile As System.Text.StringBuilder, ByVal cch As Integer) As Integer
#End Region


#Region "ReleaseStgMedium"
        <EditorBrowsable(EditorBrowsableState.Never)> _
        Private Declare Function ReleaseStgMedium Lib "ole32" (ByRef Stm As STGMEDIUM) As Integer
#End Region
    End Class
End Namespace
