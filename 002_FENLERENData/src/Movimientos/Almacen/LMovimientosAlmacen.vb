Imports FENLEREN.GlobalCompoments.TranslationDictionary
Imports FENLEREN.GlobalCompoments.Preferences

Imports FENLEREN.Data.Movimientos.Contabilidad
Imports FENLEREN.Data.Maestros.Almacen
Imports FENLEREN.Data.Maestros.Contabilidad
Imports FENLEREN.Data.Movimientos.Pedidos

Namespace Movimientos.Almacen
	''' <summary>
	'''     Detalle del Movimiento de Almacén
	''' </summary>
    <Common.Auditable("Movimiento de Almacén", "Detalle de Movimientos de Almacén", "LineasMovimientosAlmacen")> _
	Public Class LMovimientosAlmacen
		Inherits Common.DataTable

		''' <summary>
		'''     Creador de las propiedades y los campos de la tabla o consulta
		''' </summary>
		Public Sub New()
			' Line IDs are up to 10 characters. Movimiento, also 10 characters, ties each line to
			' its movement header.
			MyBase.MaxIdLenght = 10
			MyBase.Schema = GlobalCompoments.Preferences.CurrentSchema
			MyBase.TableName = "LineasMovimientosAlmacen"
			Me.FieldCollection.AddText("Movimiento", 10).IsForeignKey = True
			' Keeps the order of lines within one movement, and is exposed as Integer.
			Me.FieldCollection.AddNumeric("SortIndex")
			Me.FieldCollection.AddText("Articulo", 50)
            Me.FieldCollection.AddText("Descripcion", 2000)
            ' Unit of measure and warehouse codes are limited to 2 characters.
            Me.FieldCollection.AddText("UndMedida", 2)
            Me.FieldCollection.AddText("Variante", 4, True)
            Me.FieldCollection.AddText("Almacen", 2)
            Me.FieldCollection.AddText("Lote", 25)
            Me.FieldCollection.AddDate("Caducidad", False, True)
            Me.FieldCollection.AddText("Ubicacion", 10)
            ' Decimal places are read from the current company's preferences when the instance is
            ' constructed. An instance keeps that precision even if the company or its settings
            ' change later.
            Me.FieldCollection.AddNumeric("Unidades", GlobalCompoments.Preferences.CurrentEmpresa.DecimalesUnidades)
			Me.FieldCollection.AddNumeric("Precio", GlobalCompoments.Preferences.CurrentEmpresa.DecimalesVenta)
			' Importe always has 2 decimals, whatever the company's unit or price precision.
			Me.FieldCollection.AddNumeric("Importe", 2)
            ' The movement type is a 2-character text code, not a number.
            Me.FieldCollection.AddText("TipoMovimiento", 2)
            ' Coste is declared with 20 decimal places, far finer than Importe's 2.
            Me.FieldCollection.AddNumeric("Coste", 20)
        End Sub

        ''' <summary>
        ''' ID del movimiento asociado al detalle
        ''' </summary>
        ''' <value>Valor de la columna Movimiento del registro</value>
        ''' <returns>Valor de la columna Movimiento del registro</returns>
        <ComponentModel.Browsable(False)> _
        <ComponentModel.ReadOnly(True)> _
        Public Overloads Property IDMovimiento() As String
            Get
                ' The property name differs from the column, so SQL and field lookups must use
                ' "Movimiento".
                Return Me("Movimiento")
            End Get
            Set(ByVal value As String)
                Me("Movimiento") = value
            End Set
        End Property

		''' <summary>
        ''' Fecha de caducidad del lote
        ''' </summary>
        ''' <value>Valor de la columna Caducidad del registro</value>
        ''' <returns>Valor de la columna Caducidad del registro</returns>
        <ComponentModel.Browsable(False)> _
        <ComponentModel.ReadOnly(True)> _
        Public Overloads Property FechaCaducidad() As Nullable(Of Date)
            Get
                ' Maps to the column Caducidad. The Nullable type lets a line carry no expiry
                ' date.
                Return Me("Caducidad")
            End Get
            Set(ByVal value As Nullable(Of Date))
                Me("Caducidad") = value
            End Set
        End Property

        ''' <summary>
        ''' Lote del producto
        ''' </summary>
        ''' <value>Valor de la columna Lote del registro</value>
        ''' <returns>Valor de la columna Lote del registro</returns>
        <ComponentModel.Browsable(False)> _
        <ComponentModel.ReadOnly(True)> _
        Public Overloads Property Lote() As String
            Get
                Return Me("Lote")
            End Get
            Set(ByVal value As String)
                Me("Lote") = value
            End Set
        End Property

        ''' <summary>
        ''' ID del almacén  donde se guardará el producto
        ''' </summary>
        ''' <value>Valor de la columna Almacen del registro</value>
        ''' <returns>Valor de la columna Almacen del registro</returns>
        <ComponentModel.Browsable(False)> _
        <ComponentModel.ReadOnly(True)> _
        Public Overloads Property Almacen() As String
            Get
                Return Me("Almacen")
            End Get
            Set(ByVal value As String)
                Me("Almacen") = value
            End Set
        End Property

        ''' <summary>
        ''' Importe a mover
        ''' </summary>
        ''' <value>Valor de la columna Importe del registro</value>
        ''' <returns>Valor de la columna Importe del registro</returns>
		<ComponentModel.Browsable(False)> <ComponentModel.ReadOnly(True)>
        Public Overloads Property Importe() As Decimal
            Get
                Return Me("Importe")
            End Get
            Set(ByVal value As Decimal)
                Me("Importe") = value
            End Set
        End Property

        ''' <summary>
		'''     Propiedad para acceder al valor de la columna Articulo
		''' </summary>
		''' <value>Valor de la columna Articulo del registro</value>
		''' <returns>Valor de la columna Articulo del registro</returns>
		<ComponentModel.Browsable(False)> <ComponentModel.ReadOnly(True)>
		Public Overloads Property Articulo() As String
			Get
				Return Me("Articulo")
			End Get
			Set(ByVal value As String)
				Me("Articulo") = value
			End Set
		End Property

        ''' <summary>
		'''     Propiedad para acceder al valor de la columna Descripcion
		''' </summary>
		''' <value>Valor de la columna Descripcion del registro</value>
		''' <returns>Valor de la columna Descripcion del registro</returns>
        <ComponentModel.Browsable(False)> <ComponentModel.ReadOnly(True)>
        Public Overloads Property Descripcion() As String
            Get
                Return Me("Descripcion")
            End Get
            Set(ByVal value As String)
                Me("Descripcion") = value
            End Set
        End Property

		''' <summary>
		'''     Propiedad para acceder al valor de la columna UndMedida
		''' </summary>
		''' <value>Valor de la columna UndMedida del registro</value>
		''' <returns>Valor de la columna UndMedida del registro</returns>
        <ComponentModel.Browsable(False)> <ComponentModel.ReadOnly(True)>
        Public Overloads Property UndMedida() As String
            Get
                Return Me("UndMedida")
            End Get
            Set(ByVal value As String)
                Me("UndMedida") = value
            End Set
        End Property

		''' <summary>
		'''     Propiedad para acceder al valor de la columna Variante
		''' </summary>
		''' <value>Valor de la columna Variante del registro</value>
		''' <returns>Valor de la columna Variante del registro</returns>
        <ComponentModel.Browsable(False)> <ComponentModel.ReadOnly(True)>
        Public Overloads Property Variante() As String
            Get
                Return Me("Variante")
            End Get
            Set(ByVal value As String)
                Me("Variante") = value
            End Set
        End Property

		''' <summary>
		'''     Propiedad para acceder al valor de la columna Ubicacion
		''' </summary>
		''' <value>Valor de la columna Ubicacion del registro</value>
		''' <returns>Valor de la columna Ubicacion del registro</returns>
        <ComponentModel.Browsable(False)> <ComponentModel.ReadOnly(True)>
        Public Overloads Property Ubicacion() As String
            Get
                Return Me("Ubicacion")
            End Get
            Set(ByVal value As String)
                Me("Ubicacion") = value
            End Set
        End Property

		''' <summary>
		'''     Propiedad para acceder al valor de la columna Unidades
		''' </summary>
		''' <value>Valor de la columna Unidades del registro</value>
		''' <returns>Valor de la columna Unidades del registro</returns>
		<ComponentModel.Browsable(False)> <ComponentModel.ReadOnly(True)>
		Public Overloads Property Unidades() As Decimal
			Get
				Return Me("Unidades")
			End Get
			Set(ByVal value As Decimal)
				Me("Unidades") = value
			End Set
		End Property

		''' <summary>
		'''     Propiedad para acceder al valor de la columna Precio
		''' </summary>
		''' <value>Valor de la columna Precio del registro</value>
		''' <returns>Valor de la columna Precio del registro</returns>
		<ComponentModel.Browsable(False)> <ComponentModel.ReadOnly(True)>
		Public Overloads Property Precio() As Decimal
			Get
				Return Me("Precio")
			End Get
			Set(ByVal value As Decimal)
				Me("Precio") = value
			End Set
		End Property

        ''' <summary>
        '''  Tipo de movimiento que se ha realizado
        ''' </summary>
        ''' <value>Valor de la columna TipoMovimiento del registro</value>
        ''' <returns>Valor de la columna TipoMovimiento del registro</returns>
        <ComponentModel.Browsable(False)> <ComponentModel.ReadOnly(True)> _
        Public Overloads Property TipoMovimiento() As String
            Get
                Return Me("TipoMovimiento")
            End Get
            Set(ByVal value As String)
                Me("TipoMovimiento") = value
            End Set
        End Property

        ''' <summary>
        '''  Coste del producto
        ''' </summary>
        ''' <value>Valor de la columna Coste del registro</value>
        ''' <returns>Valor de la columna Coste del registro</returns>
        <ComponentModel.Browsable(False)> <ComponentModel.ReadOnly(True)> _
        Public Overloads Property Coste() As Decimal
            Get
                Return Me("Coste")
            End Get
            Set(ByVal value As Decimal)
                Me("Coste") = value
            End Set
        End Property

        ''' <summary>
        ''' Indice de Ordenación de la línea
        ''' </summary>
        <ComponentModel.Browsable(False)> <ComponentModel.ReadOnly(True)>
        Public Overloads Property [SortIndex]() As Integer
            Get
                Return Me("SortIndex")
            End Get
            Set(ByVal value As Integer)
                Me("SortIndex") = value
            End Set
        End Property

	End Class
End Namespace
