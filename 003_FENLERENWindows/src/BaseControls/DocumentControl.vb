' Shows the documents stored in a database table for the record on the parent DataForm, and lets
' users add, open, preview, save, print, email, edit and delete them. EndInit binds the control to
' its form. After that, the form's DBLoadFields event and the control becoming visible both run
' LoadDocuments, which fills LstDocumentos with DocumentItem rows whose DataBaseField (and
' optional DataBaseKey) match the current record. Keyboard shortcuts, context-menu items,
' double-click, drag and drop and paste all route through PerformClick to the toolbar handlers or
' to the shared upload methods. Every action goes through the single TDocumentos object, whose
' state each Read or Clear overwrites, and rereads the row to check it still belongs to the
' current record before using its bytes.
Imports System.ComponentModel
Imports Pribeza.Data.IConn
Imports Pribeza.IO.Path
Imports Pribeza.IO.File
Imports Pribeza.WinForms
Imports System.Xml.Serialization
Imports FENLEREN.Data.Maestros
Imports System.Data.SqlClient
Imports System.Data.Common
Imports Pribeza.Data
Imports FENLEREN.Data.Common
Imports FENLEREN.Data
Imports FENLEREN.Data.GlobalCompoments
Imports Guifreaks.NavigationBar
Imports FENLEREN.Windows.Components
Imports System.IO
Imports FENLEREN.Windows.BaseControls.DocumentTraking
Imports FENLEREN.Windows.Config.Config
Imports FENLEREN.Windows.Tools

Namespace BaseControls
Public Class DocumentControl
    Implements ISupportInitialize

    ''' <summary>
    ''' Signature for NewItem handlers; the arguments carry the new list item and the TDocumentos
    ''' row about to be inserted.
    ''' </summary>
    Public Delegate Sub NewItemEventHandler(ByVal sender As Object, ByVal e As NewItemEventArgs)
    ''' <summary>
    ''' Raised only from the add-button path, after the row is filled and before it is written, so
    ''' handlers can inspect or change the row or cancel the insert; drag, drop and paste uploads do
    ''' not raise it.
    ''' </summary>
    Public Event NewItem As NewItemEventHandler
    ''' <summary>
    ''' Overridable so a derived control can act before or instead of the event; an override that
    ''' skips the base call stops every handler from running.
    ''' </summary>
    Protected Overridable Sub OnNewItem(ByVal e As NewItemEventArgs)
        RaiseEvent NewItem(Me, e)
    End Sub


    ''' <summary>
    ''' Cancelable arguments for NewItem: setting Cancel to True makes TsAddDocumento_Click return
    ''' before TDocumentos.Update, so nothing is saved and no list item is added.
    ''' </summary>
    Public Class NewItemEventArgs
        Inherits CancelEventArgs

        Private _Item As DocumentItem

        ''' <summary>
        ''' The same TDocumentos instance the control itself uses, so values a handler assigns go
        ''' into the row that is written next.
        ''' </summary>
        Private _TDocumentos As FENLEREN.Data.Maestros.Otros.Documentos
        Public Sub New(ByVal Item As DocumentItem, ByVal TDocumentos As FENLEREN.Data.Maestros.Otros.Documentos)
            Me._Item = Item
            Me._TDocumentos = TDocumentos

        End Sub

        Public ReadOnly Property Item() As DocumentItem
            Get
                Return Me._Item
            End Get
        End Property

        Public ReadOnly Property TDocumentos() As FENLEREN.Data.Maestros.Otros.Documentos
            Get
                Return Me._TDocumentos
            End Get
        End Property
    End Class


#Region "Propiedades"

    ''' <summary>
    ''' Parent form found by EndInit; every action reads its IDTextBox, Modified flag or DB record,
    ''' so it must be set before any of them runs.
    ''' </summary>
    Private _DataForm As Pribeza.WinForms.DataForm
    Protected Property DataForm() As Pribeza.WinForms.DataForm
        Get
            Return _DataForm
        End Get
        Set(ByVal Value As Pribeza.WinForms.DataForm)
            _DataForm = Value
        End Set
    End Property

    ''' <summary>
    ''' Used as a column name inserted directly into the LoadDocuments SQL text and as an indexer on
    ''' TDocumentos; open, save, print and email compare that column with DataForm.IDTextBox.Text to
    ''' confirm the row still belongs to the current record.
    ''' </summary>
    Private _DataBaseField As String
    <Category("Datos"), Description("Indica el nombre del campo de la tabla de documentos que se vincula con el ID de la tabla principal"), TypeConverter(GetType(Components.DocumentControlFieldSelector))> _
    Public Property DataBaseField() As String
        Get
            Return _DataBaseField
        End Get
        Set(ByVal Value As String)
            _DataBaseField = Value
        End Set
    End Property

    ''' <summary>
    ''' Optional; when empty it is left out of both the query filter and new rows, and when set its
    ''' value is copied from DataForm.DB under the same column name.
    ''' </summary>
    Private _DataBaseKey As String
    <Category("Datos"), Description("Indica el nombre del campo (2) que vincula el documento con la ventana actual"), TypeConverter(GetType(Components.DocumentControlFieldSelector))> _
    Public Property DataBaseKey() As String
        Get
            Return _DataBaseKey
        End Get
        Set(ByVal Value As String)
            _DataBaseKey = Value
        End Set
    End Property

#End Region


    Sub New()

        InitializeComponent()

        ' Runs the clipboard handler once so the paste button reflects what is already on the
        ' clipboard, since the monitor only reports later changes.
        ClipboardMonitor_ClipboardChanged(ClipboardMonitor, EventArgs.Empty)

    End Sub


