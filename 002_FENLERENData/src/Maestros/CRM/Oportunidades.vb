' Maps the CrmOportunidades table, with IDs of up to eight characters, to typed properties that
' each read and write one field of the current row through Item. The search dialog left-joins
' eight lookup tables under short aliases, and its filters and result columns use those aliases to
' show and search client, contact, seller and status names. Copying an opportunity happens in two
' steps. Before the copy, the row is reset to an open state dated today. After the copy, the tasks
' linked to the new ID are reset within the copy's transaction.
Imports FENLEREN.Data.Common

Namespace Maestros.CRM
<Auditable("Maestros de CRM", "Resultados de oportunidades", "CrmOportunidades")> _
Public Class Oportunidades 
    Inherits DataTable

    ''' <summary>
    ''' Fields are built in the order given, and the text lengths bound each column, e.g. Cliente
    ''' and ContactoCliente take codes of up to six characters, while Vendedor, Estado and the other
    ''' lookup codes take up to three.
    ''' </summary>
    Public Sub New()
        MyBase.MaxIdLenght = 8
        MyBase.TableName = "CrmOportunidades"
        MyBase.Schema = GlobalCompoments.Preferences.CurrentSchema

        MyBase.FieldCollection.AddDate("Fecha")
        MyBase.FieldCollection.AddText("Descripcion", 200)
        MyBase.FieldCollection.AddNumeric("TipoCliente")
        MyBase.FieldCollection.AddText("Cliente", 6, True)
        MyBase.FieldCollection.AddText("Delegacion", 4, True)
        MyBase.FieldCollection.AddText("ClientePotencial", 6, True)
        MyBase.FieldCollection.AddText("ContactoCliente", 6, True)
        MyBase.FieldCollection.AddText("Vendedor", 3)
        MyBase.FieldCollection.AddText("UnidadNegocio", 3)
        MyBase.FieldCollection.AddText("CanalEntrada", 3)
        MyBase.FieldCollection.AddText("Estado", 3)
        MyBase.FieldCollection.AddNumeric("Probabilidad")
        MyBase.FieldCollection.AddNumeric("Importe")
        ' FechaEstimada and FechaCierre are the dates exposed as Date? below, so an opportunity
        ' can have no estimated or closing date.
        MyBase.FieldCollection.AddDate("FechaEstimada", False, True)
        MyBase.FieldCollection.AddText("MotivoCierre", 3, True)
        MyBase.FieldCollection.AddDate("FechaCierre", False, True)
        MyBase.FieldCollection.AddText("Oferta", 20)
        MyBase.FieldCollection.AddText("Pedido", 10, True)
        MyBase.FieldCollection.AddText("Observaciones")
    End Sub

    ''' <summary>
    ''' Each property wraps one field of the current row, and the attributes keep these properties
    ''' read-only in property grids and hide them there, so they serve code rather than the designer
    ''' UI.
    ''' </summary>
    <ComponentModel.ReadOnly(True)>
    <ComponentModel.Browsable(False)>
    Public Property Descripcion As String
        Get
            Return MyBase.Item("Descripcion")
        End Get
        Set(value As String)
            MyBase.Item("Descripcion") = value
        End Set
    End Property

    <ComponentModel.ReadOnly(True)>
    <ComponentModel.Browsable(False)>
    Public Property Fecha As Date
        Get
            Return MyBase.Item("Fecha")
        End Get
        Set(value As Date)
            MyBase.Item("Fecha") = value
        End Set
    End Property

    <ComponentModel.ReadOnly(True)>
    <ComponentModel.Browsable(False)>
    Public Property Tipocliente As Integer
        Get
            Return MyBase.Item("Tipocliente")
        End Get
        Set(value As Integer)
            MyBase.Item("tipocliente") = value
        End Set
    End Property

    <ComponentModel.ReadOnly(True)>
    <ComponentModel.Browsable(False)>
    Public Property Cliente As String
        Get
            Return MyBase.Item("Cliente")
        End Get
        Set(value As String)
            MyBase.Item("cliente") = value
        End Set
    End Property

    <ComponentModel.ReadOnly(True)>
    <ComponentModel.Browsable(False)>
    Public Property Delegacion As String
        Get
            Return MyBase.Item("Delegacion")
        End Get
        Set(value As String)
            MyBase.Item("Delegacion") = value
        End Set
    End Property

    <ComponentModel.ReadOnly(True)>
    <ComponentModel.Browsable(False)>
    Public Property ClientePotencial As String
        Get
            Return MyBase.Item("ClientePotencial")
        End Get
        Set(value As String)
            MyBase.Item("ClientePotencial") = value
        End Set
    End Property

    <ComponentModel.ReadOnly(True)>
    <ComponentModel.Browsable(False)>
    Public Property ContactoCliente As String
        Get
            Return MyBase.Item("ContactoCliente")
        End Get
        Set(value As String)
            MyBase.Item("ContactoCliente") = value
        End Set
    End Property

    <ComponentModel.ReadOnly(True)>
    <ComponentModel.Browsable(False)>
    Public Property Vendedor As String
        Get
            Return MyBase.Item("Vendedor")
        End Get
        Set(value As String)
            MyBase.Item("Vendedor") = value
        End Set
    End Property

    <ComponentModel.ReadOnly(True)>
    <ComponentModel.Browsable(False)>
    Public Property UnidadNegocio As String
        Get
            Return MyBase.Item("UnidadNegocio")
        End Get
        Set(value As String)
            MyBase.Item("UnidadNegocio") = value
        End Set
    End Property

    <ComponentModel.ReadOnly(True)>
    <ComponentModel.Browsable(False)>
    Public Property CanalEntrada As String
        Get
            Return MyBase.Item("CanalEntrada")
        End Get
        Set(value As String)
            MyBase.Item("canalEntrada") = value
        End Set
    End Property

    <ComponentModel.ReadOnly(True)>
    <ComponentModel.Browsable(False)>
    Public Property Estado As String
        Get
            Return MyBase.Item("Estado")
        End Get
        Set(value As String)
            MyBase.Item("Estado") = value
        End Set
    End Property

    ''' <summary>
    ''' The value is read back as Int16, so the stored number must fit in -32768..32767 for the
    ''' getter's conversion to succeed.
    ''' </summary>
    <ComponentModel.ReadOnly(True)>
    <ComponentModel.Browsable(False)>
    Public Property Probabilidad As Int16
        Get
            Return MyBase.Item("Probabilidad")
        End Get
        Set(value As Int16)
            MyBase.Item("probabilidad") = value
        End Set
    End Property

    <ComponentModel.ReadOnly(True)>
    <ComponentModel.Browsable(False)>
    Public Property Importe As Decimal
        Get
            Return MyBase.Item("Importe")
        End Get
        Set(value As Decimal)
            MyBase.Item("Importe") = value
        End Set
    End Property

    ''' <summary>
    ''' The property is nullable so that an unset estimated date can be assigned as Nothing, as
    ''' OnCopyRow does.
    ''' </summary>
    <ComponentModel.ReadOnly(True)>
    <ComponentModel.Browsable(False)>
    Public Property FechaEstimada As Date?
        Get
            Return MyBase.Item("FechaEstimada")
        End Get
        Set(value As Date?)
            MyBase.Item("FechaEstimada") = value
        End Set
    End Property

    <ComponentModel.ReadOnly(True)>
    <ComponentModel.Browsable(False)>
    Public Property MotivoCierre As String
        Get
            Return MyBase.Item("MotivoCierre")
        End Get
        Set(value As String)
            MyBase.Item("MotivoCierre") = value
        End Set
    End Property

    <ComponentModel.ReadOnly(True)>
    <ComponentModel.Browsable(False)>
    Public Property Fechacierre As Date?
        Get
            Return MyBase.Item("Fechacierre")
        End Get
        Set(value As Date?)
            MyBase.Item("FechaCierre") = value
        End Set
    End Property

    <ComponentModel.ReadOnly(True)>
    <ComponentModel.Browsable(False)>
    Public Property Oferta As String
        Get
            Return MyBase.Item("oferta")
        End Get
        Set(value As String)
            MyBase.Item("oferta") = value
        End Set
    End Property

    <ComponentModel.ReadOnly(True)>
    <ComponentModel.Browsable(False)>
    Public Property Pedido As String
        Get
            Return MyBase.Item("Pedido")
        End Get
        Set(value As String)
            MyBase.Item("Pedido") = value
        End Set
    End Property

    <ComponentModel.ReadOnly(True)>
    <ComponentModel.Browsable(False)>
    Public Property Observaciones As String
        Get
            Return MyBase.Item("Observaciones")
        End Get
        Set(value As String)
            MyBase.Item("Observaciones") = value
        End Set
    End Property

    ''' <summary>
    ''' Relations come first because the filters and columns below refer to their aliases, and the
    ''' base handler is called last, once everything is in place.
    ''' </summary>
    Protected Overrides Sub OnSearchBegin(e As Pribeza.Data.SearchEventArgs)
        e.Title = "Búsqueda de oportunidades"

        ' This Vendedores instance is attached as the RelatedTable of the seller filter further
        ' down.
        Dim vend As New Maestros.Otros.Vendedores

        ' Each relation is a left join from a code field to the lookup table's ID, so an
        ' opportunity with no contact, client or closing reason is still listed, with NULL in the
        ' joined columns.
        e.AddRelation(Schema, "Contactos", "ContactoCliente", "ID", Pribeza.Data.RelationType.LeftJoin, "CT")
        e.AddRelation(Schema, "Clientes", "Cliente", "ID", Pribeza.Data.RelationType.LeftJoin, "CL")
        e.AddRelation(Schema, "ClientesPotenciales", "ClientePotencial", "ID", Pribeza.Data.RelationType.LeftJoin, "CP")
        e.AddRelation(Schema, "Vendedores", "Vendedor", "ID", Pribeza.Data.RelationType.LeftJoin, "VD")
        e.AddRelation(Schema, "CrmUndNegocio", "UnidadNegocio", "ID", Pribeza.Data.RelationType.LeftJoin, "UN")
        e.AddRelation(Schema, "CrmCanalEntrada", "CanalEntrada", "ID", Pribeza.Data.RelationType.LeftJoin, "CE")
        e.AddRelation(Schema, "CrmEstado", "Estado", "ID", Pribeza.Data.RelationType.LeftJoin, "ST")
        e.AddRelation(Schema, "CrmMotivoCierre", "MotivoCierre", "ID", Pribeza.Data.RelationType.LeftJoin, "MC")

        ' Columns of the opportunity table are qualified with TableName so they stay unambiguous
        ' once the joined tables are part of the query.
        e.AddTextFilter("Descripción de la oferta", Pribeza.Data.SearchCondition.Like, String.Format("{0}.Descripcion", TableName))
        ' One box searches four name columns across real and potential clients, so a typed name
        ' finds the opportunity whichever of Cliente or ClientePotencial is filled.
        e.AddTextFilter("Nombre de Cliente", Pribeza.Data.SearchCondition.Like, "CL.NombreFiscal", "CL.NombreComercial", "CP.NombreFiscal", "CP.NombreComercial")
        e.AddTextFilter("Nombre del Contacto", Pribeza.Data.SearchCondition.Like, "CT.Nombre")
        ' Each Desde/Hasta pair gives inclusive bounds, so setting both to the same day matches
        ' Fecha by >= and <= that day.
        e.AddDatePickerFilter("Desde Fecha Alta", Pribeza.Data.SearchCondition.EqualsOrBigger, String.Format("{0}.Fecha", TableName))
        e.AddDatePickerFilter("Hasta Fecha Alta", Pribeza.Data.SearchCondition.EqualsOrSmaller, String.Format("{0}.Fecha", TableName))
        e.AddDatePickerFilter("Desde Fecha Cierre", Pribeza.Data.SearchCondition.EqualsOrBigger, String.Format("{0}.FechaCierre", TableName))
        e.AddDatePickerFilter("Hasta Fecha Cierre", Pribeza.Data.SearchCondition.EqualsOrSmaller, String.Format("{0}.FechaCierre", TableName))
        ' This filter requires an exact match on the seller code of up to three characters, and
        ' the returned filter gets the Vendedores table as its RelatedTable.
        e.AddTextFilter("Vendedor", Pribeza.Data.SearchCondition.Equal, True, 3, String.Format("{0}.Vendedor", TableName)).RelatedTable = vend

        ' Each combo lists Nombre from a lookup table in the current schema and compares the
        ' chosen entry with the matching code column by equality.
        e.AddComboBoxFilter("Unidad de Negocio", Pribeza.Data.SearchCondition.Equal, Schema & ".CrmUndNegocio", "Nombre", String.Format("{0}.UnidadNegocio", TableName)).CanDelete = True
        e.AddComboBoxFilter("Canal de entrada", Pribeza.Data.SearchCondition.Equal, Schema & ".CrmCanalEntrada", "Nombre", String.Format("{0}.CanalEntrada", TableName)).CanDelete = True
        e.AddComboBoxFilter("Estado de la oportunidad", Pribeza.Data.SearchCondition.Equal, Schema & ".CrmEstado", "Nombre", String.Format("{0}.Estado", TableName)).CanDelete = True
        e.AddComboBoxFilter("Motivo de cierre", Pribeza.Data.SearchCondition.Equal, Schema & ".CrmMotivoCierre", "Nombre", String.Format("{0}.MotivoCierre", TableName)).CanDelete = True

        Dim CbsCerradas As Pribeza.Data.SearchComboBoxField
        ' Open or closed is decided by MotivoCierre alone, not by FechaCierre. This combo has no
        ' source list and gets its two items by hand. The Is condition pairs the column with the
        ' item's value, so choosing SI gives MotivoCierre IS NOT NULL and choosing NO gives
        ' MotivoCierre IS NULL.
        CbsCerradas = e.AddComboBoxFilter("¿Oportunidad Cerrada?",
                                    Pribeza.Data.SearchCondition.[Is],
                                    New String() {},
                                    String.Format("{0}.MotivoCierre", TableName))

        CbsCerradas.CanDelete = True
        CbsCerradas.ResultType = Pribeza.WinForms.DbContentType.Text
        CbsCerradas.ComboBoxItems.Add(New Pribeza.WinForms.ExtendedComboItem("SI", "NOT NULL"))
        CbsCerradas.ComboBoxItems.Add(New Pribeza.WinForms.ExtendedComboItem("NO", "NULL"))

        e.AddColumn("Fecha Alta", String.Format("{0}.Fecha", TableName))
        e.AddColumn("Descripción", String.Format("{0}.Descripcion", TableName))
        ' The column shows the client code and falls back to the potential client's code when
        ' Cliente is NULL, e.g. Cliente NULL with ClientePotencial P00012 displays P00012.
        e.AddColumn("Código Cliente", String.Format("ISNULL({0}.Cliente, {1}.ClientePotencial)", TableName, TableName))
        ' The name uses the same fallback, taken from whichever of the CL or CP joins matched.
        e.AddColumn("Nombre Fiscal", "ISNULL(CL.NombreFiscal, CP.NombreFiscal)")
        e.AddColumn("Nombre Contacto", "CT.Nombre")
        e.AddColumn("Vendedor", "VD.Nombre")
        e.AddColumn("Unidad Negocio", "UN.Nombre")
        e.AddColumn("Canal Entrada", "CE.Nombre")
        e.AddColumn("Estado", "ST.Nombre")
        e.AddColumn("Fecha Cierre", String.Format("{0}.FechaCierre", TableName))
        e.AddColumn("Motivo Cierre", "MC.Nombre")

        MyBase.OnSearchBegin(e)
    End Sub

    ''' <summary>
    ''' Before the copy is stored, the row takes today as its date and loses its closing date,
    ''' estimated date and closing reason, so the copy starts as a new open opportunity. Client,
    ''' seller, amount and the other fields are not touched here.
    ''' </summary>
    Protected Overrides Sub OnCopyRow(e As Pribeza.Data.DbCancelEventArgs)
        Fecha = Today
        Fechacierre = Nothing
        FechaEstimada = Nothing
        MotivoCierre = String.Empty

        MyBase.OnCopyRow(e)
    End Sub

    ''' <summary>
    ''' This runs once the copy exists, and e.DestinationID holds the new opportunity's ID.
    ''' </summary>
    Protected Overrides Sub OnAfterCopyRow(e As Pribeza.Data.AfterCopyEventArgs)
        Dim Qry As String

        ' Every task linked to the new opportunity is reset: the creation date becomes today
        ' without a time part, the due and completion dates are cleared, and progress returns to
        ' 0. Only Schema is formatted into the text, while the ID is passed as a parameter.
        Qry = String.Format("UPDATE {0}.CrmTareas SET " &
                            "FechaCreacion = CAST(GetDate() AS Date), FechaVencimiento = NULL, " &
                            "FechaRealizacion = NULL, Progreso = 0 WHERE CrmOportunidad = @ID", Schema)
        ' Passing e.Transaction runs the update within the same transaction as the copy rather
        ' than on its own.
        ICONN.ExecuteNonQuery(Qry, e.Transaction, New SqlClient.SqlParameter("@ID", e.DestinationID))

        MyBase.OnAfterCopyRow(e)
    End Sub
End Class
End Namespace
