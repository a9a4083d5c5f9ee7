' Grid cell that holds Decimal values and is edited through DGVNumericEditingControl. It keeps
' input limits, a display range, a decimal count and a nullable flag. Values outside the display
' range are painted in OutOfRangeColor. The text uses a fixed number of decimals with grouped
' digits and is blank for the new row or an empty value. Clone copies every setting and the value,
' so copies of a configured cell keep its configuration.
Imports System.ComponentModel
Imports System.Drawing
Imports Pribeza.WinForms

Namespace WinForms
    ''' <summary>
    ''' Representa un objeto que permite mostrar una columna de la cuadricula de tablas compuesta por filas de objetos DgvNumericCell 
    ''' </summary>
    ''' <remarks></remarks>
    Public Class DgvNumericCell
        Inherits DGVCell

        ''' <summary>
        ''' Defaults: MaxValue and MaxRangeValue are 100, the minimums stay at Decimal zero, and the
        ''' color is red, so a value of 150 paints red unless the range is changed.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            Me.MaxValue = 100
            Me.MaxRangeValue = 100
            Me.OutOfRangeColor = Color.Red
        End Sub

        Private _OutOfRangeColor As Color
        <Description("Indica el color de texto que mostrará el control cuando se superan MaxRangeValue o MinRangeValue"), Category("Comportamiento"), DefaultValue(GetType(Color), "Red")>
        Public Property OutOfRangeColor As Color
            Get
                Return _OutOfRangeColor
            End Get
            Set(value As Color)
                _OutOfRangeColor = value
            End Set
        End Property

        Private _MaxRangeValue As Decimal
        <Description("Indica el valor máximo para que cambie el color de texto de la celda"), Category("Comportamiento")>
        Public Property MaxRangeValue As Decimal
            Get
                Return _MaxRangeValue
            End Get
            Set(value As Decimal)
                _MaxRangeValue = value
            End Set
        End Property

        Private _MaxValue As Decimal
        <Description("Indica el valor máximo que el usuario podrá insertar en esta celda"), Category("Comportamiento")>
        Public Property MaxValue As Decimal
            Get
                Return _MaxValue
            End Get
            Set(value As Decimal)
                _MaxValue = value
            End Set
        End Property

        Private _MinRangeValue As Decimal
        <Description("Indica el valor Mínimo para que cambie el color de texto de la celda"), Category("Comportamiento")>
        Public Property MinRangeValue As Decimal
            Get
                Return _MinRangeValue
            End Get
            Set(value As Decimal)
                _MinRangeValue = value
            End Set
        End Property

        Private _MinValue As Decimal
        <Description("Indica el valor mínimo que podrá insertar el usuario en esta celda"), Category("Comportamiento"), DefaultValue(0)>
        Public Property MinValue As Decimal
            Get
                Return _MinValue
            End Get
            Set(value As Decimal)
                ' None of these setters validate their input, so a minimum above its maximum is
                ' accepted as given.
                _MinValue = value
            End Set
        End Property

        Private _Decimals As Byte
        <Description("Indica el número de decimales que se mostrarán en la celda."), Category("Comportamiento"), DefaultValue(0)>
        Public Property Decimals As Byte
            Get
                Return _Decimals
            End Get
            Set(value As Byte)
                _Decimals = value
            End Set
        End Property

        Private _Nullable As Boolean
        <Description("Indica si permitirá al usuario introducir valores nulos en la celda."), Category("Comportamiento"), DefaultValue(False)>
        Public Property Nullable As Boolean
            Get
                Return _Nullable
            End Get
            Set(value As Boolean)
                _Nullable = value
            End Set
        End Property

        ''' <summary>
        ''' The grid creates an instance of this type to edit the cell.
        ''' </summary>
        Public Overrides ReadOnly Property EditType As Type
            Get
                Return GetType(DGVNumericEditingControl)
            End Get
        End Property

        Public Overrides ReadOnly Property ValueType As Type
            Get
                Return GetType(Decimal)
            End Get
        End Property

        Public Overrides Function FormattedValue() As String
            'Si la celda pertenece a la fila nueva se devuelve una cadena vacía
            If CellCollection IsNot Nothing AndAlso CellCollection.Row.IsNewRow() Then
                Return String.Empty
            End If

            'Si el valor de la celda está vacío se devuelve una cadena vacía, en caso contrario se devuelve el resultado del procedimiento FormatNumber que formatea la cadena de salida en modo numérico con ,
            If Value Is Nothing Then
                Return String.Empty
            End If

            ' Arguments: Decimals digits after the point, a leading zero kept, negatives shown
            ' with a sign rather than parentheses, and digits grouped. Example: 1234.5 with
            ' Decimals 2 gives 1,234.50 under a culture that uses comma grouping.
            Return FormatNumber(Value, Decimals, TriState.True, TriState.False, TriState.True)
        End Function

        Public Overrides Function Clone() As Object
            ' The base copy is completed with every numeric setting and the current value, so a
            ' clone of a configured cell behaves the same.
            Dim c = DirectCast(MyBase.Clone, DgvNumericCell)
            c.MaxValue = Me.MaxValue
            c.MaxRangeValue = Me.MaxRangeValue
            c.MinValue = Me.MinValue
            c.MinRangeValue = Me.MinRangeValue
            c.Nullable = Me.Nullable
            c.Decimals = Me.Decimals
            c.Value = Me.Value
            c.OutOfRangeColor = Me.OutOfRangeColor
            Return c
        End Function

        Public Overrides Sub Paint(Graphics As Graphics, CellBounds As Rectangle, CellStyle As DGVCellStyle)
            ' The color changes only when OutOfRangeColor is not Empty and the value lies strictly
            ' outside the range. With range 0 to 100, -3 is recolored but 100 is not.
            If Me.OutOfRangeColor <> Color.Empty AndAlso (Value < MinRangeValue OrElse Value > MaxRangeValue) Then CellStyle.ForeColor = Me.OutOfRangeColor
            MyBase.Paint(Graphics, CellBounds, CellStyle)
        End Sub

        ''' <summary>
        ''' A nullable cell starts the new row blank instead of the base default value.
        ''' </summary>
        <Browsable(False), [ReadOnly](True)>
        Public Overrides ReadOnly Property DefaultNewRowValue As Object
            Get
                If Nullable Then
                    Return Nothing
                Else
                    Return MyBase.DefaultNewRowValue
                End If
            End Get
        End Property
    End Class
End Namespace
