' Caches freight-rate bands per carrier and prices a shipment by its weight. GetImporte loads a
' carrier's bands on first use through LoadData, which orders them by descending Peso so that the
' first band at or below the weight is the one that applies. Schema and connection come from the
' global preferences, and either ClearCache overload forces a reload.
Imports FENLEREN.Data.Maestros
Imports Pribeza.Data
Imports System.Data.Common
Imports System.Data

Namespace Cache

    Public Class CachePortes
        Private DATA As New Dictionary(Of String, List(Of Porte))
        Private Comparer As New PorteComparer

        Private Structure Porte
            Dim Peso As Decimal
            Dim Precio As Decimal
            Dim TipoTarifa As Otros.TarifaTranportes.TiposDePrecio

        End Structure

        ''' <summary>
        ''' Returns Default when the carrier's bands could not be loaded or there are none.
        ''' Otherwise it picks the heaviest threshold at or below Peso: with bands at 0, 10 and 50,
        ''' a weight of 30 uses the 10 band. Unitario bands charge their Precio flat, and other
        ''' types charge Precio times the weight. When every threshold is above Peso the result is
        ''' 0, not Default.
        ''' </summary>
        Public Function GetImporte(Transportista As String, Peso As Decimal, [Default] As Decimal) As Decimal
            If Me.DATA.ContainsKey(Transportista) = False Then Me.LoadData(Transportista)

            If Me.DATA.ContainsKey(Transportista) = False Then
                Return [Default]
            Else
                If Me.DATA(Transportista).Count = 0 Then Return [Default]
            End If

            For Each Item In Me.DATA(Transportista)
                If Item.Peso <= Peso Then
                    If Item.TipoTarifa = Otros.TarifaTranportes.TiposDePrecio.Unitario Then
                        Return Item.Precio

                    Else
                        Return Item.Precio * Peso

                    End If
                End If
            Next

            Return Nothing
        End Function
        Public Sub LoadData(Transportista As String)
            ' Removing the entry first means that if the reader comes back Nothing the carrier has
            ' no entry, and GetImporte falls back to Default.
            Me.ClearCache(Transportista)

            Dim SQL As String = String.Format("SELECT Peso, Precio, TipoPrecio FROM {0}.TarifaTranportes WHERE Transporte = @Transporte", GlobalCompoments.Preferences.CurrentSchema)
            Dim Parametro As New SqlClient.SqlParameter("@Transporte", Transportista)

            Using DR As IDataReader = CType(GlobalCompoments.Preferences.CurrentConection, IConn).ExecuteRead(SQL, New DbParameter() {Parametro})
                If DR Is Nothing Then Return

                Me.DATA(Transportista) = New List(Of Porte)
                While DR.Read
                    Me.DATA(Transportista).Add(New Porte With {.Peso = DR("Peso"), .Precio = DR("Precio"), .TipoTarifa = DR("TipoPrecio")})
                End While
                ' An ascending sort followed by Reverse gives descending Peso, which the
                ' first-match loop in GetImporte relies on.
                Me.DATA(Transportista).Sort(Comparer)
                Me.DATA(Transportista).Reverse()
            End Using
        End Sub

        Public Sub ClearCache(Transporte As String)
            If Me.DATA.ContainsKey(Transporte) Then
                Me.DATA.Remove(Transporte)
            End If
        End Sub
        Public Sub ClearCache()
            Me.DATA.Clear()
        End Sub

        Private Class PorteComparer
            Implements IComparer(Of Porte)

            Public Function Compare(x As Porte, y As Porte) As Integer Implements IComparer(Of Porte).Compare
                Return x.Peso.CompareTo(y.Peso)
            End Function
        End Class
    End Class

End Namespace