#Region "Soporte para el portapapeles (copiar/pegar)"

    ''' <summary>
    ''' Paste is offered for file lists copied in Explorer and for virtual-file content announced
    ''' through the FileGroupDescriptor format; any exception while reading the clipboard just
    ''' disables the button.
    ''' </summary>
    Private Sub ClipboardMonitor_ClipboardChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ClipboardMonitor.ClipboardChanged
        Try
            TsPaste.Enabled = Clipboard.ContainsFileDropList OrElse Clipboard.GetDataObject.GetDataPresent("FileGroupDescriptor")
        Catch ex As Exception
            TsPaste.Enabled = False
        End Try
    End Sub

    ''' <summary>
    ''' Catches shortcuts before child controls see them; PreviewKeyDownEventArgs splits keyData
    ''' into modifier flags and key code. Returning True marks the key as consumed, and any other
    ''' key goes to the base class. Only V and Insert require Control; Delete, F2, F8 and F9 match
    ''' whatever modifiers are held, because KeyCode has the modifiers stripped.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        Dim PKE As PreviewKeyDownEventArgs = New PreviewKeyDownEventArgs(keyData)
        If PKE.Control AndAlso PKE.KeyCode = Keys.V Then
            TsPaste.PerformClick()
            Return True
        ElseIf PKE.Control AndAlso PKE.KeyCode = Keys.Insert Then
            TsAddDocument.PerformClick()
            Return True
        ElseIf PKE.KeyCode = Keys.Delete Then
            TsRemoveDocument.PerformClick()
            Return True
        ElseIf PKE.KeyCode = Keys.F2 Then
            TsEditDocument.PerformClick()
            Return True
        ElseIf PKE.KeyCode = Keys.F8 Then
            TsImprimir.PerformClick()
            Return True
        ElseIf PKE.KeyCode = Keys.F9 Then
            TsEmail.PerformClick()
            Return True
        Else
            Return MyBase.ProcessCmdKey(msg, keyData)
        End If
    End Function

    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        If m.Msg = &H302 Then
            ' WM_PASTE message detected
            TsPaste.PerformClick()
        End If
        ' The paste message still reaches the base window procedure after the paste button is
        ' clicked.
        MyBase.WndProc(m)
    End Sub

