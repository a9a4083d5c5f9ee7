' Column of hour cells that keeps its ContentType on the template cell. It can link a date column
' whose cells supply or receive the date part of DateTime values.
Namespace WinForms
Public Class DGVHourBoxColumn
  Inherits DgvColumn

#Region "Constructores"
  Public Sub New()
    MyBase.New(New DGVHourBoxCell)
  End Sub
#End Region

  ''' <summary>
  ''' Indica el tipo de dato que se almacena / recupera de la base de datos.
  ''' </summary>
  <System.ComponentModel.Description("Indica el tipo de contenido que se almacena / Recupera de la base de datos"),
   System.ComponentModel.Category("Datos"),
   System.ComponentModel.DefaultValue("String")>
  Public Property ContentType As HourBoxContentType
    Get
      Return CType(CellTemplate, DGVHourBoxCell).ContentType
    End Get
    Set(value As HourBoxContentType)
      ' Cells created before the change keep their old setting, so the grid's pending new row is
      ' updated here as well; other existing rows are left unchanged.
      CType(CellTemplate, DGVHourBoxCell).ContentType = value
      If (DataGrid IsNot Nothing AndAlso DataGrid.Rows.HasNewRow) Then
        CType(DataGrid.Rows.NewRow.Cells(ColumnIndex), DGVHourBoxCell).ContentType = value
      End If
    End Set
  End Property

  Private _DatePickerColumn As DGVDatePickerColumn
  <System.ComponentModel.Description("Indica la columna relacionada de la que se extrae la fecha (o en la que se muestra la fecha) asociada a esta hora."),
   System.ComponentModel.Category("Comportamiento"),
   System.ComponentModel.TypeConverter(GetType(DGVDateColumnSelector))>
  Public Property DatePickerColumn As DGVDatePickerColumn
    Get
      Return _DatePickerColumn
    End Get
    Set(value As DGVDatePickerColumn)
      ' The link is stored only here; each cell reads it through ParentColumn when converting
      ' DataValue.
      _DatePickerColumn = value
    End Set
  End Property

End Class
End Namespace
