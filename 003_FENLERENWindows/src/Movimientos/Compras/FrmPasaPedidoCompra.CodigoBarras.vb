Imports System.ComponentModel
Imports Pribeza.WinForms
Imports FENLEREN.Data
Imports FENLEREN.Data.GlobalCompoments

Namespace Movimientos.Compras
    Partial Public Class FrmPasaPedidoCompra

        ' Lectura de códigos de barras: como en FrmPasaPedidoVenta, suma unidades a servir en las
        ' líneas del pedido que tienen el artículo leído.
        Private Sub TxtCodBar_Validating(sender As Object, e As CancelEventArgs) Handles TxtCodBar.Validating
            Dim CodBar As String = TxtCodBar.Text

            ErrorProvider.SetError(TxtCodBar, Nothing)

            If CodBar = String.Empty Then Exit Sub
            ' A leading "*" sets the multiplier for the next scan, e.g. "*12" multiplies the next scan
            ' by 12. No line is changed.
            If CodBar.Substring(0, 1) = "*" Then
                'Control de multiplicador
                Try
                    Dim Multiplicador As Decimal = CType(CodBar.Substring(1), Decimal)
                    'Control de OK
                    TxtMultiplicador.Value = Multiplicador
                    TxtCodBar.Text = String.Empty
                Catch eX As Exception
                    ErrorProvider.SetIconPadding(TxtCodBar, (ErrorProvider.Icon.Width * -1) - 2)
                    ErrorProvider.SetError(TxtCodBar, "Multiplicador No valido. Revise")
                    Audio.PlaySystemSound(System.Media.SystemSounds.Hand)
                End Try
                e.Cancel = True
                Exit Sub
            End If

            Dim Cd_Art As String = CodBar
            ' Fixed-length article codes are padded with zeros, e.g. "123" with 6 chars becomes
            ' "000123".
            If Preferences.CurrentEmpresa.CdArFixed Then Cd_Art = Cd_Art.PadLeft(Preferences.CurrentEmpresa.CdArChars, "0")

            Dim Unidades As Decimal = Nothing, Variante As String = Nothing,
                UdMedida As String = String.Empty, Lote As String = String.Empty,
                Fecha As Date? = Nothing, Cantidad As Decimal = Nothing

            ' Fills Lote and Fecha from the GS1-128 data in the code, when present.
            Validations.Validations.UnPackEan128(CodBar, Lote, Fecha)

            ' The scanned code is tried as a barcode first. Only if that fails is it read as an
            ' article code, using the zero-padded form.
            If Me.TArticulos.ReadByBarcode(CodBar, UdMedida, Variante, Unidades) OrElse Me.TArticulos.Read(Cd_Art) Then
                If Not Me.TArticulos.Found Then
                    ErrorProvider.SetIconPadding(TxtCodBar, (ErrorProvider.Icon.Width * -1) - 2)
                    ErrorProvider.SetError(TxtCodBar, "No se ha encontrado ningún artículo relacionado. Revise")
                    Audio.PlaySystemSound(System.Media.SystemSounds.Hand)
                    e.Cancel = True
                    Exit Sub
                End If
                Cd_Art = Me.TArticulos.ID
                ' A Decimal compared to Nothing is compared to 0, so a barcode with no units, or with
                ' 0, counts as 1. Cantidad is units times multiplier, e.g. a box of 6 scanned with
                ' multiplier 3 gives 18.
                If Unidades = Nothing Then Unidades = 1
                Cantidad = Unidades * TxtMultiplicador.Value
                ' Rows already holding the scanned lot come first, then rows with no lot, so a lot
                ' fills its own rows before claiming new ones.
                Dim Lines As List(Of Integer) = FindLineArticulo(Cd_Art, Variante, UdMedida, Lote)
                If Lines.Count <= 0 Then
                    Dim Msg As String = $"{vbCrLf}Artículo {Cd_Art} "

                    If Not String.IsNullOrEmpty(Variante) Then Msg += $"{vbCrLf}Variante {Variante}"
                    If Not String.IsNullOrEmpty(UdMedida) Then Msg += $"{vbCrLf}Unidad de medida {UdMedida}"
                    If Not String.IsNullOrEmpty(Lote) Then Msg += $"{vbCrLf}Lote {Lote}"

                    ErrorProvider.SetIconPadding(TxtCodBar, (ErrorProvider.Icon.Width * -1) - 2)
                    ErrorProvider.SetError(TxtCodBar, $"No se ha encontrado el artículo en los pedidos:{Msg}")
                    Audio.PlaySystemSound(System.Media.SystemSounds.Hand)
                    e.Cancel = True
                    Exit Sub
                End If
                Dim LineRows As New List(Of DGVRow)
                For Each Idx In Lines
                    LineRows.Add(DgvArticulos.Rows(Idx))
                Next
                Dim Movida As Boolean = False
                For Each LineRow In LineRows
                    Dim L As Integer = LineRow.RowIndex
                    If Cantidad <= 0 Then Exit For
                    ' A row takes units while it still has pending units. A full row takes more only
                    ' when it already carries the scanned non-empty lot.
                    If Not ((DgvArticulos.Rows(L).Cells(CldUdsPendiente.ColumnIndex).Value - DgvArticulos.Rows(L).Cells(CldUdsServir.ColumnIndex).Value) <= 0 And
                    (Lote <> DgvArticulos.Rows(L).Cells(ClLote.ColumnIndex).Value Or DgvArticulos.Rows(L).Cells(ClLote.ColumnIndex).Value = String.Empty)) Then
                        ' Moves the row to the top. After inserting the clone at 0, the original has
                        ' shifted to L + 1.
                        DgvArticulos.Rows.Insert(0, DgvArticulos.Rows(L).Clone)
                        DgvArticulos.Rows.RemoveAt(L + 1)
                        DgvArticulos.EnsureVisible(0, 0)
                        Movida = True

                        'Busco lugar para añadir la unidad a servir
                        Dim UdsFila As Decimal = 0

                        ' Takes what fits in this row and carries the rest to the next matching row.
                        ' Example: pending 5, to serve 2, scan of 10 puts 3 here and carries 7.
                        If (DgvArticulos.Rows(0).Cells(CldUdsPendiente.ColumnIndex).Value - DgvArticulos.Rows(0).Cells(CldUdsServir.ColumnIndex).Value) < Cantidad And
                            (Lote <> DgvArticulos.Rows(0).Cells(ClLote.ColumnIndex).Value Or DgvArticulos.Rows(0).Cells(ClLote.ColumnIndex).Value = String.Empty) Then
                            UdsFila += (DgvArticulos.Rows(0).Cells(CldUdsPendiente.ColumnIndex).Value - DgvArticulos.Rows(0).Cells(CldUdsServir.ColumnIndex).Value)
                            Cantidad -= UdsFila
                        Else
                            UdsFila += Cantidad
                            Cantidad = 0
                        End If

                        ' A lot was scanned on a row without that lot: the row is split. Row 0 keeps
                        ' only what is now served, with the lot, and the clone at row 1 keeps the rest
                        ' without it. Example: ordered 10, to serve 0, scan 4 of lot A gives row 0
                        ' ordered 4 (lot A) and row 1 ordered 6.
                        If Lote <> String.Empty AndAlso DgvArticulos.Rows(0).Cells(ClLote.ColumnIndex).Value <> Lote Then
                            If DgvArticulos.Rows(0).Cells(CldUdsPendiente.ColumnIndex).Value - DgvArticulos.Rows(0).Cells(CldUdsServir.ColumnIndex).Value > 0 Then
                                DgvArticulos.Rows.Insert(1, DgvArticulos.Rows(0).Clone)
                                DgvArticulos.Rows(0).Cells(CldUdsPedido.ColumnIndex).Value = DgvArticulos.Rows(0).Cells(CldUdsServir.ColumnIndex).Value + UdsFila
                                DgvArticulos.Rows(0).Cells(CldUdsPendiente.ColumnIndex).Value = DgvArticulos.Rows(0).Cells(CldUdsPedido.ColumnIndex).Value - DgvArticulos.Rows(0).Cells(CldUdsServido.ColumnIndex).Value
                                DgvArticulos.Rows(1).Cells(CldUdsPedido.ColumnIndex).Value -= DgvArticulos.Rows(1).Cells(CldUdsServir.ColumnIndex).Value + UdsFila
                                DgvArticulos.Rows(1).Cells(CldUdsServir.ColumnIndex).Value = 0
                                DgvArticulos.Rows(1).Cells(CldUdsServido.ColumnIndex).Value = 0
                                DgvArticulos.Rows(1).Cells(CldUdsPendiente.ColumnIndex).Value = DgvArticulos.Rows(1).Cells(CldUdsPedido.ColumnIndex).Value - DgvArticulos.Rows(1).Cells(CldUdsServido.ColumnIndex).Value
                            End If
                            DgvArticulos.Rows(0).Cells(ClLote.ColumnIndex).Value = Lote
                        End If

                        DgvArticulos.Rows(0).Cells(CldUdsServir.ColumnIndex).Value += UdsFila
                    End If
                Next

                ' Units left once every matching row is full go onto row 0, the last row moved to the
                ' top (or the first matching row when none was moved), and are served beyond the
                ' pending amount.
                If Cantidad > 0 Then DgvArticulos.Rows(If(Movida, 0, Lines(0))).Cells(CldUdsServir.ColumnIndex).Value += Cantidad

                TxtCodBar.Text = String.Empty
                ' The multiplier applies to one scan only.
                TxtMultiplicador.Value = 1
                e.Cancel = True
            End If
        End Sub

        Private Function FindLineArticulo(ByRef Articulo As String, ByRef Variante As String, ByRef UdMedida As String, ByRef Lote As String) As List(Of Integer)
            Dim result As New List(Of Integer)
            For Each R As DGVRow In DgvArticulos.Rows
                If R.Cells(ClLote.ColumnIndex).Value = String.Empty Then Continue For
                If R.Cells(CldArticulo.ColumnIndex).Value <> Articulo Then Continue For
                ' An empty unit of measure from the scan matches any unit.
                If R.Cells(ClUdMedida.ColumnIndex).DataValue <> UdMedida And UdMedida <> "" Then Continue For
                If R.Cells(ClIDVariante.ColumnIndex).DataValue <> Variante Then Continue For
                If R.Cells(ClLote.ColumnIndex).Value <> Lote Then Continue For
                result.Add(R.RowIndex)
            Next

            For Each R As DGVRow In DgvArticulos.Rows
                If R.Cells(ClLote.ColumnIndex).Value <> String.Empty Then Continue For
                If R.Cells(CldArticulo.ColumnIndex).Value <> Articulo Then Continue For
                If R.Cells(ClUdMedida.ColumnIndex).DataValue <> UdMedida And UdMedida <> "" Then Continue For
                If R.Cells(ClIDVariante.ColumnIndex).DataValue <> Variante Then Continue For
                result.Add(R.RowIndex)
            Next

            Return result
        End Function

        Private Sub TxtMultiplicador_ValueChanged(sender As Object, e As EventArgs) Handles TxtMultiplicador.ValueChanged
            Dim Lenght = TextRenderer.MeasureText(TxtMultiplicador.Text, TxtMultiplicador.Font)
            ' Grows with the text and never gets narrower than 50 pixels.
            TxtMultiplicador.Width = System.Math.Max(Lenght.Width + 10, 50)
        End Sub

    End Class
End Namespace
