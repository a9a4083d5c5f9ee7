' Wraps an inner rich edit box, RtBox, in a user control whose toolbar and menus edit the current
' selection, and exposes its content to a data form through IDbControl. Toolbar and menu handlers
' write fonts, colours, alignment, indentation and bullets onto RtBox. RtBox_SelectionChanged
' copies the selection's state back into the toolbar with UpdatingFont raised, so the font
' handlers that call UpdateFont do not write that state straight back. Reading and setting
' bullets, and laying out printed pages, go through Win32 messages sent to RtBox's handle, with
' printing driven by PrintDocument events that share the _checkPrint position. DataBaseValue moves
' the content as RTF, and text changes mark a hosting DataForm as modified when a field is bound
' and the control is not in design mode.
Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports System.Runtime.InteropServices
Imports System.Runtime.InteropServices.Marshal
Imports Pribeza.Data
Imports Pribeza.Licensing
Imports Pribeza.NativeMethods.NativeMethods

Namespace WinForms
''' <summary>
''' Most appearance and content properties forward to RtBox rather than to the user control itself,
''' so setting them here changes the editing surface; a group of container members near the end are
''' hidden from designers and return fixed values.
''' </summary>
Public Class RichTextBox
    Implements IDbControl

    ''' <summary>
    ''' Builds the child controls, lists the installed fonts and then brings the toolbar into line
    ''' with the empty editor before any event has fired.
    ''' </summary>
    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        Pribeza.Licensing.Licensing.VerifyActivation()

        ' Every installed family name is listed, and UpdateFont later builds a FontFamily from
        ' whatever name the combo holds.
        For Each ff As FontFamily In FontFamily.Families
            CmbFont.Items.Add(ff.Name)
        Next ff
        ' Called directly with EventArgs.Empty so the paste button already reflects whatever the
        ' clipboard holds when the control is created.
        ClipboardMonitor_ClipboardChanged(ClipboardMonitor, EventArgs.Empty)
        ' The same direct call for the selection makes the font combos, style buttons, alignment,
        ' copy and cut buttons and zoom label show the editor's starting state.
        RtBox_SelectionChanged(RtBox, EventArgs.Empty)

        ' Keeps the container itself out of the tab order.
        TabStop = False

    End Sub

#Region " Propiedades Personalizadas "
    'Se hereda la forma de colorear texto para dar al usuario una misma forma de trabajar con todos los controles del programa.
    <Description("Establece el color utilizado para mostrar texto en el control")>
    <Category("Apariencia")>
    Public Overrides Property ForeColor() As System.Drawing.Color
        Get
            ' Reads and writes the inner editor's colour, so the value follows RtBox and not the
            ' user control's own ForeColor.
            Return RtBox.ForeColor
        End Get
        Set(ByVal value As System.Drawing.Color)
            RtBox.ForeColor = value
        End Set
    End Property

    'La propiedad font también se hereda para establecer el tipo de inforamción con la que trabajamos en la base de datos,
    'Esta propiedad será la que se utilice para dar formato al RichTextBox
    <Description("Establece el tipo de fuente utilizado para mostrar texto en el control")>
    <Category("Apariencia")>
    Public Overrides Property Font() As Font
        Get
            Return RtBox.Font
        End Get
        Set(ByVal value As Font)
            RtBox.Font = value
        End Set
    End Property

    'Estas propiedades de la .NET Class libray son Shared, por lo tanto no se pueden sobreescribir.
    'Se deben exponer de otra manera cuando se quiere utilizar alguna de estas propiedaes en un control Derivado.

    Public Shared Shadows ReadOnly Property DefaultForeColor() As System.Drawing.Color
        Get
            ' Each of the three shared defaults passes straight through to Control's shared value,
            ' so reading it through this type gives the same result as reading it through Control.
            Return Control.DefaultForeColor
        End Get
    End Property

    Public Shared Shadows ReadOnly Property DefaultFont() As Font
        Get
            Return Control.DefaultFont
        End Get
    End Property

    Public Shared Shadows ReadOnly Property DefaultBackColor() As Color
        Get
            Return Control.DefaultBackColor
        End Get
    End Property

    'La propiedad ContextMenuStrip tambié se expone para poder definir las opciones disponibles en el
    'menú contextual (El que se muestra cuando se hace clic derecho)
    <Description("Establece el ContextMenuStrip utilizado para mostrar un menú cuando se pulsa con el botón derecho del ratón")>
    <DefaultValue("Nothing")>
    <Category("Comportamiento")>
    Public Overrides Property ContextMenuStrip() As ContextMenuStrip
        Get
            ' The menu is attached to RtBox, so a right click on the editing surface is what shows
            ' it.
            Return RtBox.ContextMenuStrip
        End Get
        Set(ByVal value As ContextMenuStrip)
            RtBox.ContextMenuStrip = value
        End Set
    End Property

    <Description("Establece el menú contextual para el control RTF")>
    <DefaultValue("Nothing")>
    <Category("Comportamiento")>
    Public Overrides Property ContextMenu() As ContextMenu
        Get
            ' As with ContextMenuStrip, the old-style menu lives on the inner editor rather than
            ' on the container.
            Return RtBox.ContextMenu
        End Get
        Set(ByVal value As ContextMenu)
            RtBox.ContextMenu = value
        End Set
    End Property

    <Description("Establece el color de fondo utiilzado en el editor RTF")>
    <DefaultValue(GetType(Color), "Window")>
    <Category("Apariencia")>
    Public Overrides Property BackColor() As Color
        Get
            ' The editor's background is what changes; the container's own BackColor is never set
            ' here.
            Return RtBox.BackColor
        End Get
        Set(ByVal value As Color)
            RtBox.BackColor = value
        End Set
    End Property

    'Text es una propiedad de la clase Control, 
    'La propiedad text aquí se expone para indicar que sólo en caso de ser 
    'necesario se extraiga la información Rich_Text que contiene el control
    'Esto se logra mediante la propiedad complementaria RTF.
    <Description("Indica el texto mostrado por el control en formato plano. Para modificar el texto con formato enriquecido utilice la propiedad RTF.")>
    <Editor(GetType(MultilineStringEditor), GetType(System.Drawing.Design.UITypeEditor))>
    <DefaultValue("")>
    <Category("Apariencia")>
    <Browsable(True)>
    <EditorBrowsable(EditorBrowsableState.Always)>
    Public Overrides Property Text() As String
        Get
            ' Guards against RtBox not existing yet: the getter then returns an empty string and
            ' the setter does nothing.
            Return If(RtBox Is Nothing, "", RtBox.Text)
        End Get
        Set(ByVal value As String)
            If RtBox IsNot Nothing Then RtBox.Text = value
        End Set
    End Property
    'Propiedad que permite mostrar texto enriquecido en la base de datos,
    <Description("Establece el texto enriquecido para la información que muestra el control. Si desea editar el texto plano utilice la propiedad Text.")>
    <Editor(GetType(MultilineStringEditor), GetType(System.Drawing.Design.UITypeEditor))>
    <DefaultValue("")>
    <Category("Apariencia")>
    Public Property RTF() As String
        Get
            ' Gets and sets the full RTF markup, formatting included, while Text gives only the
            ' plain characters; ToolSave, ToolOpen and DataBaseValue all go through this property.
            Return RtBox.Rtf
        End Get
        Set(ByVal value As String)
            RtBox.Rtf = value
        End Set
    End Property

    <Description("Establece si se debe mostrar el botón para agregar archivos adjuntos")>
    <DefaultValue(True)>
    <Category("Comportamiento")>
    Public Property ShowAddObjectButton() As Boolean
        Get
            ' The button's visibility is the stored value itself, with no separate field behind
            ' it.
            Return ToolAddObject.Visible
        End Get
        Set(ByVal value As Boolean)
            ToolAddObject.Visible = value
        End Set
    End Property

    ''' <summary>
    ''' Used as the custom colour palette of both colour dialogs; starts as an empty array.
    ''' </summary>
    Private ColoresPropios() As Int32 = New Int32() {}
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
    <Description("Matriz de integers que define los colores personalizados definidos por el usuario")>
    <Category("Comportamiento")>
    <DefaultValue(GetType(Int32()), "{}")>
    Public Property CustomColors() As Int32()
        Get
            ' The getter hands out the field's own array reference and the setter keeps the
            ' caller's reference, without copying either.
            Return ColoresPropios
        End Get
        Set(ByVal value As Int32())
            ColoresPropios = value
        End Set
    End Property

    <Browsable(False)>
    <DefaultValue(False)>
    Public Property Modified As Boolean
        Get
            ' Reflects RtBox's own modified flag, which is separate from the DataForm flag set in
            ' RtBox_TextChanged.
            Return RtBox.Modified
        End Get
        Set(ByVal value As Boolean)
            RtBox.Modified = value
        End Set
    End Property

