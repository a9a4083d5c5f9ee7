Imports System.Windows.Forms
Imports System.ComponentModel

Namespace WinForms
''' <summary>
''' Control que agrupa varios RadioButton en un grupo de opciones 
''' </summary>
<Designer(GetType(RadioBoxGroupDesigner))>
<Description("Control que agrupa varios RadioButtons simultáneamente para facilitar su asignación a un campo de la base de datos")>
<DefaultEvent("SelectedIndexChanged")>
Public Class RadioBoxGroup
  Inherits Control
  Implements IDbControl

  ''' <summary>
  ''' The collection holds this control so that adding an item also adds its RadioButton to
  ''' Controls.
  ''' </summary>
  Private ReadOnly _Items As New RadioBoxGroupItemCollection(Me)
  ''' <summary>
  ''' -1 means no option is selected.
  ''' </summary>
  Private _Index As Integer = -1
  Private Const XMargin As Byte = 10
  Private Const YMargin As Byte = 8
  Private Const Separator As Byte = 6

  Public Sub New()
    MyBase.New()
    SetStyle(ControlStyles.ContainerControl, False)
  End Sub


  Protected Overrides Sub OnPaint(e As PaintEventArgs)
    ' Pintamos el GroupBox del control
    GroupBoxRenderer.DrawGroupBox(e.Graphics, New Rectangle(2, 0, Width - 4, Height - 1), Text, Font, ForeColor, If(Enabled, System.Windows.Forms.VisualStyles.GroupBoxState.Normal, System.Windows.Forms.VisualStyles.GroupBoxState.Disabled))
    MyBase.OnPaint(e)
  End Sub

  ''' <summary>
  ''' Layout also rebuilds _Index from whichever button is checked and renumbers TabIndex in
  ''' collection order. It raises no SelectedIndexChanged.
  ''' </summary>
  Protected Overrides Sub OnLayout(levent As LayoutEventArgs)
    ' Si hacemos alguna modificación en el formato el valor inicial ya no tendrá validez
    _Index = -1

    ' Comprobamos el tamaño necesario para mostrar el texto de la cabecera del control
    Dim TextSize As Size = TextRenderer.MeasureText(Text, Font)
    ' Este será el valor del margen superior. 8 píxeles a contar desde el texto
    '                                                                     /-> Esto es el margen
    ' __________________Aquí va el Texto______   /-> Este es el margen de 8 píxeles
    ' | @ Opcion 1 | | @ Opcion 2 | | @ Opcion 3 | <-- Aquí van las opciones
    ' |_________________________________________|
    Dim BoxY = TextSize.Height + YMargin

    Dim MaxButtonWidth As Integer = 0
    Dim MaxButtonHeight As Integer = 0
    ' Nos recorremos todos los RadioButton para obtener su máximo ancho y alto
    Dim Index As Integer = 0
    ' Every option gets the size of the largest button, so rows and columns line up.
    For Each Item As RadioBoxGroupItem In Items
      MaxButtonWidth = System.Math.Max(Item.RadioButton.Size.Width, MaxButtonWidth)
      MaxButtonHeight = System.Math.Max(Item.RadioButton.Size.Height, MaxButtonHeight)
      ' If several buttons are checked, the last one in the collection wins.
      If (Item.RadioButton.Checked) Then
        _Index = Index
      End If
      Item.RadioButton.TabIndex = Index
      Index += 1
    Next

    Dim X As Integer = XMargin
    Dim Y As Integer = BoxY

    For Each Item As RadioBoxGroupItem In Items
      Item.RadioButton.Location = New Point(X, Y)

      ' Calculamos la nueva posición horizontal del RadioButton
      X += MaxButtonWidth + Separator

      ' Si hemos llegado al borde del contrla reiniciamos el valor de la coordenada X
      ' y establecemos que la coordenada Y debe aumentar
      If X > Width - MaxButtonWidth Then
        ' Wraps once too little width is left for another cell. Example: Width 300, widest button
        ' 80: X goes 10, 96, 182, then 268 > 220, so three options per row.
        X = XMargin
        Y += MaxButtonHeight + Separator
      End If
    Next

    MyBase.OnLayout(levent)
  End Sub

  ''' <summary>
  ''' Children follow the group's TabStop; the collection also resets it when a button's own value
  ''' changes.
  ''' </summary>
  Protected Overrides Sub OnTabStopChanged(e As EventArgs)
    ' Si la prodeidad TabStop del Control cambia, debemos aplicarlo a los RadioButton
    For Each Ctl As Control In Controls
      Ctl.TabStop = TabStop
    Next

    MyBase.OnTabStopChanged(e)
  End Sub

  ''' <summary>
  ''' Evento desencadenado al cambiar la opción seleccionada
  ''' </summary>
  Public Event SelectedIndexChanged(sender As Object, e As EventArgs)

  ''' <summary>
  ''' Método desencadenante del evento <see cref="SelectedIndexChanged"/>
  ''' </summary>
  Protected Overridable Sub OnSelectedIndexChanged(e As EventArgs)
    ' The event is raised first, even in design mode. The form is flagged Modified only at run
    ' time, with a DataBaseField set, and when Tools.FindType matches the form against DataForm.
    RaiseEvent SelectedIndexChanged(Me, e)
    ' Si el control es hijo de un DataForm y hemos asignado un DataBaseField, marcamos el formulario como modificado
    If Not DesignMode AndAlso
       Not String.IsNullOrEmpty(DataBaseField) AndAlso
       FindForm() IsNot Nothing AndAlso
       Tools.FindType(FindForm(), GetType(DataForm)) Then
      CType(FindForm, DataForm).Modified = True
    End If
  End Sub

  <Category("Comportamiento")>
  <Description("Colección de elementos que se muestran en el control")>
  <Editor(GetType(RadioBoxGroupItemCollectionEditor), GetType(System.Drawing.Design.UITypeEditor))>
  <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
  Public ReadOnly Property Items As RadioBoxGroupItemCollection
    Get
      Return _Items
    End Get
  End Property


  <Category("Apariencia")>
  <Description("Indica el índice del item seleccionado en el control. Use -1 para indicar que no existe ningún item seleccionado.")>
  Public Overridable Property SelectedIndex As Integer
    Get
      Return _Index
    End Get
    Set(value As Integer)
      ' Valid range is -1 to Count - 1; with no items only -1 is accepted.
      If Items.Count <= value Then
        Throw New IndexOutOfRangeException("El valor de la propiedad debe ser un número entre -1 y count")
      End If
      If value < -1 Then
        Throw New IndexOutOfRangeException("El valor de la propiedad debe ser un número entre -1 y count")
      End If
      ' Assigning the current index does nothing and raises no event.
      If value <> _Index Then
        If value = -1 Then
          Items(_Index).RadioButton.Checked = False
          _Index = -1
        Else
          ' The buttons share this control as parent, so standard RadioButton auto-check unchecks
          ' the previous one.
          Items(value).RadioButton.Checked = True
          _Index = value
        End If
        OnSelectedIndexChanged(EventArgs.Empty)
      End If
    End Set
  End Property


  <Browsable(False)>
  <[ReadOnly](True)>
  Public Overridable Property SelectedItem As RadioBoxGroupItem
    Get
      If _Index < 0 Then
        Return Nothing
      Else
        Return Items(_Index)
      End If
    End Get
    Set(value As RadioBoxGroupItem)
      If value Is Nothing Then
        SelectedIndex = -1
        Return
      End If
      If Not Items.Contains(value) Then
        Throw New InvalidOperationException("El item indicado no pertenece a la colección")
      End If

      SelectedIndex = Items.IndexOf(value)
    End Set
  End Property

  ''' <summary>
  ''' Permite cambiar el texto de cabecera del control
  ''' </summary>
  <Category("Apariencia")>
  <Description("Indica el texto que mostrará el control en la cabecera")>
  Public Overrides Property Text As String
    Get
      Return MyBase.Text
    End Get
    Set(value As String)
      MyBase.Text = value
      ' The header height decides where the first row starts, so the options are laid out again.
      PerformLayout()
    End Set
  End Property


  <Category("Apariencia")>
  <Description("Indica la fuente usada para dibujar el texto de cabecera del control")>
  Public Overrides Property Font As Font
    Get
      Return MyBase.Font
    End Get
    Set(value As Font)
      MyBase.Font = value
      ' A new font changes the header height, so the rows move.
      PerformLayout()
    End Set
  End Property

  ''' <summary>
  ''' Método de borrado de datos <see cref="IDbControl.ClearData"/>
  ''' </summary>
  Public Sub ClearData() Implements IDbControl.ClearData
    ' Raises SelectedIndexChanged if an option was selected, which can mark the form as modified.
    SelectedIndex = -1
  End Sub

  Private _DataBaseField As String
  <Category("Data")>
  <Description("Indica el campo de la base de datos que se relaciona con el control. El campo debe estar en la base de datos asociada al formulario.")>
  <TypeConverter(GetType(Data.FieldKeySelector))>
    Public Overridable Property DataBaseField As String Implements IDbControl.DataBaseField
    Get
      Return _DataBaseField
    End Get
    Set(value As String)
      _DataBaseField = value
    End Set
  End Property

  ''' <summary>
  ''' Propiedad para escribir los valores en la base de datos
  ''' </summary>
  Public Overridable Property DataBaseValue As Object Implements IDbControl.DataBaseValue
    Get
      ' The stored value is the position, -1 when nothing is selected.
      Return SelectedIndex
    End Get
    Set(value As Object)
      If TypeOf value Is Boolean Then
        ' True maps to 1 and False to 0. Any other value is converted to Integer and must fall
        ' within -1 to Count - 1.
        SelectedIndex = If(value, 1, 0)
      Else
        SelectedIndex = value
      End If
    End Set
  End Property

End Class
End Namespace
