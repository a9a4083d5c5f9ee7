' Grid cell whose Value is a nullable TimeSpan shown as hours and minutes and edited with
' DgvHourBoxEditingControl. DataValue converts between that Value and the form chosen by
' ContentType for loading and saving. That form is a DateTime built with the date from the
' column's DatePickerColumn cell in the same row, the TimeSpan itself, or a total count of minutes
' or seconds. The column writes ContentType to its template cell, and Clone copies it, so cells
' made from the template convert the same way.
Namespace WinForms
Public Class DGVHourBoxCell
  Inherits Pribeza.WinForms.DGVCell

#Region "Propiedades"
  ''' <summary>
  ''' Devuelve el tipo que se almacena en esta columna
  ''' </summary>
  Public Overrides ReadOnly Property EditType As Type
    Get
      Return GetType(DgvHourBoxEditingControl)
    End Get
  End Property

  ''' <summary>
  ''' Devuelve el tipo que se almacena en esta celda.
  ''' </summary>
  Public Overrides ReadOnly Property ValueType As Type
    Get
      Return GetType(TimeSpan?)
    End Get
  End Property

  ''' <summary>
  ''' Valor por defecto que se le da a esta celda cuando se añade una nueva fila.
  ''' </summary>
  Public Overrides ReadOnly Property DefaultNewRowValue As Object
    Get
      Return Nothing
    End Get
  End Property

  Private _ContentType As Pribeza.WinForms.HourBoxContentType
  <System.ComponentModel.Browsable(False),
   System.ComponentModel.ReadOnly(True)>
  Public Property ContentType As Pribeza.WinForms.HourBoxContentType
    Get
      Return _ContentType
    End Get
    Set(value As Pribeza.WinForms.HourBoxContentType)
      _ContentType = value
    End Set
  End Property

#End Region

#Region "Métodos"
  ''' <summary>
  ''' Recupera el valor de la celda mediante el valor adecuado de la celda para guardarse o cargarse de la base de datos.
  ''' </summary>
  Public Overrides Property DataValue As Object
    Get
      Select Case ContentType
        ' The time is added to a date. That date is the same row's DatePickerColumn cell value
        ' when the grid, the column link, that cell and its value all exist; otherwise it is
        ' today. For example, 08:15 with an empty date cell yields today at 08:15.
        Case HourBoxContentType.DateTime
          If Value Is Nothing Then
            Return Nothing
          ElseIf DataGrid Is Nothing Then
            Return Today.Add(CType(Value, TimeSpan))
          ElseIf CType(ParentColumn, DGVHourBoxColumn).DatePickerColumn Is Nothing Then
            Return Today.Add(CType(Value, TimeSpan))
          ElseIf DataGrid.Rows(RowIndex).Cells(CType(ParentColumn, DGVHourBoxColumn).DatePickerColumn) Is Nothing Then
            Return Today.Add(CType(Value, TimeSpan))
          ElseIf DataGrid.Rows(RowIndex).Cells(CType(ParentColumn, DGVHourBoxColumn).DatePickerColumn).Value Is Nothing Then
            Return Today.Add(CType(Value, TimeSpan))
          Else
            ' The date cell's value is used as it stands, so any time already in it is added to,
            ' not replaced.
            Return CType(DataGrid.Rows(RowIndex).Cells(CType(ParentColumn, DGVHourBoxColumn).DatePickerColumn).Value, Date).Add(CType(Value, TimeSpan))
          End If
        Case HourBoxContentType.TimeSpan
          Return Value
        Case HourBoxContentType.Minutes
          If Value Is Nothing Then
            Return Nothing
          Else
            ' Totals include fractions and whole days: 01:30 gives 90.0 minutes, and in the
            ' Seconds case 5400.0.
            Return CType(Value, TimeSpan).TotalMinutes
          End If
        Case HourBoxContentType.Seconds
          If Value Is Nothing Then
            Return Nothing
          Else
            Return CType(Value, TimeSpan).TotalSeconds
          End If
        Case Else
          ' Content types not handled above are saved as the displayed hh:mm text.
          Return Me.FormattedValue
      End Select
    End Get
    Set(value As Object)
      Select Case ContentType
        Case HourBoxContentType.DateTime
          ' Nothing clears the cell. Any value that is not a Date throws, naming the column when
          ' there is one.
          If value IsNot Nothing AndAlso Not GetType(Date?).IsAssignableFrom(value.GetType) Then
            If ParentColumn IsNot Nothing Then
              Throw New InvalidOperationException("El valor indicado no es compatible con la columna " & ParentColumn.Name)
            Else
              Throw New InvalidOperationException("El valor indicado no es compatible con la celda")
            End If
          End If
          If value Is Nothing Then
            Me.Value = Nothing
          Else
            ' The time of day goes into this cell. When a date column is linked, the date part
            ' goes into that column's cell in the same row, so reading DataValue back rebuilds the
            ' same DateTime.
            Me.Value = (CType(value, DateTime)).TimeOfDay
          End If
          If value IsNot Nothing AndAlso DataGrid IsNot Nothing AndAlso CType(ParentColumn, DGVHourBoxColumn).DatePickerColumn IsNot Nothing Then
            DataGrid.Rows(RowIndex).Cells(CType(ParentColumn, DGVHourBoxColumn).DatePickerColumn).Value = CType(value, Date).Date
          End If
        Case HourBoxContentType.TimeSpan
          If value IsNot Nothing AndAlso Not GetType(TimeSpan?).IsAssignableFrom(value.GetType) Then
            If ParentColumn IsNot Nothing Then
              Throw New InvalidOperationException("El valor indicado no es compatible con la columna " & ParentColumn.Name)
            Else
              Throw New InvalidOperationException("El valor indicado no es compatible con la celda")
            End If
          End If
          Me.Value = value
        Case HourBoxContentType.Minutes
          ' Only an Integer or a Double is accepted here. Long values throw.
          If value IsNot Nothing AndAlso Not (TypeOf value Is Integer OrElse TypeOf value Is Double) Then
            If ParentColumn IsNot Nothing Then
              Throw New InvalidOperationException("El valor indicado no es compatible con la columna " & ParentColumn.Name)
            Else
              Throw New InvalidOperationException("El valor indicado no es compatible con la celda")
            End If
          End If
          If value Is Nothing Then
            Me.Value = Nothing
          Else
            ' CDbl accepts both allowed types. For example, 90 becomes 01:30:00, and 0.5 minutes
            ' becomes 30 seconds.
            Me.Value = TimeSpan.FromMinutes(CDbl(value))
          End If
        Case HourBoxContentType.Seconds
          If value IsNot Nothing AndAlso Not (TypeOf value Is Integer OrElse TypeOf value Is Double) Then
            If ParentColumn IsNot Nothing Then
              Throw New InvalidOperationException("El valor indicado no es compatible con la columna " & ParentColumn.Name)
            Else
              Throw New InvalidOperationException("El valor indicado no es compatible con la celda")
            End If
          End If
          If value Is Nothing Then
            Me.Value = Nothing
          Else
            ' The same conversion in seconds: 5400 becomes 01:30:00.
            Me.Value = TimeSpan.FromSeconds(CDbl(value))
          End If
        Case Else
          If Not GetType(String).IsAssignableFrom(value.GetType) Then
            If ParentColumn IsNot Nothing Then
              Throw New InvalidOperationException("El valor indicado no es compatible con la columna " & ParentColumn.Name)
            Else
              Throw New InvalidOperationException("El valor indicado no es compatible con la celda")
            End If
          End If
          Dim Duracion As TimeSpan = CType(Me.Value, TimeSpan)
          ' For example, "1:30" parses to 01:30:00. Text that does not parse leaves Duracion at
          ' TimeSpan.Zero, which is then stored, because the result of TryParse is not checked.
          TimeSpan.TryParse(CType(value, String), Duracion)
          Me.Value = Duracion
      End Select
    End Set
  End Property

  ''' <summary>
  ''' Devuelve el valor formateado de la celda para su presentación.
  ''' </summary>
  Public Overrides Function FormattedValue() As String
    ' Empty cells show nothing. Otherwise only the hour and minute components are shown, so days
    ' and seconds are dropped: 1.02:30:45 displays as 02:30.
    If Value Is Nothing Then
      Return String.Empty
    Else
      'Para ver una descripción de las infinitas posibilidades del formato:
      'http://msdn.microsoft.com/en-us/library/8kb3ddd4(v=vs.80).aspx#UsingSingle
      Return CType(Value, System.TimeSpan).ToString("hh\:mm")
    End If
  End Function

  Public Overrides Function Clone() As Object
    ' ContentType and Value are copied explicitly onto the base clone, so the copy converts and
    ' displays the same way.
    Dim ReturnValue As DGVHourBoxCell = CType(MyBase.Clone, DGVHourBoxCell)
    ReturnValue.ContentType = Me.ContentType
    ReturnValue.Value = Me.Value
    Return ReturnValue
  End Function
#End Region

End Class
End Namespace
