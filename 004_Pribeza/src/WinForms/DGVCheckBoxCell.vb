' Boolean grid cell that paints itself as a check box and hands editing to
' DGVCheckBoxEditingControl. PaintContent picks the glyph state from the value and from the grid's
' hover cell, places the glyph by the style alignment, and draws a focus frame when the cell is
' current.
Namespace WinForms
''' <summary>
''' Representa una celda que contiene valores true ó false
''' </summary>
Public Class DgvCheckBoxCell
  Inherits DGVCell

  ''' <summary>
  ''' Devuelve el tipo de widged que se utiliza para la edición de los valores de la columna.
  ''' </summary>
  Public Overrides ReadOnly Property EditType As Type
    Get
      Return GetType(DGVCheckBoxEditingControl)
    End Get
  End Property

  ''' <summary>
  ''' Devuelve el tipo de dato que tiene la columna.
  ''' </summary>
  Public Overrides ReadOnly Property ValueType As Type
    Get
      Return GetType(Boolean)
    End Get
  End Property

  ''' <summary>
  ''' Devuelve el contenido de la celda formateado adecuadamente.
  ''' </summary>
  Public Overrides Function FormattedValue() As String
    ' The grid's placeholder new row shows nothing; any other row gets Value.ToString, which gives
    ' True or False.
    If CellCollection IsNot Nothing AndAlso CellCollection.Row.IsNewRow Then
      Return String.Empty
    Else
      Return Me.Value.ToString()
    End If
  End Function

  Protected Overrides Sub PaintContent(Graphics As Graphics, CellBounds As Rectangle, CellStyle As DGVCellStyle)
    ' Without an owning grid there is no hover cell or current cell to compare against, so nothing
    ' is drawn.
    If DataGrid Is Nothing Then Exit Sub

    Dim Estado As VisualStyles.CheckBoxState
    Estado = VisualStyles.CheckBoxState.UncheckedNormal
    If CBool(Me.Value) Then
      Estado = VisualStyles.CheckBoxState.CheckedNormal
    End If
    ' The hot state replaces the normal one; the editing control sets HoverCell on mouse enter and
    ' clears it on leave.
    If Me Is DataGrid.Contenido.HoverCell Then
      Estado = If(CBool(Me.Value), VisualStyles.CheckBoxState.CheckedHot, VisualStyles.CheckBoxState.UncheckedHot)
    End If

    Dim Tamano As Size = CheckBoxRenderer.GetGlyphSize(Graphics, Estado)
    Dim Posicion As Point
    ' Positions are relative to the cell. For example, a 13x13 glyph centred in a 100x20 cell
    ' gives CInt(43.5)=44 and CInt(3.5)=4 under banker's rounding. An alignment not listed here
    ' leaves the point at (0,0), the top-left corner.
    Select Case Me.Style.Align
      Case DGVContentAlignment.BottomCenter
        Posicion = New Point(CInt((CellBounds.Width - Tamano.Width) / 2), CellBounds.Height - Tamano.Height)
      Case DGVContentAlignment.BottomLeft
        Posicion = New Point(0, CellBounds.Height - Tamano.Height)
      Case DGVContentAlignment.BottomRight
        Posicion = New Point(CellBounds.Width - Tamano.Width, CellBounds.Height - Tamano.Height)
      Case DGVContentAlignment.MiddleCenter, DGVContentAlignment.NotSet
        Posicion = New Point(CInt((CellBounds.Width - Tamano.Width) / 2), CInt((CellBounds.Height - Tamano.Height) / 2))
      Case DGVContentAlignment.MiddleLeft
        Posicion = New Point(0, CInt((CellBounds.Height - Tamano.Height) / 2))
      Case DGVContentAlignment.MiddleRight
        Posicion = New Point(CellBounds.Width - Tamano.Width, CInt((CellBounds.Height - Tamano.Height) / 2))
      Case DGVContentAlignment.TopCenter
        Posicion = New Point(CInt((CellBounds.Width - Tamano.Width) / 2), 0)
      Case DGVContentAlignment.TopLeft
        Posicion = New Point(0, 0)
      Case DGVContentAlignment.TopRight
        Posicion = New Point(CellBounds.Width - Tamano.Width, 0)
    End Select
    Posicion.Offset(CellBounds.Location)
    Dim DestRect = New Rectangle(Posicion, Tamano)
    ' The rectangle grows by 2 pixels on each side, so the focus frame drawn around the empty text
    ' sits just outside the glyph.
    DestRect.Inflate(2, 2)
    CheckBoxRenderer.DrawCheckBox(Graphics, Posicion, DestRect, String.Empty, CellStyle.Font, Me Is Me.DataGrid.CurrentCell, Estado)
  End Sub

End Class
End Namespace