#End Region

#Region " Manejo de Eventos "

#Region " Menús generales "

#Region " infromación de contexto Frame "

#Region " Cuadros de Información de Contexto "

    Private Sub MnuRomanLower_Click(sender As Object, e As EventArgs) Handles MnuRomanLower.Click
        ' Roman numbering goes through the same UpdateBullet path as the other list styles, using
        ' the last two BulletStyle values.
        UpdateBullet(BulletStyle.LowerRoman)
    End Sub

    Private Sub MnuRomanUpper_Click(sender As Object, e As EventArgs) Handles MnuRomanUpper.Click
        UpdateBullet(BulletStyle.UpperRoman)
    End Sub

#End Region

    Private Sub ToolPrint_Click(sender As Object, e As EventArgs) Handles ToolPrint.Click
        ' Print starts the job, and PrintDocument's BeginPrint, PrintPage and EndPrint handlers
        ' further down do the actual page layout.
        Using ThisPrintDialog As New PrintDialog()
            ThisPrintDialog.Document = PrintDocument

            If ThisPrintDialog.ShowDialog() = DialogResult.OK Then
                PrintDocument.Print()
            End If
        End Using
    End Sub

    'Aumentar el zoom actual del documento
    Private Sub ToolZoomIn_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolZoomIn.Click
        ' Zoom moves in steps of 0.1, and zooming in always re-enables zooming out; from a factor
        ' of 1.0 one click gives 1.1.
        If RtBox.ZoomFactor <= 60 Then
            RtBox.ZoomFactor += 0.1
            ToolZoomOut.Enabled = True
            ToolZoomIn.Enabled = RtBox.ZoomFactor <= 60
            ' CInt rounds the percentage, so a factor of 1.1 stored as a Single still shows as
            ' 110%.
            LblZoom.Text = CInt(RtBox.ZoomFactor * 100).ToString & "%"
        End If
    End Sub

    'Reducir el zoom actual en el documento 
    Private Sub ToolZoomOut_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolZoomOut.Click
        ' Mirror of zooming in: a factor of 0.3 drops to 0.2, after which the 0.26 test fails and
        ' the zoom-out button is disabled.
        If RtBox.ZoomFactor >= 0.26 Then
            RtBox.ZoomFactor -= 0.1
            ToolZoomIn.Enabled = True
            ToolZoomOut.Enabled = RtBox.ZoomFactor >= 0.26
            LblZoom.Text = CInt(RtBox.ZoomFactor * 100).ToString & "%"
        End If
    End Sub

    'Icono que muestra el diálogo para cambiar el color de fuente
    Private Sub ToolForeColor_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolForeColor.Click
        ' The dialog opens on the selection's current colour and shares ColoresPropios as its
        ' custom palette; Cancel leaves the selection unchanged.
        Dim ThisColorDialog As New ColorDialog() With {
            .AllowFullOpen = True,
            .AnyColor = True,
            .Color = RtBox.SelectionColor,
            .CustomColors = ColoresPropios
        }
        If ThisColorDialog.ShowDialog() = DialogResult.OK Then
            RtBox.SelectionColor = ThisColorDialog.Color
        End If
        ThisColorDialog.Dispose()
    End Sub

    'Icono que muestra el diálogo para cambiar el color de fondo de la fuente
    Private Sub ToolBackColor_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolBackColor.Click
        ' Same flow as the text colour dialog, applied to the selection's highlight colour.
        Dim ThisColorDialog As New ColorDialog() With {
            .AllowFullOpen = True,
            .AnyColor = True,
            .Color = RtBox.SelectionBackColor,
            .CustomColors = ColoresPropios
        }
        If ThisColorDialog.ShowDialog() = DialogResult.OK Then
            RtBox.SelectionBackColor = ThisColorDialog.Color
        End If
        ThisColorDialog.Dispose()
    End Sub

