' Wraps one RadioButton as an option of a RadioBoxGroup, forwarding Text, Font, ForeColor and
' Enabled to the button. The owner field is set and cleared by the group's item collection; while
' it is set, changes that can alter the button's size ask the group to lay out again, and checking
' the button pushes this item's position into the group's SelectedIndex. After Dispose every
' property accessor throws ObjectDisposedException.
Imports System.Windows.Forms
Imports System.ComponentModel

Namespace WinForms
''' <summary>
''' Item de una lista de opciones de un control <see cref="RadioBoxGroup"/>
''' </summary>
Public Class RadioBoxGroupItem
  Implements IDisposable

  ''' <summary>
  ''' RadioButton que muestra el Item de la opción
  ''' </summary>
  Friend WithEvents RadioButton As RadioButton
  ''' <summary>
  ''' RadioBoxGroup que contiene la opción
  ''' </summary>
  Friend _RadioBoxGroup As RadioBoxGroup

  ''' <summary>
  ''' AutoSize makes the button take its size from its text, and the group's layout reads that size
  ''' to find the widest and tallest button for its grid.
  ''' </summary>
  Public Sub New()
    RadioButton = New System.Windows.Forms.RadioButton With {
      .Text = "Radio Button",
      .AutoSize = True
    }
  End Sub

  <Browsable(False)>
  Public ReadOnly Property RadioBoxGroup As RadioBoxGroup
    Get
      ' Nothing until the item is added to a group's collection; the collection reads this to
      ' refuse an item that already belongs to a group.
      Return _RadioBoxGroup
    End Get
  End Property

  <Category("Apariencia")>
  <Description("Indica el texto que muestra el elemento")>
  <Editor(GetType(System.ComponentModel.Design.MultilineStringEditor), GetType(System.Drawing.Design.UITypeEditor))>
    Public Property Text As String
    Get
      If disposedValue Then
        Throw New ObjectDisposedException("RadioBoxGroupItem")
      Else
        Return RadioButton.Text
      End If
    End Get
    Set(value As String)
      If disposedValue Then
        Throw New ObjectDisposedException("RadioBoxGroupItem")
      Else
        RadioButton.Text = value
        ' A new text changes the auto-sized width, and every button is placed on a grid spaced by
        ' the widest one, so the whole group is laid out again.
        If _RadioBoxGroup IsNot Nothing Then _RadioBoxGroup.PerformLayout()
      End If
    End Set
  End Property

  <Category("Apariencia")>
  <Description("Indica el tipo de fuente usada para mostrar el elemento")>
  <DesignerSerializationVisibility(DesignerSerializationVisibility.Visible)>
  <EditorBrowsable(EditorBrowsableState.Always)>
  <Browsable(True)>
    Public Property Font As Font
    Get
      If disposedValue Then
        Throw New ObjectDisposedException("RadioBoxGroupItem")
      Else
        Return RadioButton.Font
      End If
    End Get
    Set(value As Font)
      If disposedValue Then
        Throw New ObjectDisposedException("RadioBoxGroupItem")
      Else
        RadioButton.Font = value
        ' A different font changes both width and height of the auto-sized button, which feed the
        ' grid spacing.
        If _RadioBoxGroup IsNot Nothing Then _RadioBoxGroup.PerformLayout()
      End If
    End Set
  End Property


  <Category("Apariencia")>
  <Description("Establece el color de texto del elemento")>
  Public Property ForeColor As Color
    Get
      If disposedValue Then
        Throw New ObjectDisposedException("RadioBoxGroupItem")
      Else
        Return RadioButton.ForeColor
      End If
    End Get
    Set(value As Color)
      If disposedValue Then
        Throw New ObjectDisposedException("RadioBoxGroupItem")
      Else
        RadioButton.ForeColor = value
        If _RadioBoxGroup IsNot Nothing Then _RadioBoxGroup.PerformLayout()
      End If
    End Set
  End Property

  <Category("Comportamiento")>
  <Description("Indica si el Item puede ser seleccionado")>
  Public Property Enabled As Boolean
    Get
      If disposedValue Then
        Throw New ObjectDisposedException("RadioBoxGroupItem")
      Else
        Return RadioButton.Enabled
      End If
    End Get
    Set(value As Boolean)
      If disposedValue Then
        Throw New ObjectDisposedException("RadioBoxGroupItem")
      Else
        RadioButton.Enabled = value
      End If
    End Set
  End Property

#Region "IDisposable Support"

  ''' <summary>
  ''' Set by the first Dispose call and never cleared; every accessor checks it before touching the
  ''' button.
  ''' </summary>
  Private disposedValue As Boolean

  ''' <summary>
  ''' A second call finds the flag set and skips disposal, and with disposing False the button is
  ''' left alone; either way the flag ends up True.
  ''' </summary>
  Protected Overridable Sub Dispose(disposing As Boolean)
    If Not disposedValue Then
      If disposing Then
        ' Disponemos del RadioButton si fuese necesario
        RadioButton.Dispose()
      End If
    End If

    disposedValue = True
  End Sub

  Public Sub Dispose() Implements IDisposable.Dispose
    Dispose(True)
    ' Tells the runtime that finalization is not needed for this instance once it has been
    ' disposed.
    GC.SuppressFinalize(Me)
  End Sub

#End Region

  ''' <summary>
  ''' Evento desencadenado al hacer click en el RadioButton
  ''' </summary>
  Private Sub RadioButton_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton.CheckedChanged
    ' An item that is not in a group ignores changes to its button.
    If _RadioBoxGroup IsNot Nothing Then
      ' Only the newly checked button reports; the button the framework unchecks in the same
      ' container raises its own event with Checked False and is ignored, so one click gives one
      ' update.
      If RadioButton.Checked Then
        ' Clicking the third button gives IndexOf 2, so SelectedIndex becomes 2 and
        ' SelectedIndexChanged fires; the setter checks the button again, but it is already
        ' checked, so no second event follows.
        _RadioBoxGroup.SelectedIndex = _RadioBoxGroup.Items.IndexOf(Me)
      End If
    End If
  End Sub
End Class
End Namespace
