' Maps the Transportistas master table: name, postal and contact details, notes and a NIF, under
' IDs of at most 6 characters. That is the width Matriculas and TarifaTranportes use for their
' Transporte foreign key. The constructor registers fields and quick-search settings, and the
' typed properties read and write them by name through Item. OnUpdateRow clears the Portes cache
' for the transporter's ID before the update reaches the base class. NifDuplicado checks the table
' for another transporter with the same NIF, and the search override sets filters by name and
' town.
Imports FENLEREN.Data.Common
Imports FENLEREN.Data.Cache
Namespace Maestros.Otros
<Auditable("Otros Maestros", "Transportistas", "Transportistas")> _
Public Class Transportistas
    Inherits FENLEREN.Data.Common.DataTable
    Public Sub New()
        Me.MaxIdLenght = 6
        Me.Schema = GlobalCompoments.Preferences.CurrentSchema
        Me.TableName = "Transportistas"
        Me.FieldCollection.AddText("Nombre", 50)
        Me.FieldCollection.AddText("Domicilio", 100)
        Me.FieldCollection.AddText("Poblacion", 50)
        Me.FieldCollection.AddText("Provincia", 40)
        Me.FieldCollection.AddText("CP", 10)
        Me.FieldCollection.AddText("Telfs", 25)
        Me.FieldCollection.AddText("Movil", 25)
        Me.FieldCollection.AddText("Fax", 25)
        Me.FieldCollection.AddText("Email", 200)
        Me.FieldCollection.AddText("Web", 200)
        ' Observaciones is the only text field here registered without a length argument.
        Me.FieldCollection.AddText("Observaciones")
        ' The stored field is named NIF and the property reading it is named Nif. NifDuplicado
        ' queries the NIF column.
        Me.FieldCollection.AddText("NIF", 15)
        ' Quick search matches and shows only Nombre.
        Me.QuickSearchFields.Add("Nombre")
        Me.QuickSearchResults.Add(New Pribeza.Data.SearchResult("Nombre"))
    End Sub

#Region "Propiedades"
    <System.ComponentModel.Browsable(False)> _
    <System.ComponentModel.ReadOnly(True)> _
    Public Property Nombre() As String
        Get
            Return CStr(Me.Item("Nombre"))
        End Get
        Set(ByVal Value As String)
            Me.Item("Nombre") = Value
        End Set
    End Property

    <System.ComponentModel.Browsable(False)> _
    <System.ComponentModel.ReadOnly(True)> _
    Public Property Domicilio() As String
        Get
            Return CStr(Me.Item("Domicilio"))
        End Get
        Set(ByVal Value As String)
            Me.Item("Domicilio") = Value
        End Set
    End Property

    <System.ComponentModel.Browsable(False)> _
    <System.ComponentModel.ReadOnly(True)> _
    Public Property Poblacion() As String
        Get
            Return CStr(Me.Item("Poblacion"))
        End Get
        Set(ByVal Value As String)
            Me.Item("Poblacion") = Value
        End Set
    End Property

    <System.ComponentModel.Browsable(False)> _
    <System.ComponentModel.ReadOnly(True)> _
    Public Property Provincia() As String
        Get
            Return CStr(Me.Item("Provincia"))
        End Get
        Set(ByVal Value As String)
            Me.Item("Provincia") = Value
        End Set
    End Property

    <System.ComponentModel.Browsable(False)> _
    <System.ComponentModel.ReadOnly(True)> _
    Public Property Telfs() As String
        Get
            Return CStr(Me.Item("Telfs"))
        End Get
        Set(ByVal Value As String)
            Me.Item("Telfs") = Value
        End Set
    End Property

    <System.ComponentModel.Browsable(False)> _
    <System.ComponentModel.ReadOnly(True)> _
    Public Property Movil() As String
        Get
            Return CStr(Me.Item("Movil"))
        End Get
        Set(ByVal Value As String)
            Me.Item("Movil") = Value
        End Set
    End Property


    <System.ComponentModel.Browsable(False)> _
    <System.ComponentModel.ReadOnly(True)> _
    Public Property Fax() As String
        Get
            Return CStr(Me.Item("Fax"))
        End Get
        Set(ByVal Value As String)
            Me.Item("Fax") = Value
        End Set
    End Property

    <System.ComponentModel.Browsable(False)> _
    <System.ComponentModel.ReadOnly(True)> _
    Public Property CP() As String
        Get
            Return CStr(Me.Item("CP"))
        End Get
        Set(ByVal Value As String)
            Me.Item("CP") = Value
        End Set
    End Property

    <System.ComponentModel.Browsable(False)> _
    <System.ComponentModel.ReadOnly(True)> _
    Public Property Email() As String
        Get
            Return CStr(Me.Item("Email"))
        End Get
        Set(ByVal Value As String)
            Me.Item("Email") = Value
        End Set
    End Property

    <System.ComponentModel.Browsable(False)> _
    <System.ComponentModel.ReadOnly(True)> _
    Public Property Web() As String
        Get
            Return CStr(Me.Item("Web"))
        End Get
        Set(ByVal Value As String)
            Me.Item("Web") = Value
        End Set
    End Property

    <System.ComponentModel.Browsable(False)> _
    <System.ComponentModel.ReadOnly(True)> _
    Public Property Observaciones() As String
        Get
            Return CStr(Me.Item("Observaciones"))
        End Get
        Set(ByVal Value As String)
            Me.Item("Observaciones") = Value
        End Set
    End Property

    <System.ComponentModel.Browsable(False)> _
    <System.ComponentModel.ReadOnly(True)> _
    Public Property Nif() As String
        Get
            Return CStr(Me.Item("NIF"))
        End Get
        Set(ByVal Value As String)
            Me.Item("NIF") = Value
        End Set
    End Property