#End Region

#Region " Menú Viñetas "

    Private Sub MnuBulletNormal_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MnuBulletNormal.Click
        UpdateBullet(BulletStyle.Single)
    End Sub

    Private Sub MnuBulletNumeric_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MnuBulletNumeric.Click
        UpdateBullet(BulletStyle.Numeric)
    End Sub

    Private Sub MnuBulletLower_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MnuBulletLower.Click
        UpdateBullet(BulletStyle.LowerAlphabetic)
    End Sub

    Private Sub MnuBulletUpper_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MnuBulletUpper.Click
        UpdateBullet(BulletStyle.UpperAlphabetic)
    End Sub

    Private Sub MnuRemoveBullet_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MnuRemoveBullet.Click
        UpdateBullet(BulletStyle.NoBullet)
    End Sub

    Private Sub ToolIndent_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolIndent.Click
        ' Each click indents the selected paragraphs by 30 more pixels.
        RtBox.SelectionIndent += 30
    End Sub

    Private Sub ToolOutdent_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolOutdent.Click
        ' Outdenting never goes below zero: an indent of 45 becomes 15, and an indent of 20
        ' becomes 0 rather than -10.
        If RtBox.SelectionIndent >= 30 Then
            RtBox.SelectionIndent -= 30
        Else
            RtBox.SelectionIndent = 0
        End If
    End Sub

#Region " Menús Alinear Izquierda "

    Private Sub ToolAlignLeft_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolAlignLeft.Click
        ' The three alignment buttons act as a radio group, so exactly one is checked after a
        ' click, and RtBox_SelectionChanged resyncs them when the caret moves.
        ToolAlignLeft.Checked = True
        ToolAlignCenter.Checked = False
        ToolAlignRight.Checked = False
        RtBox.SelectionAlignment = HorizontalAlignment.Left
    End Sub

    Private Sub ToolAlignCenter_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolAlignCenter.Click
        ToolAlignLeft.Checked = False
        ToolAlignCenter.Checked = True
        ToolAlignRight.Checked = False
        RtBox.SelectionAlignment = HorizontalAlignment.Center
    End Sub

    Private Sub ToolAlignRight_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolAlignRight.Click
        ToolAlignLeft.Checked = False
        ToolAlignCenter.Checked = False
        ToolAlignRight.Checked = True
        RtBox.SelectionAlignment = HorizontalAlignment.Right
    End Sub

