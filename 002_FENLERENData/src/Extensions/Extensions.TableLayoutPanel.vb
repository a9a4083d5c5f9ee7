Imports System.Runtime.CompilerServices
Imports System.Windows.Forms
Namespace Extensions
Partial Module Extensions
    <Extension>
    Public Sub InsertRow(TLP As TableLayoutPanel, Index As Integer)
        ' The default new row is 20 pixels high with absolute sizing.
        InsertRow(TLP, Index, New RowStyle(SizeType.Absolute, 20.0F))
    End Sub

    <Extension>
    Public Sub InsertRow(TLP As TableLayoutPanel, Index As Integer, Style As RowStyle)
        'Index must be a number between 0 and existing rows count
        If Index > TLP.RowCount Then
            Throw New InvalidOperationException("Index debe ser un número igual o inferior al número de filas actuales del control")
        End If
        ' This is taken before RowCount grows, since it decides whether rows must move.
        Dim AddedToEnd = Index = TLP.RowCount

        'Add empty row at the end and copy style
        TLP.RowCount += 1
        ' RowStyles is independent of RowCount and may hold fewer entries, so it is padded with
        ' copies of Style until the two match.
        While TLP.RowStyles.Count < TLP.RowCount
            TLP.RowStyles.Add(New RowStyle(Style.SizeType, Style.Height))
        End While

        'Not adding to the end, need to move other rows down
        If Not AddedToEnd Then
            ' Rows move down bottom first, so each control lands in a cell already vacated by the
            ' row below it.
            For r = TLP.RowCount - 1 To Index + 1 Step -1
                'Move row style
                Dim PrevStyle = TLP.RowStyles(r - 1)
                TLP.RowStyles(r) = New RowStyle(PrevStyle.SizeType, PrevStyle.Height)

                'Move row controls
                For c = 0 To TLP.ColumnCount - 1
                    Dim Ctrl = TLP.GetControlFromPosition(c, r - 1)
                    If Ctrl IsNot Nothing Then
                        TLP.SetCellPosition(Ctrl, New TableLayoutPanelCellPosition(c, r))
                    End If
                Next
            Next

            'Insert new row at specified index
            TLP.RowStyles(Index) = Style
        End If
    End Sub
End Module
End Namespace