#End Region

    Protected Overrides Sub OnUpdateRow(ByRef e As Pribeza.Data.UpdateEventArgs)
        ' The Portes cache is cleared for this ID before the base update runs, so cached Portes
        ' data for this transporter is not reused after its row changes. Removing this call would
        ' leave that cache out of step with the table.
        FENLEREN.Data.Cache.Cache.Portes.ClearCache(e.ID)
        MyBase.OnUpdateRow(e)
    End Sub

    Protected Overrides Sub OnSearchBegin(ByVal e As Pribeza.Data.SearchEventArgs)
        e.Title = "Búsqueda de transportistas"
        ' No joins are added here, so the filters and columns use bare field names without a table
        ' prefix.
        e.AddTextFilter("Nombre", Pribeza.Data.SearchCondition.BeginWith, "Nombre")
        e.AddTextFilter("Población", Pribeza.Data.SearchCondition.BeginWith, "Poblacion")
        e.AddColumn("Nombre")
        ' Telfs is shown under the caption Teléfono, and Poblacion under Población.
        e.AddColumn("Teléfono", "Telfs")
        e.AddColumn("Población", "Poblacion")
        ' The base handler runs after the title, filters and columns are set.
        MyBase.OnSearchBegin(e)
    End Sub

    Public Function NifDuplicado(ByVal Nif As String, ByVal ExcludeID As String) As Boolean
        ' A blank or whitespace-only NIF returns False without a query, so transporters without a
        ' NIF never clash. Nif must not be Nothing, because Trim is called on it.
        If Nif.Trim = String.Empty Then Return False
        ' This is the same check as Operarios.NifDuplicado, but on the NIF column. The schema is
        ' formatted into the SQL, while the values are passed as parameters.
        Dim S As String = String.Format("SELECT 1 FROM {0}.Transportistas WHERE NIF = @NIF AND ID <> @ID", Me.Schema)
        ' With ExcludeID set to the row being edited, saving that row with its own NIF finds no
        ' other match and returns False. A second transporter with the same NIF makes the scalar 1
        ' and the result True.
        Return Me.ICONN.ExecuteScalar(S, New System.Data.Common.DbParameter() {New System.Data.SqlClient.SqlParameter("@NIF", Nif), New System.Data.SqlClient.SqlParameter("@ID", ExcludeID)}) = 1
    End Function

End Class
End Namespace
