' Caches whether each price list has VAT included. It reads the Tarifas table on first request and
' lets callers overwrite or drop single entries.
Imports System.Data.SqlClient
Imports System.Data.Common
Imports Pribeza.Data

Namespace Cache

    Public Class CacheTarifas
        Private DATA As New Dictionary(Of String, Boolean)

        Public Function GetIvaIncluido(Tarifa As String) As Boolean
            If Me.DATA.ContainsKey(Tarifa) = False Then Me.LoadData(Tarifa)

            If Me.DATA.ContainsKey(Tarifa) = False Then
                Return False
            Else
                Return Me.DATA(Tarifa)
            End If
        End Function
        ''' <summary>
        ''' Sets the flag without touching the database; it stays until ClearCache or LoadData
        ''' replaces it.
        ''' </summary>
        Public Sub SetIvaIncluido(Tarifa As String, IvaIncluido As Boolean)
            Me.DATA(Tarifa) = IvaIncluido
        End Sub

        ''' <summary>
        ''' The scalar is stored through CBool even when False, so a loaded price list is not
        ''' queried again until it is cleared.
        ''' </summary>
        Public Sub LoadData(Tarifa As String)
            Me.ClearCache(Tarifa)

            Dim SQL As String = String.Format("SELECT IvaIncluido FROM {0}.Tarifas WHERE ID = @Tarifa", GlobalCompoments.Preferences.CurrentSchema)
            Dim Parametro As SqlClient.SqlParameter = New SqlClient.SqlParameter("@Tarifa", Tarifa)

            Me.DATA(Tarifa) = CBool(CType(GlobalCompoments.Preferences.CurrentConection, IConn).ExecuteScalar(SQL, New DbParameter() {Parametro}))
        End Sub

        Public Sub ClearCache(Tarifa As String)
            If Me.DATA.ContainsKey(Tarifa) Then
                Me.DATA.Remove(Tarifa)
            End If
        End Sub
        Public Sub ClearCache()
            Me.DATA.Clear()
        End Sub
    End Class

End Namespace