#End Region

    Private Sub ToolBulletList_DropDownOpening(ByVal sender As Object, ByVal e As EventArgs) Handles ToolBulletList.DropDownOpening
        ' Reads the paragraph format at the caret so the bullet menu shows a check beside the
        ' current list style as it opens.
        Dim ThisParaFormat As New PARAFORMAT
        ' el tamaño de la estructura.
        ThisParaFormat.cbSize = SizeOf(ThisParaFormat)

        ' EM_GETPARAFORMAT
        SendMessage(New HandleRef(RtBox, RtBox.Handle), 1085, 0, ThisParaFormat)

        ' wNumbering is compared directly with BulletStyle, whose values are the numbering codes
        ' the control reports, so a plain bulleted paragraph checks MnuBulletNormal.
        MnuRemoveBullet.Checked = ThisParaFormat.wNumbering = BulletStyle.NoBullet
        MnuBulletNormal.Checked = ThisParaFormat.wNumbering = BulletStyle.Single
        MnuBulletNumeric.Checked = ThisParaFormat.wNumbering = BulletStyle.Numeric
        MnuBulletLower.Checked = ThisParaFormat.wNumbering = BulletStyle.LowerAlphabetic
        MnuBulletUpper.Checked = ThisParaFormat.wNumbering = BulletStyle.UpperAlphabetic
    End Sub

#End Region

