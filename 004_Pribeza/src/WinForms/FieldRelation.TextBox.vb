Namespace WinForms

  ''' <summary>
  ''' Hidden from design-time surfaces such as the toolbox and component tray.
  ''' </summary>
  <System.ComponentModel.DesignTimeVisible(False)>
  Public Class FieldRelation

    Private Campo As String

    ''' <summary>
    ''' Target control; Nothing means no target is assigned, which the RelatedControl setter always
    ''' allows.
    ''' </summary>
    Private MTB As IDbControl
    ''' <summary>
    ''' Starts True to match the DefaultValue(True) on OverWrite, so the designer sees a new
    ''' instance as unchanged and serializes nothing for it.
    ''' </summary>
    Private SobreEscribe As Boolean = True
    ''' <summary>
    ''' Source text box; the RelatedControl setter compares each candidate target against this
    ''' reference.
    ''' </summary>
    Private Padre As TextBox

    ''' <summary>
    ''' The property grid converts and lists values for this name through RelatedFieldKeySelector.
    ''' </summary>
    <System.ComponentModel.Description("Nombre del campo en la base de datos"), System.ComponentModel.DefaultValue(""), System.ComponentModel.Category("Data")>
    <System.ComponentModel.TypeConverter(GetType(RelatedFieldKeySelector))>
    Public Property FieldName As String
      Get
        Return Me.Campo
      End Get
      Set(value As String)
        Me.Campo = value
      End Set
    End Property

    <System.ComponentModel.Description("Indica el campo relacionado que mostrarás los datos obtenidos de la tabla."), System.ComponentModel.Category("Comportamiento")>
    Public Property RelatedControl As IDbControl
      Get
        Return Me.MTB
      End Get
      Set(value As IDbControl)
        ' The check compares against ParentControl as it stands now, so ParentControl must be set
        ' first. Nothing is always accepted.
        If value IsNot Nothing AndAlso value Is Me.ParentControl Then
          ' Reached only when the candidate is the very same instance as the source, since Is
          ' compares references, not contents.
          Throw New InvalidOperationException("No se puede establecer como destino del valor el campo origen del mismo.")
        End If

        Me.MTB = value
      End Set
    End Property

    <System.ComponentModel.Description("Indica si se va a sobreescribir el campo de destino. Si se establece esta propiedad en False, solo se escribirá en el control de destino cuando la propiedad Text esté vácía."), System.ComponentModel.DefaultValue(True), System.ComponentModel.Category("Comportamiento")>
    Public Property OverWrite As Boolean
      Get
        Return Me.SobreEscribe
      End Get
      Set(value As Boolean)
        Me.SobreEscribe = value
      End Set
    End Property

    ''' <summary>
    ''' Changing this later does not recheck a RelatedControl that was already assigned.
    ''' </summary>
    Friend Property ParentControl As TextBox
      Get
        Return Me.Padre
      End Get
      Set(value As TextBox)
        Me.Padre = value
      End Set
    End Property

  End Class
End Namespace
