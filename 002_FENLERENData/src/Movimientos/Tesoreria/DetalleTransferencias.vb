Namespace Movimientos.Tesoreria
    ''' <summary>
    ''' The lines of a transfer batch (Transferencias): beneficiary, account, amount and the ledger
    ''' account the payment is posted to.
    ''' </summary>
    <Common.Auditable("Movimiento de Tesorería", "Transferencias (Lineas de Detalle)", "DetalleTransferencias")>
    Public Class DetalleTransferencias
        Inherits Common.DataTable

        ''' <summary>
        ''' Columns of a transfer line. Transferencia, 8 characters wide like the IDs of
        ''' Transferencias, is the foreign key to the batch. Referencia takes up to 35 characters
        ''' and Concepto up to 140. ExportSEPA writes Referencia as EndToEndId and cuts Concepto at
        ''' 140 for the remittance text. Nombre allows 200, but the export cuts it to 70.
        ''' </summary>
        Public Sub New()
            MyBase.MaxIdLenght = 10
            MyBase.TableName = "DetalleTransferencias"
            MyBase.Schema = GlobalCompoments.Preferences.CurrentSchema

            MyBase.FieldCollection.AddText("Transferencia", 8).IsForeignKey = True
            MyBase.FieldCollection.AddNumeric("SortIndex")
            MyBase.FieldCollection.AddText("Referencia", 35)
            MyBase.FieldCollection.AddText("Nombre", 200)
            ' ExportSEPA writes the NIF with everything except A-Z and 0-9 removed, so separators
            ' typed here are dropped in the file.
            MyBase.FieldCollection.AddText("Nif", 15)
            ' ExportSEPA refuses the whole batch if any line has a blank Iban, and passes the
            ' value through GetIBAN before writing it.
            MyBase.FieldCollection.AddText("Iban", 40)
            ' The beneficiary's bank code. ExportSEPA looks it up in Main.Bancos to fetch the
            ' SWIFT, and leaves out the creditor agent when there is none.
            MyBase.FieldCollection.AddText("Banco", 4, True)
            ' ExportSEPA requires every line's Importe to be above zero, and adds the amounts up
            ' for the batch control sums.
            MyBase.FieldCollection.AddNumeric("Importe", 2)
            MyBase.FieldCollection.AddText("Concepto", 140)
            ' CuentaContable, 12 characters wide, is the ledger account the line posts to. The
            ' SEPA export does not read it.
            MyBase.FieldCollection.AddText("CuentaContable", 12, True)
        End Sub

        <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
        Public Property Transferencia As String
            Get
                Return Me.Item("Transferencia")
            End Get
            Set(ByVal value As String)
                Me.Item("Transferencia") = value
            End Set
        End Property

        ''' <summary>
        ''' ExportSEPA writes the transactions ordered by SortIndex, then by ID.
        ''' </summary>
        <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
        Public Property SortIndex As Integer
            Get
                Return Me.Item("SortIndex")
            End Get
            Set(ByVal value As Integer)
                Me.Item("SortIndex") = value
            End Set
        End Property

        <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
        Public Property Referencia As String
            Get
                Return Me.Item("Referencia")
            End Get
            Set(ByVal value As String)
                Me.Item("Referencia") = value
            End Set
        End Property

        <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
        Public Property Nombre As String
            Get
                Return Me.Item("Nombre")
            End Get
            Set(ByVal value As String)
                Me.Item("Nombre") = value
            End Set
        End Property

        <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
        Public Property Nif As String
            Get
                Return Me.Item("Nif")
            End Get
            Set(ByVal value As String)
                Me.Item("Nif") = value
            End Set
        End Property

        <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
        Public Property Iban As String
            Get
                Return Me.Item("Iban")
            End Get
            Set(ByVal value As String)
                Me.Item("Iban") = value
            End Set
        End Property

        <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
        Public Property Banco As String
            Get
                Return Me.Item("Banco")
            End Get
            Set(ByVal value As String)
                Me.Item("Banco") = value
            End Set
        End Property

        <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
        Public Property Importe As Decimal
            Get
                Return Me.Item("Importe")
            End Get
            Set(ByVal value As Decimal)
                Me.Item("Importe") = value
            End Set
        End Property

        <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
        Public Property Concepto As String
            Get
                Return Me.Item("Concepto")
            End Get
            Set(ByVal value As String)
                Me.Item("Concepto") = value
            End Set
        End Property

        <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
        Public Property CuentaContable As String
            Get
                Return Me.Item("CuentaContable")
            End Get
            Set(ByVal value As String)
                Me.Item("CuentaContable") = value
            End Set
        End Property

    End Class
End Namespace
