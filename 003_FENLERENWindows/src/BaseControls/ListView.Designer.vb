Namespace BaseControls
Public Class ListView
    Inherits Pribeza.WinForms.ListView

    Public Sub New()

        MyBase.ContextMenuStrip = New ContextMenuStrip() '_Clipboard Copy
        MyBase.ContextMenuStrip.Items.Add("Exportar datos", Nothing, AddressOf ExportClick)

    End Sub

    Private Item As ToolStripMenuItem
    Private UserMenu As ContextMenuStrip

    Protected Overrides Sub OnContextMenuStripChanged(e As System.EventArgs)
        If Item IsNot Nothing Then
            Dim PA = Item.GetCurrentParent
            If PA IsNot Nothing AndAlso Not PA.IsDisposed AndAlso PA.Items.Contains(Item) Then
                Dim Idx = PA.Items.IndexOf(Item)
                PA.Items.RemoveAt(Idx)
                PA.Items.RemoveAt(Idx - 1)
                Item.Dispose()
                Item = Nothing
            End If
        End If
        If UserMenu IsNot Nothing Then
            AddHandler MyBase.ContextMenuStrip.Opening, AddressOf ContextMenuOpening
        End If
        MyBase.OnContextMenuStripChanged(e)

    End Sub

    Private Sub ContextMenuOpening(sender As Object, e As System.ComponentModel.CancelEventArgs)
        If Me.View = System.Windows.Forms.View.Details AndAlso Item Is Nothing Then
            Item = New ToolStripMenuItem("Exportar datos", Nothing, AddressOf ExportClick)
            Me.ContextMenuStrip.Items.Add("-")
            Me.ContextMenuStrip.Items.Add(Item)
        End If

    End Sub

    Private Sub ExportClick(sender As Object, e As EventArgs)
        Using Dlg As New DlgCopyListContent
            If Dlg.ShowDialog() = DialogResult.Cancel Then Exit Sub
            If Dlg.RbClipBoard.Checked Then
                ' Copiar al portapapeles
                Try
                    Me.CopyToClipBoard(Dlg.RbIncludeHeaders.Checked, CType(IIf(Dlg.RbAll.Checked, 1, 0), Pribeza.WinForms.RowSelectionMode), CType(IIf(Dlg.RbCSV.Checked, 1, 0), Pribeza.WinForms.ListViewCopyMode))
                    Exit Sub
                Catch ex As Exception
                    MessageBox.Show("Imposible acceder al portapapeles. Inténtelo más tarde." & vbNewLine & ex.Message, "Portapapeles no disponible", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End Try
            End If
            Dim Out = Me.DumpToText(Dlg.RbIncludeHeaders.Checked, CType(IIf(Dlg.RbAll.Checked, 1, 0), Pribeza.WinForms.RowSelectionMode), CType(IIf(Dlg.RbCSV.Checked, 1, 0), Pribeza.WinForms.ListViewCopyMode))
            If String.IsNullOrEmpty(Out) Then
                MessageBox.Show("No hay datos que exportar", "No hay datos", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            Using D As New SaveFileDialog
                D.Title = "Exportar datos de lista"
                D.CheckPathExists = True
                D.InitialDirectory = Config.Config.PathExportacionListViews
                D.OverwritePrompt = True
                D.ValidateNames = True
                If Dlg.RbCSV.Checked Then
                    D.Filter = "Archivo de intercambio de datos CSV|*.csv|Todos los archivos|*.*"
                Else
                    D.Filter = "Archivo de texto plano TXT|*.txt|Todos los archivos|*.*"
                End If
                If D.ShowDialog = DialogResult.Cancel Then Exit Sub
                Config.Config.PathExportacionListViews = IO.Path.GetDirectoryName(D.FileName)
                Try
                    System.IO.File.WriteAllText(D.FileName, Out)
                Catch ex As Exception
                    MessageBox.Show("Imposible exportar los datos en la ubicación seleccionada:" & vbCrLf & ex.Message, "No se puede escribir a disco", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End Try

            End Using
        End Using

    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, keyData As System.Windows.Forms.Keys) As Boolean
        Dim evento As New PreviewKeyDownEventArgs(keyData)
        If evento.KeyCode = Keys.C AndAlso evento.Control Then
            ExportClick(Nothing, EventArgs.Empty)
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)

    End Function

    Public Overrides Property ContextMenuStrip As ContextMenuStrip
        Get
            Return Me.UserMenu
        End Get
        Set(value As ContextMenuStrip)
            Me.UserMenu = value
            MyBase.ContextMenuStrip = value
        End Set
    End Property

End Class

End Namespace
