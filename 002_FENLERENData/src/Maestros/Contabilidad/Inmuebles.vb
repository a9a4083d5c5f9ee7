Namespace Maestros.Contabilidad
''' <summary>
''' Properties of the current company, with IDs of up to 6 characters. The address is kept both as
''' free text (Domicilio, Poblacion, Provincia, CP) and split into street components.
''' </summary>
<FENLEREN.Data.Common.Auditable("Maestros de Contabilidad", "Inmuebles", "Inmuebles")> _
Public Class Inmuebles
    Inherits FENLEREN.Data.Common.DataTable
    ''' <summary>
    ''' The constructor fixes the table name, schema, ID length and the whole field list, and each
    ''' typed property below reads and writes these same field names through the default indexer. A
    ''' field renamed here must therefore be renamed in its property as well.
    ''' </summary>
    Sub New()
        ' Record IDs are limited to six characters, so an ID such as "INM001" fits exactly, while
        ' "INM0001" has seven.
        Me.MaxIdLenght = 6
        Me.TableName = "Inmuebles"
        ' The schema is taken from the global preferences when the instance is built, not looked
        ' up again on each later access.
        Me.Schema = GlobalCompoments.Preferences.CurrentSchema
        ' Nombre (up to 60 characters) and Referencia are the only fields registered with True as
        ' a third argument.
        Me.FieldCollection.AddText("Nombre", 60, True)
        Me.FieldCollection.AddText("Domicilio", 100)
        Me.FieldCollection.AddText("Poblacion", 60)
        Me.FieldCollection.AddText("Provincia", 40)
        ' CP is stored as text rather than as a number, so a postal code with a leading zero, such
        ' as "08001", keeps all five characters.
        Me.FieldCollection.AddText("CP", 10)
        Me.FieldCollection.AddText("Referencia", 25, True)
        ' Tipo is the only numeric field in the table, and its property exposes it as an Integer.
        Me.FieldCollection.AddNumeric("Tipo")
        ' The street components have tight length limits, and longer values exceed them. For
        ' example, Numero holds up to 4 characters, so 9999 is the largest plain number, and
        ' Bloque, Portal, Escalera, Planta and Puerta hold 3 each.
        Me.FieldCollection.AddText("TipoVia", 5)
        Me.FieldCollection.AddText("NombreVia", 50)
        Me.FieldCollection.AddText("TipoNum", 3)
        ' Numero is text, so a mixed value such as "12B" (three characters) is acceptable, while
        ' "12345" runs one character past the limit.
        Me.FieldCollection.AddText("Numero", 4)
        Me.FieldCollection.AddText("Bloque", 3)
        Me.FieldCollection.AddText("Portal", 3)
        Me.FieldCollection.AddText("Escalera", 3)
        Me.FieldCollection.AddText("Planta", 3)
        Me.FieldCollection.AddText("Puerta", 3)
        Me.FieldCollection.AddText("Complemento", 40)
        ' Quick search both matches and displays on Nombre alone. Referencia, although registered
        ' with the same True flag, is not added here.
        Me.QuickSearchFields.Add("Nombre")
        Me.QuickSearchResults.Add(New Pribeza.Data.SearchResult("Nombre"))
    End Sub

    ''' <summary>
    ''' These properties are hidden from property grids and shown there as read-only. In code they
    ''' still read and write the record field of the same name.
    ''' </summary>
    <ComponentModel.ReadOnly(True)> _
    <System.ComponentModel.Browsable(False)> _
    Public Property Nombre() As String
        Get
            ' Each getter returns the field value through the default indexer, converted
            ' implicitly to the property's declared type. Each setter writes back under the same
            ' field name.
            Return Me("Nombre")
        End Get
        Set(ByVal value As String)
            Me("Nombre") = value
        End Set
    End Property
    <System.ComponentModel.Browsable(False)> <ComponentModel.ReadOnly(True)> _
    Public Property Domicilio() As String
        Get
            Return Me("Domicilio")
        End Get
        Set(ByVal value As String)
            Me("Domicilio") = value
        End Set
    End Property
    <System.ComponentModel.Browsable(False)> <ComponentModel.ReadOnly(True)> _
    Public Property Poblacion() As String
        Get
            Return Me("Poblacion")
        End Get
        Set(ByVal value As String)
            Me("Poblacion") = value
        End Set
    End Property
    <System.ComponentModel.Browsable(False)> <ComponentModel.ReadOnly(True)> _
    Public Property Provincia() As String
        Get
            Return Me("Provincia")
        End Get
        Set(ByVal value As String)
            Me("Provincia") = value
        End Set
    End Property
    <System.ComponentModel.Browsable(False)> <ComponentModel.ReadOnly(True)> _
    Public Property CP() As String
        Get
            Return Me("CP")
        End Get
        Set(ByVal value As String)
            Me("CP") = value
        End Set
    End Property
    <System.ComponentModel.Browsable(False)> <ComponentModel.ReadOnly(True)> _
    Public Property Referencia() As String
        Get
            Return Me("Referencia")
        End Get
        Set(ByVal value As String)
            Me("Referencia") = value
        End Set
    End Property
    <System.ComponentModel.Browsable(False)> <ComponentModel.ReadOnly(True)> _
    Public Property Tipo() As Integer
        Get
            ' The stored value of the numeric field is converted implicitly to Integer on read,
            ' and the Integer is written back unchanged on set.
            Return Me("Tipo")
        End Get
        Set(ByVal value As Integer)
            Me("Tipo") = value
        End Set
    End Property
    <System.ComponentModel.Browsable(False)> <ComponentModel.ReadOnly(True)> _
    Public Property TipoVia() As String
        Get
            Return Me("TipoVia")
        End Get
        Set(ByVal value As String)
            Me("TipoVia") = value
        End Set
    End Property
    <System.ComponentModel.Browsable(False)> <ComponentModel.ReadOnly(True)> _
    Public Property NombreVia() As String
        Get
            Return Me("NombreVia")
        End Get
        Set(ByVal value As String)
            Me("NombreVia") = value
        End Set
    End Property
    <System.ComponentModel.Browsable(False)> <ComponentModel.ReadOnly(True)> _
    Public Property TipoNum() As String
        Get
            Return Me("TipoNum")
        End Get
        Set(ByVal value As String)
            Me("TipoNum") = value
        End Set
    End Property
    <System.ComponentModel.Browsable(False)> <ComponentModel.ReadOnly(True)> _
    Public Property Numero() As String
        Get
            Return Me("Numero")
        End Get
        Set(ByVal value As String)
            Me("Numero") = value
        End Set
    End Property
    <System.ComponentModel.Browsable(False)> <ComponentModel.ReadOnly(True)> _
    Public Property Bloque() As String
        Get
            Return Me("Bloque")
        End Get
        Set(ByVal value As String)
            Me("Bloque") = value
        End Set
    End Property
    <System.ComponentModel.Browsable(False)> <ComponentModel.ReadOnly(True)> _
    Public Property Portal() As String
        Get
            Return Me("Portal")
        End Get
        Set(ByVal value As String)
            Me("Portal") = value
        End Set
    End Property
    <System.ComponentModel.Browsable(False)> <ComponentModel.ReadOnly(True)> _
    Public Property Escalera() As String
        Get
            Return Me("Escalera")
        End Get
        Set(ByVal value As String)
            Me("Escalera") = value
        End Set
    End Property
    <System.ComponentModel.Browsable(False)> <ComponentModel.ReadOnly(True)> _
    Public Property Planta() As String
        Get
            Return Me("Planta")
        End Get
        Set(ByVal value As String)
            Me("Planta") = value
        End Set
    End Property
    <System.ComponentModel.Browsable(False)> <ComponentModel.ReadOnly(True)> _
    Public Property Puerta() As String
        Get
            Return Me("Puerta")
        End Get
        Set(ByVal value As String)
            Me("Puerta") = value
        End Set
    End Property
    <System.ComponentModel.Browsable(False)> <ComponentModel.ReadOnly(True)> _
    Public Property Complemento() As String
        Get
            Return Me("Complemento")
        End Get
        Set(ByVal value As String)
            Me("Complemento") = value
        End Set
    End Property
    ''' <summary>
    ''' Only Nombre is searchable and shown. Address fields and Referencia do not take part in the
    ''' search.
    ''' </summary>
    Protected Overrides Sub OnSearchBegin(ByVal e As Pribeza.Data.SearchEventArgs)
        ' The dialog title is set before the base call, together with the filter and column, so
        ' that everything is in place when the base code runs.
        e.Title = "Búsqueda de inmuebles"
        ' The filter applies the EqualTo condition to the Nombre field, and the last argument is
        ' passed as the same name.
        e.AddTextFilter("Nombre", Pribeza.Data.SearchCondition.EqualTo, "Nombre")
        ' Nombre is the single result column, which matches the quick-search result registered in
        ' the constructor.
        e.AddColumn("Nombre")
        ' The base implementation runs last, so it receives e with the title, filter and column
        ' already set by this override. Calling it first would hand it an unconfigured search.
        MyBase.OnSearchBegin(e)
    End Sub
End Class
End Namespace
