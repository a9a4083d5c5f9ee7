' Numeric grid column whose cells are DgvNumericCell, with content, title and summary all
' right-aligned. Each numeric setting is stored on the cell template, which is the value the
' getters return. When the column is in a grid that has a pending new row, the setters also copy
' the setting into that row's cell so the row already on screen shows it. DoUpdateSummaryCell
' totals the column into the summary cell.
Imports System.ComponentModel
Imports System.Drawing

Namespace WinForms
    ''' <summary>
    ''' Representa una columna de la cuadricula de datos donde el tipo de sus celdas es un objeto DgvNumericCell.
    ''' </summary>
    ''' <remarks></remarks>
    Public Class DGVNumericColumn
        Inherits DgvColumn

        ''' <summary>
        ''' The template cell is handed to the base constructor; the three alignments then make
        ''' cells, header and total line up on the right edge.
        ''' </summary>
        Public Sub New()
            MyBase.New(New DgvNumericCell)
            Me.DefaultCellStyle.Align = DGVContentAlignment.MiddleRight
            Me.ColumnTitleAlignment = ContentAlignment.MiddleRight
            Me.SummaryCellStyle.Align = DGVContentAlignment.MiddleRight
        End Sub

        ''' <summary>
        ''' The getter reads the template. The setter writes the template and then the new-row cell
        ''' at ColumnIndex, and the five properties below repeat this pattern.
        ''' </summary>
        <Description("Indica el color de texto de la celda cuando se superan MaxRangeValue o MinRangeValue"), Category("Comportamiento"), DefaultValue(GetType(Color), "Red")>
        Public Property OutOfRangeCOlor As Color
            Get
                Return CType(CellTemplate, DgvNumericCell).OutOfRangeColor
            End Get
            Set(value As Color)
                ' Without this copy the new row created before the change would keep the old
                ' color.
                CType(CellTemplate, DgvNumericCell).OutOfRangeColor = value
                If DataGrid IsNot Nothing AndAlso DataGrid.Rows.HasNewRow Then
                    CType(DataGrid.Rows.NewRow.Cells(ColumnIndex), DgvNumericCell).OutOfRangeColor = value
                End If
            End Set
        End Property

        <Description("Indica el valor máximo para que cambie el color de texto de la celda"), Category("Comportamiento")>
        Public Property MaxRangeValue As Decimal
            Get
                Return CType(CellTemplate, DgvNumericCell).MaxRangeValue
            End Get
            Set(value As Decimal)
                CType(CellTemplate, DgvNumericCell).MaxRangeValue = value
                If DataGrid IsNot Nothing AndAlso DataGrid.Rows.HasNewRow Then
                    CType(DataGrid.Rows.NewRow.Cells(ColumnIndex), DgvNumericCell).MaxRangeValue = value
                End If
            End Set
        End Property

        <Description("Indica el valor máximo que el usuario podrá insertar en las celdas de esta columna"), Category("Comportamiento")>
        Public Property MaxValue As Decimal
            Get
                Return CType(CellTemplate, DgvNumericCell).MaxValue
            End Get
            Set(value As Decimal)
                CType(CellTemplate, DgvNumericCell).MaxValue = value
                If DataGrid IsNot Nothing AndAlso DataGrid.Rows.HasNewRow Then
                    CType(DataGrid.Rows.NewRow.Cells(ColumnIndex), DgvNumericCell).MaxValue = value
                End If
            End Set
        End Property

        <Description("Indica el valor mínimo para que cambie el color de texto de la celda"), Category("Comportamiento")>
        Public Property MinRangeValue As Decimal
            Get
                Return CType(CellTemplate, DgvNumericCell).MinRangeValue
            End Get
            Set(value As Decimal)
                CType(CellTemplate, DgvNumericCell).MinRangeValue = value
                If DataGrid IsNot Nothing AndAlso DataGrid.Rows.HasNewRow Then
                    CType(DataGrid.Rows.NewRow.Cells(ColumnIndex), DgvNumericCell).MinRangeValue = value
                End If
            End Set
        End Property

        <Description("Indica el valor mínimo que podrá insertar el usuario en las celdas de esta columna"), Category("Comportamiento"), DefaultValue(0)>
        Public Property MinValue As Decimal
            Get
                Return CType(CellTemplate, DgvNumericCell).MinValue
            End Get
            Set(value As Decimal)
                CType(CellTemplate, DgvNumericCell).MinValue = value
                If DataGrid IsNot Nothing AndAlso DataGrid.Rows.HasNewRow Then
                    CType(DataGrid.Rows.NewRow.Cells(ColumnIndex), DgvNumericCell).MinValue = value
                End If
            End Set
        End Property

        <Description("Indica el número de decimales que se mostrarán en las celdas de esta columna."), Category("Comportamiento"), DefaultValue(0)>
        Public Property Decimals As Byte
            Get
                Return CType(CellTemplate, DgvNumericCell).Decimals
            End Get
            Set(value As Byte)
                CType(CellTemplate, DgvNumericCell).Decimals = value
                If DataGrid IsNot Nothing AndAlso DataGrid.Rows.HasNewRow Then
                    CType(DataGrid.Rows.NewRow.Cells(ColumnIndex), DgvNumericCell).Decimals = value
                End If
            End Set
        End Property

        ''' <summary>
        ''' Besides the flag, this resets the default value of the template and the new-row cell.
        ''' Nullable gives Nothing, otherwise MinValue is used, so MinValue should be set first:
        ''' with MinValue 5, switching Nullable off makes the new row start at 5.
        ''' </summary>
        <Description("Indica si permitirá al usuario introducir valores nulos en la celdas."), Category("Comportamiento"), DefaultValue(False)>
        Public Property Nullable As Boolean
            Get
                Return CType(CellTemplate, DgvNumericCell).Nullable
            End Get
            Set(value As Boolean)
                CType(CellTemplate, DgvNumericCell).Nullable = value
                If value Then
                    CType(CellTemplate, DgvNumericCell).Value = Nothing
                Else
                    CType(CellTemplate, DgvNumericCell).Value = Me.MinValue
                End If

                If DataGrid IsNot Nothing AndAlso DataGrid.Rows.HasNewRow Then
                    CType(DataGrid.Rows.NewRow.Cells(ColumnIndex), DgvNumericCell).Nullable = value
                    If value Then
                        CType(DataGrid.Rows.NewRow.Cells(ColumnIndex), DgvNumericCell).Value = Nothing
                    Else
                        CType(DataGrid.Rows.NewRow.Cells(ColumnIndex), DgvNumericCell).Value = Me.MinValue
                    End If
                End If
            End Set
        End Property

        ''' <summary>
        ''' Sums the column's values over every row except the new row, stores the total in the
        ''' summary cell, repaints the whole grid and then runs the base step. Example: rows 10 and
        ''' 2.5 plus a new row give 12.5. DataGrid must be set here because it is used without a
        ''' check.
        ''' </summary>
        Protected Friend Overrides Sub DoUpdateSummaryCell()
            Dim value As Decimal = 0D

            Dim index As Integer = Me.ColumnIndex
            For Each r As DGVRow In DataGrid.Rows
                ' The value is an Object added to a Decimal, so the addition is late-bound.
                If Not r.IsNewRow Then value += r.Cells(index).Value
            Next

            SummaryCell.Value = value
            DataGrid.Invalidate()
            MyBase.DoUpdateSummaryCell()
        End Sub

    End Class
End Namespace