#Region " Menú Edición "

    Private Sub ToolPaste_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolPaste.Click
        ' Walks the clipboard's formats in the order they are listed and pastes with the first one
        ' RtBox accepts; a format that throws while being looked up or tested is skipped.
        For Each format As String In Clipboard.GetDataObject().GetFormats()
            Try
                Dim dataFormat As DataFormats.Format = DataFormats.GetFormat(format)
                If RtBox.CanPaste(dataFormat) Then
                    RtBox.Paste(dataFormat)
                    Exit For
                End If
            Catch ex As Exception
            End Try
        Next format
    End Sub

    Private Sub ToolCut_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolCut.Click
        RtBox.Cut()
    End Sub

    Private Sub ToolCopy_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolCopy.Click
        RtBox.Copy()
    End Sub

    Private Sub ToolRedo_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolRedo.Click
        RtBox.Redo()
    End Sub

    Private Sub ToolUndo_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolUndo.Click
        RtBox.Undo()
    End Sub

    ''' <summary>
    ''' Inserts a picture by placing it on the clipboard, pasting, and then putting back what the
    ''' clipboard held before.
    ''' </summary>
    Private Sub ToolAddImage_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolAddImage.Click
        Using ThisOpenFileDialog As New OpenFileDialog() With {
            .CheckFileExists = True,
            .CheckPathExists = True,
            .Multiselect = False,
            .Title = "Seleccione un Archivo de Imágen",
            .Filter = "Todos los archivos de imágen|" & "*.png;*.jpg;*.jpeg;*.bmp;*.gif|" & "Todos los archivos|*.*"
        }
            If ThisOpenFileDialog.ShowDialog() = DialogResult.OK Then
                Try
                    ' A file that cannot be read as a bitmap raises ArgumentException, which is
                    ' shown as a message instead of propagating.
                    Using ImagenSeleccionada As New Bitmap(ThisOpenFileDialog.FileName)
                        ' The previous clipboard contents are captured first so the user's
                        ' clipboard is restored once the paste is done.
                        Dim ContenidoPortapapeles As IDataObject = Clipboard.GetDataObject()
                        Clipboard.SetDataObject(ImagenSeleccionada)
                        RtBox.Paste()
                        Clipboard.SetDataObject(ContenidoPortapapeles)
                    End Using
                Catch ex As ArgumentException
                    MessageBox.Show("No se ha podido abrir el archivo seleccionado", "Error de lectura", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                End Try
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Embeds any chosen file by putting it on the clipboard as a file drop list and pasting;
    ''' ShowAddObjectButton decides whether this button is visible at all.
    ''' </summary>
    Private Sub ToolAddObject_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolAddObject.Click
        Using ThisOpenFileDialog As New OpenFileDialog() With {
            .CheckFileExists = True,
            .CheckPathExists = True,
            .Multiselect = False,
            .Title = "Seleccione un Archivo para incrustar",
            .Filter = "Todos los archivos|*.*"
        }
            If ThisOpenFileDialog.ShowDialog() = DialogResult.OK Then
                Dim FilesSeleccionados As New System.Collections.Specialized.StringCollection From {
                    ThisOpenFileDialog.FileName
                }
                ' Captured before the drop list replaces it, and set back after the paste.
                Dim ContenidoPortapapeles As IDataObject = Clipboard.GetDataObject()
                ' Going on as a drop list means RtBox.Paste receives a file rather than the path
                ' as text.
                My.Computer.Clipboard.SetFileDropList(FilesSeleccionados)
                RtBox.Paste()
                Clipboard.SetDataObject(ContenidoPortapapeles)
            End If
        End Using
    End Sub

#End Region

#End Region

#Region " Control RichEditBox Base "
    ''' <summary>
    ''' Scales PrintPageEventArgs bounds, which are in hundredths of an inch, to twips at 1440 per
    ''' inch, so a 100-unit margin becomes 1440 twips.
    ''' </summary>
    Private Const anInch As Double = 14.4
    ''' <summary>
    ''' Character position where the next page starts printing; reset by BeginPrint and advanced by
    ''' each PrintPage.
    ''' </summary>
    Private _checkPrint As Integer
    Private Sub ToolSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolSave.Click
        Using ThisSaveFileDialog As New SaveFileDialog() With {
            .Title = "Guardar como",
            .InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.Personal),
            .Filter = "Archivos de texto enriquecido|*.rtf|" & "Todos los archivos|*.*",
            .OverwritePrompt = True
        }
            If ThisSaveFileDialog.ShowDialog() = DialogResult.OK Then
                Try
                    ' Writes the RTF markup as text; any failure, such as a path that cannot be
                    ' written, is shown as a message and the editor is left untouched.
                    System.IO.File.WriteAllText(ThisSaveFileDialog.FileName, RTF)
                Catch ex As Exception
                    MessageBox.Show("No se ha podido guardar el archivo seleccionado", "Error de lectura", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                End Try
            End If
        End Using
    End Sub

    Private Sub ToolOpen_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolOpen.Click
        Using ThisOpenFileDialog As New OpenFileDialog() With {
            .Title = "Abrir documento",
            .InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.Personal),
            .Filter = "Archivos de texto enriquecido|*.rtf|" & "Todos los archivos|*.*",
            .CheckFileExists = True,
            .Multiselect = False,
            .ValidateNames = True
        }
            If ThisOpenFileDialog.ShowDialog() = DialogResult.OK Then
                Try
                    ' Assigning through RTF means the file must hold RTF markup; if the read or
                    ' the setter throws, the message is shown and the current content stays.
                    RTF = System.IO.File.ReadAllText(ThisOpenFileDialog.FileName)
                Catch ex As Exception
                    MessageBox.Show("No se ha podido abrir el archivo seleccionado", "Error de lectura", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                End Try
            End If
        End Using
    End Sub

    ' Como se manejan los cambios al portapapeles.
    Private Sub ClipboardMonitor_ClipboardChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ClipboardMonitor.ClipboardChanged
        ' Runs on each clipboard change and once from the constructor; the paste button is enabled
        ' as soon as one format is pasteable, and disabled when none is or the clipboard cannot be
        ' read.
        Try
            Dim formats() As String = Clipboard.GetDataObject().GetFormats()
            For Each format As String In formats
                If RtBox.CanPaste(DataFormats.GetFormat(format)) Then
                    ToolPaste.Enabled = True
                    Exit Sub
                End If
            Next
        Catch ex As Exception

        End Try
        ToolPaste.Enabled = False
    End Sub

    ' Como se actualizan los controles ante un cambio de selección del texto actual.
    Private UpdatingFont As Boolean = False

    Private Sub RtBox_SelectionChanged(ByVal sender As Object, ByVal e As EventArgs) Handles RtBox.SelectionChanged
        ' Raised while the toolbar is refreshed, so the CheckedChanged and combo handlers, which
        ' all call UpdateFont, do not reapply the selection's font while it is being read.
        UpdatingFont = True

        ' SelectionFont is Nothing when the selection mixes fonts, and the font controls then keep
        ' their previous values.
        If RtBox.SelectionFont IsNot Nothing Then
            ' Como se identifica la fuente que se está utilizando

            CmbFont.Text = RtBox.SelectionFont.Name
            CmbFontSize.Text = RtBox.SelectionFont.Size.ToString()
            ToolNegrita.Checked = RtBox.SelectionFont.Bold
            ToolCursiva.Checked = RtBox.SelectionFont.Italic
            ToolSubrayado.Checked = RtBox.SelectionFont.Underline
        End If

        ' Identificación del tipo de alineación.
        ToolAlignLeft.Checked = RtBox.SelectionAlignment = HorizontalAlignment.Left
        ToolAlignCenter.Checked = RtBox.SelectionAlignment = HorizontalAlignment.Center
        ToolAlignRight.Checked = RtBox.SelectionAlignment = HorizontalAlignment.Right

        ' Controla las capacidades de copiar y cortar.
        ToolCopy.Enabled = RtBox.SelectedText <> String.Empty
        ' Cut follows Copy, so both need a non-empty selection.
        ToolCut.Enabled = ToolCopy.Enabled
        ' Limites para el zoom.
        ToolZoomOut.Enabled = RtBox.ZoomFactor >= 0.26
        ' The same bounds as the zoom handlers are applied here, so the buttons and label match
        ' the current factor whenever the selection moves.
        ToolZoomIn.Enabled = RtBox.ZoomFactor <= 60
        LblZoom.Text = CInt(RtBox.ZoomFactor * 100).ToString & "%"

        ' Once cleared, font changes the user makes on the toolbar apply to the selection again.
        UpdatingFont = False
    End Sub

    ' Como se indica al formulario que hay cambios en el texto.
    Private Sub RtBox_TextChanged(sender As Object, e As EventArgs) Handles RtBox.TextChanged
        ' Flags the hosting form only when running, bound to a field and placed on a form, and
        ' only when Tools.FindType succeeds for DataForm, which is the test the DirectCast below
        ' depends on.
        If Not DesignMode AndAlso Not String.IsNullOrEmpty(DataBaseField) AndAlso
                Not IsNothing(FindForm()) AndAlso Tools.FindType(Me.FindForm(), GetType(DataForm)) Then
            DirectCast(FindForm(), DataForm).Modified = True
        End If
    End Sub

    'Identifica la tipografia con la que se está trabajando, y da acceso a la combinación que se debe utilizar.
    Private Sub CmbFont_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbFont.SelectedIndexChanged
        ' Every font control routes here, and UpdateFont rebuilds the whole font from all the
        ' controls at once rather than changing one attribute.
        UpdateFont()
    End Sub

    ' Determina que se selecciona y se va a utlizar ya sea negrita, o cursiva, o subrayada.
    Private Sub ToolNegrita_CheckedChanged(sender As Object, e As EventArgs) Handles ToolNegrita.CheckedChanged
        UpdateFont()
    End Sub

    Private Sub CmbFontSize_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbFontSize.SelectedIndexChanged
        UpdateFont()
    End Sub

    ''' <summary>
    ''' A typed size is applied on each keystroke, so entering 12 first applies size 1 and then 12;
    ''' text that is not a positive number is passed over.
    ''' </summary>
    Private Sub CmbFontSize_TextChanged(sender As Object, e As EventArgs) Handles CmbFontSize.TextChanged
        UpdateFont()
    End Sub

    Private Sub ToolCursiva_CheckedChanged(sender As Object, e As EventArgs) Handles ToolCursiva.CheckedChanged
        UpdateFont()
    End Sub

    Private Sub ToolSubrayado_CheckedChanged(sender As Object, e As EventArgs) Handles ToolSubrayado.CheckedChanged
        UpdateFont()
    End Sub

#End Region

#End Region

#Region " Control RichEditBox Extensiones "

    Private Enum TextAlign
        Left = 1
        Right = 2
        Center = 3
        Justify = 4
    End Enum

    ''' <summary>
    ''' Values go straight into PARAFORMAT.wNumbering, so their order, starting at 0 for NoBullet,
    ''' is the numbering code sent to the control.
    ''' </summary>
    Private Enum BulletStyle
        NoBullet
        [Single]
        Numeric
        LowerAlphabetic
        UpperAlphabetic
        LowerRoman
        UpperRoman
    End Enum

    Private Sub UpdateFontStyles()
        If CmbFont.Text <> String.Empty Then
            ' Estos son los estilos de letra que pueden estar presentes.
            Dim GroupedFont As FontFamily = New FontFamily(CmbFont.Text)
            ToolNegrita.Enabled = GroupedFont.IsStyleAvailable(FontStyle.Bold)
            ToolCursiva.Enabled = GroupedFont.IsStyleAvailable(FontStyle.Italic)
            ToolSubrayado.Enabled = GroupedFont.IsStyleAvailable(FontStyle.Underline)
            If Not ToolNegrita.Enabled Then ToolNegrita.Checked = False
            If Not ToolCursiva.Enabled Then ToolCursiva.Checked = False
            If Not ToolSubrayado.Enabled Then ToolSubrayado.Checked = False
            If Not GroupedFont.IsStyleAvailable(FontStyle.Regular) Then
                If ToolNegrita.Enabled Then
                    ToolNegrita.Checked = True
                ElseIf ToolCursiva.Enabled Then
                    ToolCursiva.Checked = True
                ElseIf ToolSubrayado.Enabled Then
                    ToolSubrayado.Checked = True
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Applies font, size and style to the selection only when this is not called from
    ''' RtBox_SelectionChanged, both combos hold text and the size is a positive number. A combination the
    ''' family cannot render is ignored, and the selection keeps its font.
    ''' </summary>
    Private Sub UpdateFont()
        If Not UpdatingFont AndAlso CmbFont.Text <> String.Empty AndAlso CmbFontSize.Text <> String.Empty AndAlso
            IsNumeric(CmbFontSize.Text) AndAlso CSng(CmbFontSize.Text) > 0 Then
            ' Actualiza los estilos en la fuente.
            Dim NewStyle As FontStyle = FontStyle.Regular
            ' Styles combine as flags on a Regular base of zero, so with bold and underline
            ' checked the result is Bold Or Underline.
            If ToolNegrita.Checked Then NewStyle = NewStyle Or FontStyle.Bold
            If ToolCursiva.Checked Then NewStyle = NewStyle Or FontStyle.Italic
            If ToolSubrayado.Checked Then NewStyle = NewStyle Or FontStyle.Underline
            Dim NewFontFamily As New FontFamily(CmbFont.Text)
            ' Checked before building the Font, so a face the family does not have is passed over
            ' here and never reaches the Font constructor.
            If NewFontFamily.IsStyleAvailable(NewStyle) Then
                RtBox.SelectionFont = New Font(CmbFont.SelectedItem.ToString(), CSng(CmbFontSize.Text), NewStyle)
            End If

        End If
    End Sub

    ''' <summary>
    ''' Reads the caret paragraph's format first and then changes only the numbering fields, since
    ''' the mask restricts EM_SETPARAFORMAT to numbering and its start value.
    ''' </summary>
    Private Sub UpdateBullet(Bullet As BulletStyle)
        Dim ThisParaFormat As PARAFORMAT
        ThisParaFormat.cbSize = SizeOf(ThisParaFormat)

        ' EM_GETPARAFORMAT
        SendMessage(New HandleRef(RtBox, RtBox.Handle), 1085, 0, ThisParaFormat)

        ' Needed to manipulate numbering (bullet lists etc.): PFM_NUMBERING Or PFM_NUMBERINGSTART.
        ThisParaFormat.dwMask = 32800UI
        ' CShort keeps the enum's numeric value, so UpperRoman is sent as 6.
        ThisParaFormat.wNumbering = CShort(Bullet)
        ' The numbering start is set to 1, so a numbered or lettered list counts from its first
        ' value.
        ThisParaFormat.wNumberingStart = 1

        ' EM_SETPARAFORMAT
        SendMessage(New HandleRef(RtBox, RtBox.Handle), 1095, 0, ThisParaFormat)
        'Set the changed numbering style.
    End Sub

    ''' <summary>
    ''' Lays out the characters from charFrom up to charTo inside the page's margins with
    ''' EM_FORMATRANGE and returns the result the control gives, the position after the last
    ''' character that fit, which PrintPage uses as the next start.
    ''' </summary>
    Private Function Print(charFrom As Int32, charTo As Int32, e As Global.System.Drawing.Printing.PrintPageEventArgs) As Int32

        Dim rc, rp As RECT
        ' The margin rectangle bounds the text and the page rectangle is the whole sheet, both
        ' converted to twips with anInch.
        rc.top = CInt(e.MarginBounds.Top * anInch)
        rc.bottom = CInt(e.MarginBounds.Bottom * anInch)
        rc.left = CInt(e.MarginBounds.Left * anInch)
        rc.right = CInt(e.MarginBounds.Right * anInch)
        rp.top = CInt(e.PageBounds.Top * anInch)
        rp.bottom = CInt(e.PageBounds.Bottom * anInch)
        rp.left = CInt(e.PageBounds.Left * anInch)
        rp.right = CInt(e.PageBounds.Right * anInch)
        ' The printer Graphics' device context is borrowed for the message and is released again
        ' before the method returns.
        Dim hdc As IntPtr = e.Graphics.GetHdc()
        Dim fmtRange As FORMATRANGE
        ' Indica el rango a imprimir.
        fmtRange.chrg.cpMax = charTo
        fmtRange.chrg.cpMin = charFrom
        ' Use the same DC for measuring and rendering.
        fmtRange.hdc = hdc
        ' Point at printer hDC.
        fmtRange.hdcTarget = hdc
        ' Indicate printing area page, in twips.
        fmtRange.rc = rc
        ' FORMATRANGE is copied into unmanaged memory below because the message receives a pointer
        ' to it, not the managed structure.
        fmtRange.rcPage = rp
        Dim res As IntPtr = IntPtr.Zero
        ' A non-zero wParam makes EM_FORMATRANGE render the text, not only measure it.
        Dim wpar As IntPtr = New IntPtr(1)
        '  Allocate  memory for marshaling.
        ' Must use marshaling because FORMATRANGE has pointers.
        Dim lpar As IntPtr = AllocCoTaskMem(SizeOf(fmtRange))

        ' Marshal data from the managed object
        'fmtRange to the unmanaged memory pointed to by lpar.
        StructureToPtr(fmtRange, lpar, False)

        ' Send the actual EM_FORMATRANGE message.
        res = SendMessage(RtBox.Handle, 1081, wpar, lpar)
        ' Free the unmanaged memory.
        FreeCoTaskMem(lpar)

        ' Release the device context handle obtained by a previous call.
        e.Graphics.ReleaseHdc(hdc)
        'Return number of characters printed.
        Return res.ToInt32()

    End Function

    ' Print the TextBoxes content on received Page.
    ' Called as many times as required by OS.
    Private Sub PrintDocument_PrintPage(sender As Object, e As Global.System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument.PrintPage
        ' Each page continues where the previous one stopped: with 5000 characters and 1800
        ' fitting per page, the positions go 0, 1800, 3600, 5000 and three pages print.
        _checkPrint = Print(_checkPrint, RtBox.TextLength, e)
        ' HasMorePages stays True while the returned position is short of the text length, so the
        ' print system asks for another page.
        e.HasMorePages = _checkPrint < RtBox.TextLength
        ' entrega la impresión por partes, y las va enviando a la impresora.

    End Sub

    ' Beginning of print process, set print from page to zero.
    Private Sub PrintDocument_BeginPrint(sender As Object,
                                         e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument.BeginPrint
        ' Resetting here lets the same PrintDocument print again from the first character.
        _checkPrint = 0

    End Sub

    ' End of print process, release the formatting data cached by the control.
    Private Sub PrintDocument_EndPrint(sender As Object,
                                       e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument.EndPrint
        ' EM_FORMATRANGE with a null lParam frees the cached information.
        SendMessage(RtBox.Handle, 1081, IntPtr.Zero, IntPtr.Zero)
    End Sub

#End Region

#Region " Expereimental "

    ' Serialize RTF-File.
    Sub SaveFile(Path As String)
        ' Each SaveFile overload passes straight to RtBox, so path, stream and format handling are
        ' those of the inner editor.
        RtBox.SaveFile(Path)
    End Sub

    Sub SaveFile(Path As String, FileType As RichTextBoxStreamType)
        RtBox.SaveFile(Path, FileType)
    End Sub

    Sub SaveFile(Data As Global.System.IO.Stream, FileType As RichTextBoxStreamType)
        RtBox.SaveFile(Data, FileType)
    End Sub

    ''' <summary>
    ''' From here to the Scroll event, container members are redeclared and hidden from the designer
    ''' and IntelliSense; they only return Nothing or False, or do nothing.
    ''' </summary>
    <EditorBrowsable(EditorBrowsableState.Never)>
    <Browsable(False)>
    Public ReadOnly Property ActiveControl As Object
        Get
            Return Nothing
        End Get
    End Property

    <EditorBrowsable(EditorBrowsableState.Never)>
    <Browsable(False)>
    Public ReadOnly Property AutoSize As Object
        Get
            Return Nothing
        End Get
    End Property

    <EditorBrowsable(EditorBrowsableState.Never)>
    <Browsable(False)>
    Public ReadOnly Property AutoSizeMode As Object
        Get
            Return Nothing
        End Get
    End Property

    <EditorBrowsable(EditorBrowsableState.Never)>
    <Browsable(False)>
    Public ReadOnly Property BackgroundImage As Object
        Get
            Return Nothing
        End Get
    End Property

    <EditorBrowsable(EditorBrowsableState.Never)>
    <Browsable(False)>
    Public ReadOnly Property BackgroundImageLayout As Object
        Get
            Return Nothing
        End Get
    End Property

    <EditorBrowsable(EditorBrowsableState.Never)>
    <Browsable(False)>
    Public ReadOnly Property HasChildren As Boolean
        Get
            Return False
        End Get

    End Property

    <EditorBrowsable(EditorBrowsableState.Never)>
    <Browsable(False)>
    Public ReadOnly Property HorizontalScroll As Object
        Get
            Return Nothing
        End Get
    End Property

    <EditorBrowsable(EditorBrowsableState.Never)>
    <Browsable(False)>
    Public ReadOnly Property VerticalScroll As Object
        Get
            Return Nothing
        End Get
    End Property

    <EditorBrowsable(EditorBrowsableState.Never)>
    <Browsable(False)>
    Public Function ValidateChildren() As Boolean
        Return False
    End Function

    <EditorBrowsable(EditorBrowsableState.Never)>
    <Browsable(False)>
    Public Sub SetAutoScrollMargin()

    End Sub

    <EditorBrowsable(EditorBrowsableState.Never)>
    <Browsable(False)>
    Public Sub ScrollControlIntoView()

    End Sub

    ''' <summary>
    ''' Clears text and formatting by assigning empty RTF to the editor, not by changing this
    ''' control's own Text.
    ''' </summary>
    Public Overrides Sub ResetText()
        RtBox.Rtf = ""
    End Sub

    <EditorBrowsable(EditorBrowsableState.Never)>
    <Browsable(False)>
    Public Class ControlCollection
    End Class

    <Browsable(False)>
    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Event BackgroundImageChanged()

    <Browsable(False)>
    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Event BackgroundImageLayoutChanged()

    <Browsable(False)>
    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Event ControlAdded()

    <Browsable(False)>
    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Event ControlRemoved()

    <Browsable(False)>
    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Event Scroll()

    ''' <summary>
    ''' Clearing a bound record empties the inner editor, and like any text change this can mark the
    ''' hosting DataForm as modified.
    ''' </summary>
    Public Sub ClearData() Implements IDbControl.ClearData
        RtBox.Clear()
    End Sub
#End Region

#Region " IDbControl "
    ''' <summary>
    ''' Auto-implemented; while it is empty or Nothing, RtBox_TextChanged does not flag the form.
    ''' </summary>
    <Description("Indica el campo de la base de datos que se relaciona con el control. El campo debe estar en la base de datos asociada al formulario.")>
    <Category("Data")>
    <TypeConverterAttribute(GetType(FieldKeySelector))>
    Public Property DataBaseField As String Implements IDbControl.DataBaseField

    ''' <summary>
    ''' Reads return RTF markup, so stored values keep their formatting.
    ''' </summary>
    Public Property DataBaseValue As Object Implements IDbControl.DataBaseValue
        Get
            Return Me.RTF
        End Get
        Set(value As Object)
            Try
                ' A value the RTF setter rejects, such as plain text without RTF markup, falls
                ' back to being shown as plain text.
                Me.RTF = value
            Catch ex As Exception
                Me.Text = value
            End Try
        End Set
    End Property
#End Region

End Class
End Namespace
