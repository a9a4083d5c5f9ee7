' Defines the table of balance guides, each with a 3-character fixed-length code and a
' 100-character Nombre that is searched with a contains filter. When a row is copied,
' OnAfterCopyRow calls the CopiaGuiaBalance stored procedure in the current schema, passing the
' source and destination IDs. The call runs inside the copy's own transaction.
Imports System.ComponentModel
Imports Pribeza.Common.wisPath
Imports System.Data.SqlClient

Namespace Maestros.Contabilidad
    <Common.Auditable("Maestros de Contabilidad", "Guia de balances contables", "GuiaBalances")> _
    Public Class GuiaBalances
        Inherits Common.DataTable
        Public Sub New()
            TableName = "GuiaBalances"
            Schema = Preferences.CurrentSchema
            MaxIdLenght = 3
            FixedLenght = True

            FieldCollection.AddText("Nombre", 100)
        End Sub

        <[ReadOnly](True)> _
        <Browsable(False)> _
        Public Property Nombre() As String
            Get
                Return Me.Item("Nombre")
            End Get

            Set(ByVal value As String)
                Me.Item("Nombre") = Value
            End Set
        End Property

        ''' <summary>
        ''' Agrega los filtros y las columnas a mostrar en la ventana de búsqueda
        ''' </summary>
        Protected Overrides Sub OnSearchBegin(ByVal e As Pribeza.Data.SearchEventArgs)
            e.Title = "Búsqueda de Guías contables"
            ' Criterios de búsqueda
            e.AddTextFilter("Nombre", Pribeza.Data.SearchCondition.Contains, "Nombre")

            ' Columnas a mostrar
            e.AddColumn("Nombre")
            MyBase.OnSearchBegin(e)
        End Sub

        Protected Overrides Sub OnAfterCopyRow(e As Pribeza.Data.AfterCopyEventArgs)
            Using oCmd As SqlCommand = ICONN.NewCommand
                oCmd.CommandType = CommandType.StoredProcedure
                oCmd.CommandText = Schema & ".CopiaGuiaBalance"

                oCmd.Parameters.Add(New SqlParameter("@Guia_origen", e.SourceID))
                oCmd.Parameters.Add(New SqlParameter("@Guia_destino", e.DestinationID))

                ' Enlisting in e.Transaction makes the procedure commit or roll back together with
                ' the copied row.
                oCmd.Transaction = e.Transaction

                Try
                    oCmd.ExecuteNonQuery()
                Catch ex As Exception
                    ' On failure the whole copy is rolled back, the exception is kept in
                    ' ICONN.LastErrorMsg, Cancel is set, and the method returns before the base
                    ' handler runs.
                    e.Transaction.Rollback()
                    ICONN.LastErrorMsg = ex
                    e.Cancel = True
                    Exit Sub
                End Try
            End Using

            MyBase.OnAfterCopyRow(e)
        End Sub

    End Class
End Namespace
