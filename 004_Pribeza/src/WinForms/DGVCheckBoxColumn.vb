Namespace WinForms
''' <summary>
''' representa una columna en la que se representan valores binarios.
''' </summary>
Public Class DGVCheckBoxColumn
  Inherits DgvColumn

  ''' <summary>
  ''' New cells come from a DgvCheckBoxCell template, and the check box, column title and summary
  ''' cell are all centered.
  ''' </summary>
  Public Sub New()
    MyBase.New(New DgvCheckBoxCell)

    Me.DefaultCellStyle.Align = DGVContentAlignment.MiddleCenter
    Me.ColumnTitleAlignment = ContentAlignment.MiddleCenter
    Me.SummaryCellStyle.Align = DGVContentAlignment.MiddleCenter
  End Sub

End Class
End Namespace
