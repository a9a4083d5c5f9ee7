' Extends the library grid so that at run time it takes its row styles, text colour and font from
' ColorTheme, and in the designer it uses fixed colours. At run time it also gets a shortcut menu
' with one item that exports the grid contents. While ThemeEnabled is True, the BackColor,
' ForeColor and Font setters discard what they receive, so the values set in the constructor stay
' in place. ExportClick asks the user for a format and a destination, then either copies the text
' to the clipboard or writes it to a file whose folder is remembered in Config. The constructor's
' theme subscription is undone in Dispose.
Imports System.ComponentModel
Imports FENLEREN.Windows.Config

Namespace BaseControls
''' <summary>
''' Esta clase está preparada para ser utilizada de modo tal que permita copiar al portapapeles cierta información contenada en el control
''' </summary>
''' <remarks></remarks>
Public Class DataGridView
    Inherits Pribeza.WinForms.DGV

    Public Sub New()
        ' The designer runs this constructor too; there the theme is not read, fixed Khaki and
        ' window colours are used, and no theme handler or export menu is attached.
        If LicenseManager.UsageMode = LicenseUsageMode.Designtime Then
            RowsEditingCellStyle = New DGVCellStyle(Me, SystemColors.Window, Color.Khaki, SystemColors.ControlText, Nothing, Pribeza.WinForms.DGVContentAlignment.Left, Pribeza.WinForms.DGVCellStyle.BorderStyles.Bottom)
            AlternatingRowsDefaultCellStyle = New DGVCellStyle(Me, SystemColors.Window, Color.Khaki, SystemColors.ControlText, Nothing, Pribeza.WinForms.DGVContentAlignment.Left, Pribeza.WinForms.DGVCellStyle.BorderStyles.Default)
            DefaultCellStyle = New DGVCellStyle(Me, SystemColors.Window, Color.Khaki, SystemColors.ControlText, Nothing, Pribeza.WinForms.DGVContentAlignment.Left, Pribeza.WinForms.DGVCellStyle.BorderStyles.Default)
            ' Assigns through MyBase because the overridden setters ignore values while
            ' ThemeEnabled is True, which it already is here since the property initializer runs
            ' before this constructor body.
            MyBase.ForeColor = DefaultForeColor
            MyBase.Font = DefaultFont
        Else
            RowsEditingCellStyle = New DGVCellStyle(Me, ColorTheme.EditingRowBackColor, Color.Empty, Color.Empty, Nothing, Pribeza.WinForms.DGVContentAlignment.Left, ColorTheme.EditingRowBorderStyle)
            AlternatingRowsDefaultCellStyle = New DGVCellStyle(Me, ColorTheme.AlternateRowBackColor, Color.Empty, Color.Empty, Nothing, Pribeza.WinForms.DGVContentAlignment.Left, Pribeza.WinForms.DGVCellStyle.BorderStyles.Default)
            DefaultCellStyle = New DGVCellStyle(Me, ColorTheme.RegularRowBackColor, ColorTheme.ReadOnlyBackColor, ColorTheme.TextBoxForeColor, Nothing, Pribeza.WinForms.DGVContentAlignment.Left, Pribeza.WinForms.DGVCellStyle.BorderStyles.Default)
            MyBase.ForeColor = ColorTheme.TextBoxForeColor
            MyBase.Font = ColorTheme.TextBoxFont
            AddHandler ColorTheme.PropertyChanged, AddressOf Me.PropertyChanged

            ' The menu is set on the base property directly, so UserMenu stays Nothing and the
            ' ContextMenuStrip getter returns Nothing even though the export menu is shown.
            MyBase.ContextMenuStrip = New ContextMenuStrip  '_Clipboard Copy
            MyBase.ContextMenuStrip.Items.Add("Exportar datos", Nothing, AddressOf ExportClick)
        End If

    End Sub

    <Description("Indica si se aplica el tema seleccionado por el usuario al control"), Category("Apariencia"), DefaultValue(True)> _
    Public Property ThemeEnabled As Boolean = True

    ''' <summary>
    ''' While ThemeEnabled is True an assigned colour is dropped rather than stored, so turning the
    ''' theme off later does not bring it back.
    ''' </summary>
    Public Overrides Property BackColor As Color
        Get
            Return MyBase.BackColor
        End Get
        Set(value As Color)
            If Not ThemeEnabled Then MyBase.BackColor = value
        End Set
    End Property

    Public Overrides Property ForeColor As Color
        Get
            Return MyBase.ForeColor
        End Get
        Set(value As Color)
            If Not ThemeEnabled Then MyBase.ForeColor = value
        End Set
    End Property
    Public Overrides Property Font As Font
        Get
            Return MyBase.Font
        End Get
        Set(value As Font)
            If Not ThemeEnabled Then MyBase.Font = value
        End Set
    End Property

    ''' <summary>
    ''' Assigning a menu replaces, in the base control, the export menu built in the constructor;
    ''' reading returns only what was assigned here, never that export menu.
    ''' </summary>
    Public Overrides Property ContextMenuStrip As ContextMenuStrip
        Get
            Return Me.UserMenu
        End Get
        Set(value As ContextMenuStrip)
            Me.UserMenu = value
            MyBase.ContextMenuStrip = value
        End Set
    End Property

    Private Item As ToolStripMenuItem
    Private UserMenu As ContextMenuStrip

    ''' <summary>
    ''' Handler for the export menu item. The clipboard branch always ends the method, whether the
    ''' copy succeeds or fails, so the file branch runs only when the clipboard option is not
    ''' checked.
    ''' </summary>
    Public Sub ExportClick(sender As Object, e As EventArgs)
        Using Dlg As New DlgCopyListContent
            Dlg.GbContenido.Enabled = False
            If Dlg.ShowDialog() = DialogResult.Cancel Then Exit Sub
            If Dlg.RbClipBoard.Checked Then
                ' Copiar al portapapeles
                Try
                    ' CSV checked maps to copy mode CSV, otherwise Excel.
                    Me.CopyToClipBoard(Dlg.RbIncludeHeaders.Checked, CType(IIf(Dlg.RbCSV.Checked, Pribeza.WinForms.ListViewCopyMode.CSV, Pribeza.WinForms.ListViewCopyMode.Excel), Pribeza.WinForms.ListViewCopyMode))
                    Exit Sub
                Catch ex As Exception
                    MessageBox.Show("Imposible acceder al portapapeles. Inténtelo más tarde." & vbNewLine & ex.Message, "Portapapeles no disponible", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End Try
            End If
            ' Headers and format come from the dialog; a null or empty result counts as nothing to
            ' export, and then no file dialog is shown.
            Dim Out = Me.DumpToText(Dlg.RbIncludeHeaders.Checked, CType(IIf(Dlg.RbCSV.Checked, Pribeza.WinForms.ListViewCopyMode.CSV, Pribeza.WinForms.ListViewCopyMode.Excel), Pribeza.WinForms.ListViewCopyMode))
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
                ' The file filter follows the chosen format: CSV offers .csv, the other choice
                ' offers .txt, and both also allow any file.
                If Dlg.RbCSV.Checked Then
                    D.Filter = "Archivo de intercambio de datos CSV|*.csv|Todos los archivos|*.*"
                Else
                    D.Filter = "Archivo de texto plano TXT|*.txt|Todos los archivos|*.*"
                End If
                If D.ShowDialog = DialogResult.Cancel Then Exit Sub
                ' The folder is stored before writing, so it is remembered even if the write below
                ' fails.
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

    Private Sub PropertyChanged(ByVal sender As Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs)
        If ThemeEnabled Then
            Select Case e.PropertyName
                Case "TextBoxBackColor"
            End Select
        End If
    End Sub

    Protected Overrides Sub Dispose(disposing As Boolean)
        ' Detaches from ColorTheme so the theme no longer holds a delegate to this disposed
        ' control; at design time nothing was attached, and RemoveHandler then has no effect.
        If disposing Then RemoveHandler ColorTheme.PropertyChanged, AddressOf Me.PropertyChanged
        MyBase.Dispose(disposing)
    End Sub

End Class
End Namespace