#End Region


    ''' <summary>
    ''' Every selection-dependent command is enabled exactly when at least one item is selected. The
    ''' preview follows the first selected item only while the preview pane is expanded: with the
    ''' pane collapsed nothing is opened, and an empty selection clears the preview.
    ''' </summary>
    Private Sub LstDocumentos_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LstDocumentos.SelectedIndexChanged
        TsRemoveDocument.Enabled = (LstDocumentos.SelectedIndices.Count > 0)
        TsEditDocument.Enabled = (LstDocumentos.SelectedIndices.Count > 0)
        TsSaveDocument.Enabled = (LstDocumentos.SelectedIndices.Count > 0)
        TsOpenDocument.Enabled = (LstDocumentos.SelectedIndices.Count > 0)
        CtxRemoveDocument.Enabled = (LstDocumentos.SelectedIndices.Count > 0)
        CtxEditDocument.Enabled = (LstDocumentos.SelectedIndices.Count > 0)
        CtxSaveDocument.Enabled = (LstDocumentos.SelectedIndices.Count > 0)
        CtxViewDocument.Enabled = (LstDocumentos.SelectedIndices.Count > 0)
        TsImprimir.Enabled = (LstDocumentos.SelectedIndices.Count > 0)
        TsEmail.Enabled = (LstDocumentos.SelectedIndices.Count > 0)

        If (LstDocumentos.SelectedIndices.Count > 0) AndAlso Not SplitDocumentacion.Panel2Collapsed Then
            Dim DocumentItem As DocumentItem = DirectCast(LstDocumentos.SelectedItems(0), DocumentItem)
            ' The preview host gets a callback rather than the bytes, so GetData reads the
            ' document from the database by ID only when the host asks for it.
            Dim GetDataHandler As New PreviewHandlerHost.GetFileData(AddressOf GetData)
            PreviewPanel.Open(DocumentItem.FileName, GetDataHandler, DocumentItem.ID)
        ElseIf LstDocumentos.SelectedIndices.Count = 0 Then
            PreviewPanel.Clear()
        End If
    End Sub

#Region " Drag & Drop "

    ''' <summary>
    ''' Accepts Explorer file drops as Move when Shift is held, which later deletes the source files
    ''' after upload, and as Copy otherwise; virtual files are only copied. Other formats leave
    ''' Effect as it was.
    ''' </summary>
    Private Sub LstDocumentos_DragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles LstDocumentos.DragOver
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            If (Control.ModifierKeys And Keys.Shift) = Keys.Shift Then
                e.Effect = DragDropEffects.Move
            Else
                e.Effect = DragDropEffects.Copy
            End If
        ElseIf e.Data.GetDataPresent("FileGroupDescriptor") Then
            'informamos al system que podemos arrastrar en este control
            e.Effect = DragDropEffects.Copy ' or DragDropEffects.Link if we wanted to support that
        End If
    End Sub

    ''' <summary>
    ''' Same rules as DragOver, applied when the pointer first enters the list.
    ''' </summary>
    Private Sub LstDocumentos_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles LstDocumentos.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            If (Control.ModifierKeys And Keys.Shift) = Keys.Shift Then
                e.Effect = DragDropEffects.Move
            Else
                e.Effect = DragDropEffects.Copy
            End If
        ElseIf e.Data.GetDataPresent("FileGroupDescriptor") Then
            'informamos al system que podemos arrastrar en este control
            e.Effect = DragDropEffects.Copy ' or DragDropEffects.Link if we wanted to support that
        End If
    End Sub

    ''' <summary>
    ''' Uploads need a saved parent record, so nothing happens while IDTextBox is empty. With
    ''' unsaved changes the user is asked first: No cancels the drop, and Yes continues only if
    ''' DataForm.Save returns True, because OrElse and AndAlso stop evaluating once the result is
    ''' known.
    ''' </summary>
    Private Sub LstDocumentos_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles LstDocumentos.DragDrop
        If e.Data.GetDataPresent(DataFormats.FileDrop) OrElse e.Data.GetDataPresent("FileGroupDescriptor") Then
            If Me.DataForm.IDTextBox.Text <> String.Empty Then
                If Not Me.DataForm.Modified OrElse _
                    (MessageBox.Show("Hay cambios pendientes de guardar. ¿Desea guardar los cambios ahora?", _
                                    "¿Guardar cambios?", MessageBoxButtons.YesNo, MessageBoxIcon.Question, _
                                    MessageBoxDefaultButton.Button1) <> DialogResult.No AndAlso Me.DataForm.Save) Then

                    ' Explorer file lists go to UploadFilesFromDisk; anything else reaching here
                    ' is virtual-file content for UploadFilesFromOutlook.
                    If e.Data.GetDataPresent(DataFormats.FileDrop) Then
                        ' Shift is read again at drop time, so releasing it before the drop turns
                        ' a move into a copy.
                        Dim RemoveItems As Boolean = (Control.ModifierKeys And Keys.Shift) = Keys.Shift
                        UploadFilesFromDisk(RemoveItems, DirectCast(e.Data.GetData(DataFormats.FileDrop), String()))
                    Else
                        UploadFilesFromOutlook(e.Data)
                    End If
                End If
            End If
        End If
    End Sub

#End Region

    Private Sub LstDocumentos_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles LstDocumentos.DoubleClick
        TsOpenDocument.PerformClick()
    End Sub

    ''' <summary>
    ''' F2 runs the edit command and Enter opens the document; SuppressKeyPress keeps the ListView
    ''' from also handling the key.
    ''' </summary>
    Private Sub LstDocumentos_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles LstDocumentos.KeyDown
        If e.KeyCode = Keys.F2 Then
            e.Handled = True
            e.SuppressKeyPress = True
            TsEditDocument.PerformClick()
        ElseIf e.KeyCode = Keys.Enter Then
            e.Handled = True
            e.SuppressKeyPress = True
            TsOpenDocument.PerformClick()
        End If
    End Sub

    ''' <summary>
    ''' LstDocumentos raises ItemInsert and ItemRemoving itself; both are sent to the toolbar
    ''' commands.
    ''' </summary>
    Private Sub LstDocumentos_ItemInsert(ByVal sender As Object, ByVal e As System.EventArgs) Handles LstDocumentos.ItemInsert
        TsAddDocument.PerformClick()
    End Sub

    ''' <summary>
    ''' Cancel stops the list from removing the item by itself; TsRemoveDocumento_Click then asks
    ''' for confirmation, deletes the database rows and removes the items.
    ''' </summary>
    Private Sub LstDocumentos_ItemRemoving(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles LstDocumentos.ItemRemoving
        e.Cancel = True
        TsRemoveDocument.PerformClick()
    End Sub

#Region " Carga de datos "

    ''' <summary>
    ''' Attached in EndInit to the form's DBLoadFields event; it reloads only while the control is
    ''' visible, and OnVisibleChanged covers the case where it becomes visible later.
    ''' </summary>
    Private Sub LoadFields(ByVal sender As Object, ByVal e As EventArgs)
        If Me.Visible Then
            LoadDocuments()
        End If
    End Sub

    Protected Overrides Sub OnVisibleChanged(ByVal e As System.EventArgs)
        If Me.Visible Then
            LoadDocuments()
        End If
        MyBase.OnVisibleChanged(e)
    End Sub

#End Region

    ''' <summary>
    ''' A single selected item gets a Save As dialog through SaveOne; several go to one chosen
    ''' folder through SaveSelected.
    ''' </summary>
    Private Sub TsSaveDocumento_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TsSaveDocument.Click
        If (LstDocumentos.SelectedIndices.Count > 0) Then
            If (LstDocumentos.SelectedIndices.Count = 1) Then
                SaveOne()
            Else
                SaveSelected()
            End If
        End If
    End Sub

    Private Sub TsOpenDocument_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TsOpenDocument.Click
        If (LstDocumentos.SelectedIndices.Count > 0) Then
            Dim DocumentItem As DocumentItem = DirectCast(LstDocumentos.SelectedItems(0), DocumentItem)
            ' Rereads the row rather than trusting the list, since the record may have been
            ' deleted or reassigned since LoadDocuments ran.
            If Not TDocumentos.Read(DocumentItem.ID) Then
                FENLEREN.Windows.Tools.Tools.ShowDbErrorMessage(TDocumentos.ICONN.LastErrorMsg)
                Exit Sub
            End If

            ' A row that is missing, or whose link column no longer equals the current record ID
            ' text, is treated as deleted, and the list is reloaded to drop stale entries.
            If Not TDocumentos.Found OrElse TDocumentos(DataBaseField) <> DataForm.IDTextBox.Text Then
                MessageBox.Show("No se ha encontrado el documento seleccionado. Quizás lo haya eliminado otro usuario.", "No se encuentra el documento.", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                LoadDocuments()
                Exit Sub
            End If

            ' The bytes go to a temporary file named after the stored document so its type can be
            ' recognised; TrackDocument then receives that path together with the row ID and
            ' schema.
            Dim TempFilePath As String = Pribeza.IO.Path.Path.GetTempFileName(TDocumentos.FileName)
            Try
                IO.File.WriteAllBytes(TempFilePath, TDocumentos.Documento)
                TrackDocument(TempFilePath, TDocumentos.ID, TDocumentos.Schema)
            Catch ex As Exception
                MessageBox.Show("Se ha producido un error tratando de abrir el documento:" & vbCrLf & ex.Message, "Error al abrir documento", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try

        End If
    End Sub

    Private Sub TsAddDocumento_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TsAddDocument.Click

        ' Same saved-record and pending-changes rule as drag and drop.
        If Me.DataForm.IDTextBox.Text <> String.Empty Then
            If Not Me.DataForm.Modified OrElse _
                (MessageBox.Show("Hay cambios pendientes de guardar. ¿Desea guardar los cambios ahora?", _
                                "¿Guardar cambios?", MessageBoxButtons.YesNo, MessageBoxIcon.Question, _
                                MessageBoxDefaultButton.Button1) <> DialogResult.No AndAlso Me.DataForm.Save) Then

                Using OFD As New OpenFileDialog
                    ' The last folder used is kept in Config and saved after each successful pick,
                    ' so the next dialog starts there.
                    OFD.InitialDirectory = Config.Config.LastOpenDocumentPath
                    OFD.Filter = "Todos los archivos|*.*"
                    OFD.Title = "Importar archivo"
                    OFD.ValidateNames = False
                    OFD.Multiselect = False

                    If OFD.ShowDialog <> DialogResult.OK Then Exit Sub
                    Config.Config.LastOpenDocumentPath = IO.Path.GetDirectoryName(OFD.FileName)
                    Config.Config.Save()

                    ' Clear resets the shared row so no values from an earlier read or insert
                    ' carry over into the new record.
                    TDocumentos.Clear()

                    If Not String.IsNullOrEmpty(DataBaseKey) Then TDocumentos(DataBaseKey) = DataForm.DB(DataBaseKey)
                    ' Links the new row to the current record's ID; if DataBaseKey is set, the
                    ' line above has already copied the second column from the form's record.
                    TDocumentos(DataBaseField) = Me.DataForm.DB.ID
                    TDocumentos.Fecha = Today
                    TDocumentos.Descripcion = IO.Path.GetFileNameWithoutExtension(OFD.FileName)
                    ' The extension is stored without its dot: "informe.pdf" gives Descripcion
                    ' "informe" and Ext "pdf".
                    TDocumentos.Ext = IO.Path.GetExtension(OFD.FileName).TrimStart("."c)

                    ' The size shown in the list is the number of bytes actually read.
                    Dim FileSize As Long
                    Try
                        Dim FileData As Byte() = IO.File.ReadAllBytes(OFD.FileName)
                        TDocumentos.Documento = FileData
                        FileSize = FileData.Length
                    Catch ex As Exception
                        MessageBox.Show("Se ha producido un error tratando de abrir el documento:" & vbCrLf & ex.Message, "Error al abrir documento", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    End Try

                    ' The icon is appended to the image list, so its index is the new count minus
                    ' one, which is what the item receives below.
                    IlDocumentos.Images.Add(Pribeza.IO.File.File.GetSmallIconFromFilename(OFD.FileName))
                    Dim DocumentItem As New DocumentItem( _
                        IO.Path.GetFileNameWithoutExtension(OFD.FileName), _
                        IO.Path.GetExtension(OFD.FileName).TrimStart("."c), _
                        Today, _
                        FileSize, _
                        IlDocumentos.Images.Count - 1)

                    Dim NewItemArg As New NewItemEventArgs(DocumentItem, TDocumentos)
                    OnNewItem(NewItemArg)
                    If NewItemArg.Cancel Then Exit Sub

                    If Not TDocumentos.Update Then
                        ShowDbErrorMessage(TDocumentos.ICONN.LastErrorMsg)
                        Exit Sub
                    End If
                    ' The row gets its ID from Update, so the item receives it only afterwards;
                    ' open, edit and delete all look documents up by this ID.
                    DocumentItem.ID = TDocumentos.ID

                    LstDocumentos.Items.Add(DocumentItem)

                    ' The new item becomes the only selection, which raises SelectedIndexChanged
                    ' and updates the commands and the preview.
                    LstDocumentos.SelectedIndices.Clear()
                    DocumentItem.Selected = True
                    LstDocumentos.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
                    LstDocumentos.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)

                End Using

            End If
        End If


    End Sub

    ''' <summary>
    ''' Asks first, with No as the default button, then deletes all selected IDs through one
    ''' transaction. The list items are removed only after the commit; on failure the method leaves
    ''' the Using block without committing and the list stays as it was.
    ''' </summary>
    Private Sub TsRemoveDocumento_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TsRemoveDocument.Click
        If LstDocumentos.SelectedIndices.Count = 0 Then Exit Sub
        If MessageBox.Show("¿Esta seguro de que desea borrar los documentos seleccionados?", "¿Borrar documentos?", _
                    MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.No Then Exit Sub

        Dim IDs As New List(Of String)
        For Each Doc As DocumentItem In LstDocumentos.SelectedItems
            IDs.Add(Doc.ID)
        Next

        Using TS As System.Data.SqlClient.SqlTransaction = Preferences.CurrentConection.NewTransaction
            If (Not TDocumentos.DeleteRange(TS, IDs.ToArray)) Then
                ShowDbErrorMessage()
                Exit Sub
            End If
            TS.Commit()
        End Using

        LstDocumentos.RemoveSelectedItems()
    End Sub

    ''' <summary>
    ''' Only the first selected item is edited. The dialog is built from the document ID, and after
    ''' OK its date, title and notes are copied onto the item so the list shows them without a
    ''' reload.
    ''' </summary>
    Private Sub TsEditDocumento_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TsEditDocument.Click
        If LstDocumentos.SelectedIndices.Count = 0 Then Exit Sub
        Dim DocumentItem As DocumentItem = DirectCast(LstDocumentos.SelectedItems(0), DocumentItem)

        Try
            Using DlgDatosDocumento As New DlgDatosDocumento(DocumentItem.ID)

                If DlgDatosDocumento.ShowDialog = DialogResult.Cancel Then Exit Sub
                DocumentItem.Fecha = DlgDatosDocumento.TxtFecha.DateValue.Value
                DocumentItem.Titulo = DlgDatosDocumento.TxtTitulo.Text
                DocumentItem.Notas = DlgDatosDocumento.TxtNotas.Text
            End Using

        Catch ex As InvalidOperationException
            'Ante la eliminación asíncrona de los archivos, no es la mejor solución, pero lo arreglamos de esta forma
        End Try
    End Sub

#Region "Controles ToolStrip"

    Private Sub TsPreviewPanel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TsPreviewPanel.Click
        ' The second equals sign is a comparison, so this line toggles the pane: it assigns True
        ' when the pane was expanded and False when it was collapsed. Collapsing clears the
        ' preview; expanding opens the first selected item.
        SplitDocumentacion.Panel2Collapsed = SplitDocumentacion.Panel2Collapsed = False
        If SplitDocumentacion.Panel2Collapsed Then
            PreviewPanel.Clear()
        Else
            If LstDocumentos.SelectedIndices.Count > 0 Then
                Dim DocumentItem As DocumentItem = DirectCast(LstDocumentos.SelectedItems(0), DocumentItem)
                Dim GetDataHandler As New PreviewHandlerHost.GetFileData(AddressOf GetData)
                PreviewPanel.Open(DocumentItem.FileName, GetDataHandler, DocumentItem.ID)
            End If
        End If
    End Sub

    ''' <summary>
    ''' All selected documents become attachments of a single message, each written to a temporary
    ''' file named after its list item. A failed read, a missing or reassigned row, or a write error
    ''' abandons the whole message.
    ''' </summary>
    Private Sub TsEMail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TsEmail.Click
        If LstDocumentos.SelectedIndices.Count > 0 Then
            Dim email As New Pribeza.IO.MAPI
            For Each DocumentItem As DocumentItem In LstDocumentos.SelectedItems
                If Not TDocumentos.Read(DocumentItem.ID) Then
                    ShowDbErrorMessage()
                    Exit Sub
                End If

                If Not TDocumentos.Found OrElse TDocumentos(DataBaseField) <> DataForm.IDTextBox.Text Then
                    MessageBox.Show(String.Format("No se ha encontrado el documento {0}. Quizás lo haya eliminado otro usuario.", DocumentItem.FileName), "No se encuentra el documento.", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    LoadDocuments()
                    Exit Sub
                End If

                Dim TempFilePath As String = Pribeza.IO.Path.Path.GetTempFileName(DocumentItem.FileName)
                Try
                    IO.File.WriteAllBytes(TempFilePath, TDocumentos.Documento)
                    email.AddAttachment(TempFilePath)
                Catch ex As Exception
                    MessageBox.Show(String.Format("No se ha podido guardar el documento {0} en la ubicación temporal:", DocumentItem.FileName) & vbCrLf & ex.Message, "Error enviado documento por email", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End Try
            Next
            ' Reached only when every selected document was written and attached.
            email.SendMailPopup(String.Empty, String.Empty)
        End If
    End Sub

    ''' <summary>
    ''' Each selected document is written to a temporary file and printed through the shell Print
    ''' verb of its associated program, one at a time. Rows that are missing or belong to another
    ''' record are skipped without a message here, unlike in open and email.
    ''' </summary>
    Private Sub TsImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TsImprimir.Click
        If LstDocumentos.SelectedIndices.Count > 0 Then
            For Each DocumentItem As DocumentItem In LstDocumentos.SelectedItems
                If Not TDocumentos.Read(DocumentItem.ID) Then
                    ShowDbErrorMessage()
                    Exit Sub
                End If

                If TDocumentos.Found AndAlso TDocumentos(DataBaseField) = DataForm.IDTextBox.Text Then
                    Dim TempFilePath As String = Pribeza.IO.Path.Path.GetTempFileName(DocumentItem.FileName)
                    Try
                        IO.File.WriteAllBytes(TempFilePath, TDocumentos.Documento)
                    Catch ex As Exception
                        MessageBox.Show(String.Format("No se ha podido guardar el documento {0} en la ubicación temporal:", DocumentItem.FileName) & vbCrLf & ex.Message, "Error imprimiendo documento", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Exit Sub
                    End Try

                    Try
                        With New Process()
                            .StartInfo.FileName = TempFilePath
                            .StartInfo.Verb = "Print"
                            .Start()
                            ' WaitForExit blocks the UI until the printing program exits, so the
                            ' documents print in order and the temporary file is deleted only
                            ' afterwards.
                            .WaitForExit()
                        End With
                    Catch ex As Exception
                        MessageBox.Show(ex.Message, "Error al tratar de imprimir", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    End Try

                    Try
                        IO.File.Delete(TempFilePath)
                    Catch ex As Exception
                        'Da igual si el archivo no se ha borrado, eso pasa si está
                        'abierto, lo eliminará el sistema tarde o temprano.
                    End Try
                End If
            Next
        End If
    End Sub

    Private Sub TsPaste_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TsPaste.Click
        ' Virtual-file content takes precedence over an ordinary file list when both formats are
        ' present.
        If Clipboard.GetDataObject.GetDataPresent("FileGroupDescriptor") Then
            UploadFilesFromOutlook(Clipboard.GetDataObject)
        ElseIf Clipboard.ContainsFileDropList Then
            Dim Items As System.Collections.Specialized.StringCollection = Clipboard.GetFileDropList
            If Items.Count = 0 Then Exit Sub
            Dim RemoveFiles As Boolean = False
            ' Explorer stores a drop-effect value under "Preferred DropEffect"; a Move flag means
            ' the files were cut, so they are deleted after upload and the clipboard is emptied.
            ' With no such entry the files are copied.
            Dim Data As Object = Clipboard.GetData("Preferred DropEffect")

            If Data IsNot Nothing Then
                Using Stream As System.IO.MemoryStream = DirectCast(Data, System.IO.MemoryStream)

                    ' An upper bound of 3 declares four bytes, the size of the Int32 that
                    ' BitConverter reads.
                    Dim Flags(3) As Byte
                    Stream.Read(Flags, 0, Flags.Length)
                    Dim DropEffect As DragDropEffects = CType(BitConverter.ToInt32(Flags, 0), DragDropEffects)
                    RemoveFiles = DropEffect.HasFlag(DragDropEffects.Move)

                End Using
            End If

            ' An upper bound of Items.Count - 1 gives exactly Items.Count slots for CopyTo.
            Dim StringArray(Items.Count - 1) As String
            Items.CopyTo(StringArray, 0)
            ' The clipboard is emptied only after a successful move, because by then the source
            ' files have been deleted.
            If UploadFilesFromDisk(RemoveFiles, StringArray) Then
                If RemoveFiles Then Clipboard.Clear()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Each context-menu item just clicks its toolbar counterpart, so menus, shortcuts and buttons
    ''' share one implementation.
    ''' </summary>
    Private Sub CtxAddDocument_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CtxAddDocument.Click
        Me.TsAddDocument.PerformClick()
    End Sub

    Private Sub CtxEditDocument_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CtxEditDocument.Click
        Me.TsEditDocument.PerformClick()
    End Sub

    Private Sub CtxRemoveDocument_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CtxRemoveDocument.Click
        Me.TsRemoveDocument.PerformClick()
    End Sub

    Private Sub CtxViewDocument_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CtxViewDocument.Click
        Me.TsOpenDocument.PerformClick()
    End Sub

    Private Sub CtxSaveDocument_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CtxSaveDocument.Click
        Me.TsSaveDocument.PerformClick()
    End Sub
#End Region

    ''' <summary>
    ''' Callback for PreviewPanel. It returns Nothing when the read fails or no row has that ID, and
    ''' otherwise the stored bytes. It uses the shared TDocumentos, replacing whatever row was read
    ''' last, and unlike the toolbar actions it does not check the row's link column.
    ''' </summary>
    Protected Function GetData(ByVal ID As String) As Byte()
        If Not TDocumentos.Read(ID) Then Return Nothing
        If Not TDocumentos.Found Then Return Nothing
        Return TDocumentos.Documento
    End Function

    ''' <summary>
    ''' Rebuilds the list for the current record and does nothing in the designer. Selection and
    ''' items are cleared first, so a failed query leaves an empty list.
    ''' </summary>
    Protected Overridable Sub LoadDocuments()
        If Not Me.DesignMode Then
            LstDocumentos.SelectedIndices.Clear()
            LstDocumentos.Items.Clear()

            Dim parms As New List(Of SqlParameter)
            parms.Add(New System.Data.SqlClient.SqlParameter("@ID", DataForm.DB.ID))
            If Not String.IsNullOrEmpty(DataBaseKey) Then parms.Add(New System.Data.SqlClient.SqlParameter("@Key", DataForm.DB(DataBaseKey)))
            ' Table and column names go into the SQL text, while the record ID and key value go in
            ' as parameters. For example, with DataBaseField "IDCliente" and no key the filter
            ' reads "WHERE IDCliente = @ID ORDER BY Descripcion ASC", and with DataBaseKey "Serie"
            ' it adds "AND Serie = @Key". DATALENGTH returns the stored byte count as Size, so the
            ' document bytes themselves are not fetched.
            Dim sql As String = String.Format("SELECT ID, Descripcion, Ext, Fecha, DATALENGTH(Documento) as Size, Notas FROM {0} WHERE {1} = @ID 
                                    {2} ORDER BY Descripcion ASC", _
                                              TDocumentos.SQLTableName, DataBaseField, If(String.IsNullOrEmpty(DataBaseKey), "", String.Format("AND {0} = @Key", DataBaseKey)))
            Using DR As DbDataReader = DefaultConnection.ExecuteRead(sql, CType(parms.ToArray, DbParameter()))
                ' ExecuteRead signals failure by returning Nothing; the error text comes from the
                ' connection's LastErrorMsg.
                If DR Is Nothing Then
                    MessageBox.Show("Se ha producido un error en la base de datos:" & vbCrLf & DefaultConnection.LastErrorMsg.Message, "Error en la base de datos", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If

                ' Each extension adds one icon per load, and every row with that extension shares
                ' it: three pdf rows and one docx row add two images. The icon is looked up from
                ' Descripcion plus "." plus Ext.
                Dim ImageDictionary As New Dictionary(Of String, Integer)
                ' BeginUpdate stops repainting while rows are added; EndUpdate redraws once at the
                ' end.
                LstDocumentos.BeginUpdate()

                While DR.Read()

                    If Not ImageDictionary.ContainsKey(CStr(DR("Ext"))) Then
                        ImageDictionary(CStr(DR("Ext"))) = IlDocumentos.Images.Count
                        IlDocumentos.Images.Add(Pribeza.IO.File.File.GetSmallIconFromFilename(CStr(DR("Descripcion") & "." & DR("Ext"))))
                    End If
                    LstDocumentos.Items.Add(New DocumentItem(DR, ImageDictionary(CStr(DR("Ext")))))
                End While
                LstDocumentos.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
                LstDocumentos.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
                LstDocumentos.EndUpdate()
            End Using
        End If

    End Sub

    ''' <summary>
    ''' Attached to the form's FormClosing in EndInit; the preview handler is unloaded only if no
    ''' earlier handler has cancelled the close, so a cancelled close keeps the preview.
    ''' </summary>
    Protected Overridable Sub OnFormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs)
        If Not e.Cancel Then
            PreviewPanel.UnloadPreviewHandler()
        End If
    End Sub

#Region "ISupportInitialize Implementación para cargar los registros"

    ''' <summary>
    ''' No work is needed before initialization; all setup happens in EndInit.
    ''' </summary>
    Public Overridable Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit


    End Sub

    ''' <summary>
    ''' Binds the control to its form when designer initialization ends; FindForm walks up the
    ''' parent chain, so the control must already be placed on the form by then. If no form is
    ''' found, DataForm stays Nothing and no handlers are attached, and CType throws if the form is
    ''' not a DataForm.
    ''' </summary>
    Public Overridable Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        Me.DataForm = CType(Me.FindForm, Pribeza.WinForms.DataForm)
        If Me.DataForm IsNot Nothing Then
            AddHandler Me.DataForm.FormClosing, AddressOf OnFormClosing
            AddHandler Me.DataForm.DBLoadFields, AddressOf LoadFields
        End If
    End Sub

#End Region

    ''' <summary>
    ''' List row for one stored document. Subitem 0 is the item text (the description), then 1 file
    ''' type, 2 short date, 3 formatted size and 4 notes. The properties below read and write these
    ''' positions, so every constructor must add the subitems in this order; ID and Extension are
    ''' kept outside the visible columns.
    ''' </summary>
    Public Class DocumentItem
        Inherits ListViewItem

        ''' <summary>
        ''' Built from a row of the LoadDocuments query, which must supply ID, Descripcion, Ext,
        ''' Fecha, Size and Notas; the file type text is looked up from description plus extension,
        ''' falling back to "Documento".
        ''' </summary>
        Public Sub New(ByVal DR As DbDataReader, ByVal ImageIndex As Integer)
            MyBase.New(DR("Descripcion").ToString)
            Dim Name As String = String.Format("{0}.{1}", DR("Descripcion"), DR("Ext"))
            Me.SubItems.Add(Pribeza.IO.File.File.GetFileTypeFromFileName(Name, "Documento"))
            Me.SubItems.Add(CDate(DR("Fecha")).ToShortDateString)
            Me.SubItems.Add(SizeToString(CLng(DR("Size"))))
            Me.SubItems.Add(DR("Notas"))
            Me.ID = DR("ID")
            Me.Extension = DR("Ext")
            Me.ImageIndex = ImageIndex
        End Sub

        ''' <summary>
        ''' Same as the reader constructor, for a DataRow with the same columns.
        ''' </summary>
        Public Sub New(ByVal DR As DataRow, ByVal ImageIndex As Integer)
            MyBase.New(DR("Descripcion").ToString)
            Dim Name As String = String.Format("{0}.{1}", DR("Descripcion"), DR("Ext"))
            Me.SubItems.Add(Pribeza.IO.File.File.GetFileTypeFromFileName(Name, "Documento"))
            Me.SubItems.Add(CDate(DR("Fecha")).ToShortDateString)
            Me.SubItems.Add(SizeToString(CLng(DR("Size"))))
            Me.SubItems.Add(DR("Notas"))
            Me.ID = DR("ID")
            Me.Extension = DR("Ext")
            Me.ImageIndex = ImageIndex
        End Sub

        ''' <summary>
        ''' Built from the current TDocumentos row after an upload. Extension is assigned first
        ''' because FileName, used for the type lookup, joins the item text with it; the size is the
        ''' length of the loaded bytes.
        ''' </summary>
        Public Sub New(ByVal TDocumentos As FENLEREN.Data.Maestros.Otros.Documentos, ByVal ImageIndex As Integer)
            MyBase.New(TDocumentos.Descripcion)
            Me.Extension = TDocumentos.Ext
            Me.SubItems.Add(Pribeza.IO.File.File.GetFileTypeFromFileName(FileName, "Desconocido"))
            Me.SubItems.Add(TDocumentos.Fecha.ToShortDateString)
            Me.SubItems.Add(SizeToString(TDocumentos.Documento.Length))
            Me.SubItems.Add(TDocumentos.Notas)
            Me.ID = TDocumentos.ID
            Me.ImageIndex = ImageIndex
        End Sub

        ''' <summary>
        ''' Used by the add button before the row is saved, so ID stays unset until the caller
        ''' copies it after Update; notes start empty.
        ''' </summary>
        Public Sub New(ByVal Descripcion As String, ByVal Extension As String, _
                       ByVal Fecha As Date, ByVal FileSize As Long, _
                       ByVal ImageIndex As Integer)
            MyBase.New(Descripcion)
            Me.Extension = Extension
            Me.SubItems.Add(Pribeza.IO.File.File.GetFileTypeFromFileName(Me.FileName, "Desconocido"))
            Me.SubItems.Add(Fecha.ToShortDateString)
            Me.SubItems.Add(SizeToString(FileSize))
            Me.SubItems.Add(String.Empty)
            Me.ImageIndex = ImageIndex
        End Sub

        Public Property Notas() As String
            Get
                Return Me.SubItems(4).Text
            End Get
            Set(ByVal Value As String)
                Me.SubItems(4).Text = Value
            End Set
        End Property

        ''' <summary>
        ''' Round-trips through text: the setter writes a short date and the getter parses it back
        ''' with CDate, so both rely on the same current culture.
        ''' </summary>
        Public Property Fecha() As Date
            Get
                Return CDate(Me.SubItems(2).Text)
            End Get
            Set(ByVal Value As Date)
                Me.SubItems(2).Text = Value.ToShortDateString
            End Set
        End Property

        ''' <summary>
        ''' The title is subitem 0, so changing it also changes FileName.
        ''' </summary>
        Public Property Titulo() As String
            Get
                Return MyBase.Text
            End Get
            Set(ByVal Value As String)
                MyBase.Text = Value
            End Set
        End Property

        ''' <summary>
        ''' Text "informe" with Extension "pdf" gives "informe.pdf"; an empty extension gives
        ''' "informe." with a trailing dot.
        ''' </summary>
        Public ReadOnly Property FileName() As String
            Get
                Return Me.SubItems(0).Text & "." & Me.Extension
            End Get
        End Property

        Public Property ID() As String

        Public Property Extension() As String


    End Class

    ''' <summary>
    ''' Saves every selected document into one chosen folder, starting at the user's documents
    ''' folder. Unlike SaveOne, a failed read, missing row or write error skips only that item. When
    ''' a file already exists, Yes overwrites it, No skips that document and Cancel stops the
    ''' remaining ones.
    ''' </summary>
    Protected Overridable Sub SaveSelected()
        Using FD As New FolderBrowserDialog
            FD.SelectedPath = Environment.GetFolderPath(Environment.SpecialFolder.Personal)
            FD.Description = "Guardar archivos en:"
            FD.ShowNewFolderButton = True
            If FD.ShowDialog() <> DialogResult.OK Then Exit Sub

            For Each DocumentItem As DocumentItem In LstDocumentos.SelectedItems

                If Not TDocumentos.Read(DocumentItem.ID) Then
                    FENLEREN.Windows.Tools.Tools.ShowDbErrorMessage()
                    Continue For
                End If
                If Not TDocumentos.Found OrElse TDocumentos(DataBaseField) <> DataForm.IDTextBox.Text Then
                    MessageBox.Show(String.Format("No se ha encontrado el documento {0}. Quizás lo haya eliminado otro usuario.", DocumentItem.FileName), "No se encuentra el documento.", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Continue For
                End If

                ' The item's file name goes through ClearPath before it is joined to the folder
                ' path.
                Dim FileName As String = IO.Path.Combine(FD.SelectedPath, Pribeza.IO.Path.Path.ClearPath(DocumentItem.FileName))
                If IO.File.Exists(FileName) Then
                    Dim DR As DialogResult = MessageBox.Show(String.Format("El archivo {0} ya existe en la ubicación seleccionada.{1}¿Desea sobreescribirlo?",
                                                                           IO.Path.GetFileName(FileName), ControlChars.CrLf),
                                                             "¿Sobrescribir archivos?", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
                    If DR = DialogResult.Cancel Then
                        Exit Sub
                    ElseIf DR = DialogResult.No Then
                        Continue For
                    End If
                End If


                Try
                    IO.File.WriteAllBytes(FileName, TDocumentos.Documento)
                Catch ex As Exception
                    MessageBox.Show(String.Format("Se ha producido un error al guardar el archivo ""{0}"":", FileName) & vbCrLf & ex.Message, "Error al guardar", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try

            Next
        End Using
    End Sub

    ''' <summary>
    ''' Saves the first selected document through a Save As dialog after rereading and checking it;
    ''' if the row is missing, the list is reloaded and nothing is saved.
    ''' </summary>
    Protected Overridable Sub SaveOne()
        Dim DocumentItem As DocumentItem = DirectCast(LstDocumentos.SelectedItems(0), DocumentItem)
        If Not TDocumentos.Read(DocumentItem.ID) Then
            ShowDbErrorMessage(TDocumentos.ICONN.LastErrorMsg)
            Exit Sub
        End If

        If Not TDocumentos.Found OrElse TDocumentos(DataBaseField) <> DataForm.IDTextBox.Text Then
            MessageBox.Show("No se ha encontrado el documento seleccionado. Quizás lo haya eliminado otro usuario.", "No se encuentra el documento.", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            LoadDocuments()
            Exit Sub
        End If

        Using SFD As New SaveFileDialog

            SFD.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.Personal)
            SFD.Filter = DocumentItem.SubItems(1).Text & "|*." & TDocumentos.Ext & "|Todos los archivos|*.*"
            SFD.Title = "Guardar documento como"
            ' The dialog itself asks before replacing an existing file.
            SFD.OverwritePrompt = True
            SFD.ValidateNames = True
            SFD.DefaultExt = "." & TDocumentos.Ext
            SFD.FileName = TDocumentos.FileName

            If SFD.ShowDialog = DialogResult.OK Then
                Try
                    IO.File.WriteAllBytes(SFD.FileName, TDocumentos.Documento)
                    MessageBox.Show("Documento guardado correctamente.", "Documento guardado", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Catch ex As Exception
                    MessageBox.Show("Se ha producido un error al guardar el archivo:" & vbCrLf & ex.Message, "Error al guardar", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End Try
            End If
        End Using
    End Sub


    ''' <summary>
    ''' Imports virtual files through OutlookDataObject, which provides the file names and a
    ''' parallel array of content streams matched by index. All rows are inserted within one
    ''' transaction, and nothing is committed unless every stream is read and every insert succeeds.
    ''' </summary>
    Protected Overridable Sub UploadFilesFromOutlook(ByVal Data As IDataObject)

        'Usamos nuestra propia herramienta para acceder a los efectos del Drag and Drop
        Dim TransferedData As New Components.OutlookDataObject(Data)
        'Capturamos los nombres de los archivos sobre los que se ha hecho el Drag and Drop
        Dim FileNames As String() = CType(TransferedData.GetData("FileGroupDescriptor"), String())
        Dim FileStreams As IO.MemoryStream() = CType(TransferedData.GetData("FileContents"), IO.MemoryStream())
        Dim Items As New List(Of DocumentItem)
        ' Icons are added only after the commit, so each new item is given the index its icon will
        ' get: with three images already present, two files get 3 and 4, matching the order of the
        ' later Images.Add calls.
        Dim ImageIndex As Integer = IlDocumentos.Images.Count

        'Extraemos y guardamos cada archivo
        Using TS As DbTransaction = TDocumentos.ICONN.NewTransaction
            For Index As Integer = 0 To FileNames.Length - 1

                TDocumentos.Clear()
                If Not String.IsNullOrEmpty(DataBaseKey) Then TDocumentos(DataBaseKey) = DataForm.DB(DataBaseKey)
                TDocumentos(DataBaseField) = Me.DataForm.DB.ID
                TDocumentos.Fecha = Today
                TDocumentos.Descripcion = IO.Path.GetFileNameWithoutExtension(FileNames(Index))
                ' GetExtension keeps the leading dot, and TrimStart removes it: "informe.pdf"
                ' gives ".pdf", which gives "pdf". A name with no extension gives an empty string.
                TDocumentos.Ext = IO.Path.GetExtension(FileNames(Index)).TrimStart("."c)

                Dim finalFileData As Byte()
                Try
                    ' ReDim takes an upper bound, so Length - 1 gives an array of exactly Length
                    ' bytes; an empty stream gives ReDim(-1), an empty array.
                    ReDim finalFileData(CInt(FileStreams(Index).Length - 1))
                    FileStreams(Index).Read(finalFileData, 0, finalFileData.Length)
                    TDocumentos.Documento = finalFileData
                Catch ex As Exception
                    TS.Rollback()
                    MessageBox.Show(String.Format("Se ha producido un error tratando de abrir el archivo desde la fuente externa:{0}{1}", vbCrLf, ex.Message), "Error al abrir documento", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End Try

                ' On failure the method leaves the Using block without committing, so the rows
                ' inserted for earlier files in this batch are not kept.
                If Not TDocumentos.Update(TS) Then
                    ShowDbErrorMessage(TDocumentos.ICONN.LastErrorMsg)
                    Exit Sub
                End If

                Items.Add(New DocumentItem(TDocumentos, ImageIndex))
                ImageIndex += 1
            Next
            TS.Commit()
        End Using

        For Each FileName As String In FileNames
            IlDocumentos.Images.Add(Pribeza.IO.File.File.GetSmallIconFromFilename(FileName))
        Next
        ' Items appear only after the commit, and the last one added becomes the selection.
        LstDocumentos.Items.AddRange(Items.ToArray)

        LstDocumentos.SelectedIndices.Clear()
        LstDocumentos.Items(LstDocumentos.Items.Count - 1).Selected = True
        LstDocumentos.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
        LstDocumentos.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)

    End Sub

    ''' <summary>
    ''' Same transaction and icon-index scheme as UploadFilesFromOutlook, for paths on disk. Returns
    ''' True only when every file was read and inserted and the transaction was committed;
    ''' TsPaste_Click uses this to decide whether to clear the clipboard.
    ''' </summary>
    Protected Overridable Function UploadFilesFromDisk(ByVal RemoveFiles As Boolean, ByVal Files As String()) As Boolean
        Dim Items As New List(Of DocumentItem)
        Dim ImageIndex As Integer = IlDocumentos.Images.Count

        Using TS As DbTransaction = TDocumentos.ICONN.NewTransaction
            For Each FileName As String In Files

                TDocumentos.Clear()
                If Not String.IsNullOrEmpty(DataBaseKey) Then TDocumentos(DataBaseKey) = DataForm.DB(DataBaseKey)
                TDocumentos(DataBaseField) = Me.DataForm.DB.ID
                TDocumentos.Fecha = Today
                TDocumentos.Descripcion = IO.Path.GetFileNameWithoutExtension(FileName)
                TDocumentos.Ext = IO.Path.GetExtension(FileName).TrimStart("."c)

                Try
                    ' A file that cannot be read, for example because it is locked or was deleted
                    ' after the drop, rolls back the whole batch.
                    TDocumentos.Documento = IO.File.ReadAllBytes(FileName)
                Catch ex As Exception
                    TS.Rollback()
                    MessageBox.Show(String.Format("Se ha producido un error tratando de abrir el archivo {0}:{1}{2}", FileName, vbCrLf, ex.Message), "Error al abrir documento", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                End Try

                If Not TDocumentos.Update(TS) Then
                    ShowDbErrorMessage(TDocumentos.ICONN.LastErrorMsg)
                    Return False
                End If

                Items.Add(New DocumentItem(TDocumentos, ImageIndex))
                ImageIndex += 1

            Next

            TS.Commit()
        End Using
        'Solo en el caso de que todo vaya bien, borramos los archivos origen
        For Each FileName As String In Files
            ' Icons are appended in the same order as Files, so they match the indices assigned in
            ' the loop.
            IlDocumentos.Images.Add(Pribeza.IO.File.File.GetSmallIconFromFilename(FileName))
            Try
                ' Source files are deleted only when RemoveFiles is set, and only now that the
                ' rows are committed; a failed deletion is ignored because the document is already
                ' stored.
                If RemoveFiles Then IO.File.Delete(FileName)
            Catch ex As Exception
                ''Desconozco si pasara alguna vez, pero si quieres que falle si se produce una excepción cambia el try por
                ''un throw.
            End Try
        Next

        LstDocumentos.Items.AddRange(Items.ToArray)
        LstDocumentos.SelectedIndices.Clear()
        LstDocumentos.Items(LstDocumentos.Items.Count - 1).Selected = True
        LstDocumentos.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
        LstDocumentos.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
        Return True
    End Function

    ''' <summary>
    ''' Formats a byte count for the size column. Each step divides by 1024 but switches unit at
    ''' 1000, so 1000 to 1023 bytes show as a Kb value below one: 1000 gives "0.98 Kb". Further
    ''' examples: 999 gives "999 Bytes", 1536 gives "1.50 Kb", and 5242880 gives "5.00 Mb".
    ''' FormatNumber keeps two decimals, a leading zero and digit grouping, with separators from the
    ''' current culture, and 1000 Mb or more is shown in Gb.
    ''' </summary>
    Protected Shared Function SizeToString(ByVal Size As Long) As String
        If Size < 1000 Then
            Return Size.ToString & " Bytes"
        End If

        Dim NewSize As Double = Size / 1024
        If NewSize < 1000 Then
            Return FormatNumber(NewSize, 2, TriState.True, TriState.False, TriState.True) & " Kb"
        End If

        NewSize = NewSize / 1024
        If NewSize < 1000 Then
            Return FormatNumber(NewSize, 2, TriState.True, TriState.False, TriState.True) & " Mb"
        Else
            NewSize = NewSize / 1024
            Return FormatNumber(NewSize, 2, TriState.True, TriState.False, TriState.True) & " Gb"
        End If

    End Function
End Class
End Namespace
