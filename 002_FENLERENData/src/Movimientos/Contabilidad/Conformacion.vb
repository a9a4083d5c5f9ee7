' Maps the Conformacion table of the current schema. Each row links an invoice detail line to a
' delivery note or a return and carries two amounts. The constructor declares the columns, and the
' properties read and write them by column name. The shared FillFacturas lists the invoices linked
' to a given note or return in a list view.
Imports Pribeza
Imports FENLEREN.Data.Common
Imports System.Windows.Forms

Namespace Movimientos.Contabilidad
    <Auditable("Movimiento de Contabilidad", "Detalle de conformación de compras", "Conformacion")>
    Public Class Conformacion
        Inherits DataTable

        Public Sub New()

            FixedLenght = True
            MaxIdLenght = 10
            Schema = GlobalCompoments.Preferences.CurrentSchema
            TableName = "Conformacion"

            FieldCollection.AddText("DetalleFactura", 10, False)
            FieldCollection.AddText("Albaran", 10, True)
            FieldCollection.AddText("Devolucion", 10, True)
            FieldCollection.AddNumeric("Req", 2, False)
            FieldCollection.AddNumeric("Neto", 2, False)

        End Sub

        <System.ComponentModel.Browsable(False)>
        <System.ComponentModel.[ReadOnly](True)>
        Public Property DetalleFactura() As String
            Get
                Return Me("DetalleFactura")
            End Get
            Set(Value As String)
                Me("DetalleFactura") = Value
            End Set
        End Property

        <System.ComponentModel.Browsable(False)>
        <System.ComponentModel.[ReadOnly](True)>
        Public Property Albaran() As String
            Get
                Return Me("Albaran")
            End Get
            Set(Value As String)
                Me("Albaran") = Value
            End Set
        End Property

        <System.ComponentModel.Browsable(False)>
        <System.ComponentModel.[ReadOnly](True)>
        Public Property Devolucion() As String
            Get
                Return Me("Devolucion")
            End Get
            Set(Value As String)
                Me("Devolucion") = Value
            End Set
        End Property

        <System.ComponentModel.Browsable(False)>
        <System.ComponentModel.[ReadOnly](True)>
        Public Property Recargo() As Decimal
            Get
                ' Recargo is stored in the column named Req, so renaming either one means changing
                ' both the field declaration and this property.
                Return Me("Req")
            End Get
            Set(value As Decimal)
                Me("Req") = value
            End Set
        End Property

        <System.ComponentModel.Browsable(False)>
        <System.ComponentModel.[ReadOnly](True)>
        Public Property Neto() As Decimal
            Get
                Return Me("Neto")
            End Get
            Set(value As Decimal)
                Me("Neto") = value
            End Set
        End Property

        Public Shared Sub FillFacturas(Control As WinForms.ListView, Albaran As String, Devolucion As String)

            ' The list is cleared first, so when no reader or no rows come back the control is
            ' left empty.
            DirectCast(Control, ListView).Items.Clear()

            ' DISTINCT turns several detail lines of the same invoice into one list row. The LEFT
            ' JOINs keep links whose detail or invoice is missing, and the loop drops those. A
            ' link matches when either its delivery note or its return equals the corresponding
            ' parameter.
            Dim CmdText As String = String.Format("SELECT DISTINCT C.FechaFactura, C.Nfra, C.ImporteTotal, C.Comentario, C.Ejercicio, C.ID
	                                FROM {0}.Conformacion A
	                                LEFT JOIN {1}.DetalleFacturasRecibidas B ON B.ID = A.DetalleFactura
	                                LEFT JOIN {2}.FacturasRecibidas C ON C.Ejercicio = B.Ejercicio AND C.ID = B.FacturaRecibida
                                    WHERE Albaran = @Albaran OR Devolucion = @Devolucion",
                                    GlobalCompoments.Preferences.CurrentSchema, GlobalCompoments.Preferences.CurrentSchema, GlobalCompoments.Preferences.CurrentSchema)

            Dim ParamAlbaran As New SqlClient.SqlParameter("@Albaran", Albaran)
            Dim ParamDevolucion As New SqlClient.SqlParameter("@Devolucion", Devolucion)

            Using RDR As SqlClient.SqlDataReader = DirectCast(GlobalCompoments.Preferences.CurrentConection.ExecuteRead(CmdText, ParamAlbaran, ParamDevolucion), SqlClient.SqlDataReader)

                ' Leaving here inside Using still disposes the reader, and BeginUpdate has not yet
                ' been called.
                If RDR Is Nothing Then Exit Sub
                ' Repainting stops while rows are added. EndUpdate below must run for the control
                ' to repaint.
                DirectCast(Control, ListView).BeginUpdate()

                While RDR.Read
                    ' A link whose invoice row is not found comes back with null invoice columns
                    ' and names no invoice, so it is not listed.
                    If IsDBNull(RDR("ID")) Then Continue While

                    ' Columns are the date as dd/MM/yyyy, the invoice number, the total with two
                    ' decimals, a leading zero and digit grouping, and the comment.
                    Dim Item As ListViewItem = New ListViewItem(Format(RDR("FechaFactura"), "dd/MM/yyyy"))
                    Item.SubItems.Add(RDR("Nfra"))
                    Item.SubItems.Add(FormatNumber(RDR("ImporteTotal"), 2, TriState.True, TriState.False, TriState.True))
                    Item.SubItems.Add(RDR("Comentario"))
                    ' The tag keeps Ejercicio and ID, the pair that identifies a FacturasRecibidas
                    ' row in the join, so a selected item leads back to its invoice.
                    Item.Tag = New Tuple(Of Short, String)(RDR("Ejercicio"), RDR("ID"))

                    DirectCast(Control, ListView).Items.Add(Item)
                End While
                ' Widths are fitted first to cell content and then to the header text.
                DirectCast(Control, ListView).AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
                DirectCast(Control, ListView).AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
                DirectCast(Control, ListView).EndUpdate()

            End Using

        End Sub

    End Class
End Namespace
