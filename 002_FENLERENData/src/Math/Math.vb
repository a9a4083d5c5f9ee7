Imports FENLEREN.Data.MainTables
Imports FENLEREN.Data.Maestros.Articulos
Imports Pribeza.Data

Namespace Math
''' <summary>
''' Modulo con las funciones matemáticas, de calculos de IVA, compras ventas y custos.
''' </summary>
''' <remarks>Utiliza la base de datos principal para obtener los diferentes parámetros
''' necesarios para los calculos</remarks>
<HideModuleName()> _
Public Module Math

#Region " Variables "
	''' <summary>Evento que se lanza al realizar el calculo del precio de un Artículo para añadir parámetros opcionales</summary>
	''' <param name="e"></param>
	''' <remarks>Permite hacer parte del calculo en la aplicación que usa la librería ADMData</remarks>
	Public Event CalculaGetPrecioCliente(ByVal e As FENLEREN.Data.DataTools.GetPrecioCliEventArgs)
	''' <summary>
	''' Handlers receive the same Args instance that GetPrecioCli reads back afterwards, so any
	''' price or discount they set becomes the final result.
	''' </summary>
	Private Sub OnCalculaGetPrecioCliente(ByVal e As FENLEREN.Data.DataTools.GetPrecioCliEventArgs)
		RaiseEvent CalculaGetPrecioCliente(e)
	End Sub
#End Region

#Region " Calculo de costes y precios "

	''' <summary>Devuelve el Importe neto de una Linea después de aplicar los Descuentos indicados y las unidades a vender</summary>
	''' <param name="Unidades">Número de unidades vendidas</param>
	''' <param name="Precio">Precio unitario de Venta</param>
	''' <param name="Descuentos">Listado de descuentos aplicados a la linea </param>
	''' <returns>El Importe total de la Linea</returns>
	''' <history>
	''' 10/02/2016    Añadida redondeos en el cálculo dle importe de la línea cuando el tipo de cálculo es redondear por Línea
	''' </history>
	Public Function GetImporteLinea(ByVal Unidades As Decimal, ByVal Precio As Decimal, ByVal ParamArray Descuentos() As Decimal) As Decimal
		' Depends on a selected company, since the discount mode is read from
		' Preferences.CurrentEmpresa.
		Return GetImporteLinea(Preferences.CurrentEmpresa.TipoCalculoDtos, Unidades, Precio, Descuentos)
	End Function

	''' <summary>Devuelve el Importe neto de una Linea después de aplicar los Descuentos indicados y las unidades a vender</summary>
	''' <param name="TipoCalculo">Tipo de cálculo de descuentos</param>
	''' <param name="Unidades">Número de unidades vendidas</param>
	''' <param name="Precio">Precio unitario de Venta</param>
	''' <param name="Descuentos">Listado de descuentos aplicados a la linea </param>
	''' <returns>El Importe total de la Linea</returns>
	''' <history>
	''' 10/02/2016    Añadida redondeos en el cálculo dle importe de la línea cuando el tipo de cálculo es redondear por Línea
	''' </history>
	Public Function GetImporteLinea(ByVal TipoCalculo As TiposDeCalculoDtos, ByVal Unidades As Decimal, ByVal Precio As Decimal, ByVal ParamArray Descuentos() As Decimal) As Decimal
		' Total mode chains the discounts on the unrounded unit price and rounds once at the end.
		' For example, price 10 with discounts 10 and 5 goes 10, 9, 8.55, and 3 units give 25.65.
		If TipoCalculo = TiposDeCalculoDtos.RedondearTotal Then
			Dim Total As Decimal = Precio
			For Each Dto As Decimal In Descuentos
				Total -= (Total * Dto / 100)
			Next
			Return Math.Round(Total * Unidades, 2)
		Else
			' Line mode rounds the gross amount and each discount amount to two decimals, so its
			' result can differ from total mode by cents. With no discounts, both modes return the
			' rounded Unidades * Precio.
			Dim Total As Decimal = Math.Round(Unidades * Precio, 2)
			For Each Dto As Decimal In Descuentos
				Total -= Math.Round(Total * Dto / 100, 2)
			Next
			Return Math.Round(Total, 2)
		End If
	End Function

	''' <summary>Devuelve el Importe de venta, Beneficio y margenes efectivo de una Linea</summary>
	''' <param name="Coste">Coste de la Linea (Unitario)</param>
	''' <param name="Importe">Importe de Venta de la Linea (Unitario)</param>
	''' <param name="Beneficio">Beneficio en valor de la Linea (Unitario)</param>
	''' <param name="MargenCoste">Porcentaje de Beneficio sobre el Coste</param>
	''' <param name="MargenPvp">Porcentaje de Beneficio sobre el Importe de Venta</param>
	''' <param name="Descuentos">Listado de descuentos aplicados a la linea </param>
	Public Sub GetCostesLinea(ByVal Coste As Decimal, ByRef Importe As Decimal, ByRef Beneficio As Decimal, ByRef MargenCoste As Decimal, ByRef MargenPvp As Decimal, ByVal ParamArray Descuentos() As Decimal)
		' Importe is ByRef and is discounted in place, so the caller's value comes back net, and a
		' second call would discount it again. Nothing here is rounded.
		For Each Dto As Decimal In Descuentos
			Importe -= (Importe * Dto / 100)
		Next
		Beneficio = Importe - Coste
		' A zero cost avoids a division by zero: both margins are reported as 100 when there is an
		' amount and 0 when there is none.
		If Coste = 0 Then
			MargenCoste = If(Importe = 0, 0, 100)
			MargenPvp = If(Importe = 0, 0, 100)
		Else
			' For example, cost 60 and amount 100 with a 20 discount give Importe 80, Beneficio
			' 20, MargenCoste 33.33... and MargenPvp 25. A zero amount with a nonzero cost reports
			' MargenPvp as -100.
			MargenCoste = Beneficio * 100 / Coste
			MargenPvp = If(Importe = 0, -100, Beneficio * 100 / Importe)
		End If
	End Sub

	''' <summary>Calcula el porcentaje de descuento total en cascada de una serie de descuentos indicados</summary>
	''' <param name="Descuentos">Listado de descuentos a aplicar en cascada</param>
	''' <returns>El descuento total aplicado en cascada</returns>
	Public Function CascadeDto(ByVal ParamArray Descuentos() As Decimal) As Decimal
		Dim Importe As Decimal = 0

		For Each Dto As Decimal In Descuentos
			If Dto <> 0 Then
				' Each step adds the new discount on the part still left. Discounts 10 and 5 give
				' 10 + 5 - 0.5 = 14.5, the same as applying both in sequence. Zero entries would
				' add nothing anyway, and an empty list returns 0.
				Importe += Dto - (Importe * Dto / 100)
			End If
		Next
		Return Importe
	End Function

	''' <summary>Procedimiento que dados los paramatros fecha, proveedor, tarifa, Articulo, variante,
	''' y Iva, obtiene el precio de compra considerando las tarifas de compra, en caso de no existir precios obitene
	''' el último precio de compra del artículo en ese proveedor, y en ese caso facilita los descuentos usádos</summary>
	''' <param name="Fecha">Fecha de calculo del precio</param>
	''' <param name="Proveedor">Código del proveedor para buscar el precio</param>
	''' <param name="TTarifa">Tarifa con la que evaluar el precio</param>
	''' <param name="CdIVA">Código del IVA (NO EL TIPO) del artículo buscado</param>
	''' <param name="Articulo">Código del artículo</param>
	''' <param name="Variante">Código de la variante</param>
	''' <param name="UdMedida">Código de la unidad de medida en la que se vende el artículo</param>
	''' <param name="Unidades">Número de Unidades que se vende</param>
	''' <param name="Precio">Precio final de venta (unitario)</param>
	''' <param name="Dto1">Primer Descuento</param>
	''' <param name="Dto2">Segundo descuento</param>
	''' <param name="Dto3">Tercer descuento</param>
	Public Sub GetPrecioPrv(ByVal Fecha As Date, ByVal Proveedor As String, ByVal TTarifa As Tarifas, ByVal CdIVA As String, ByVal Articulo As String, ByVal Variante As String, ByVal UdMedida As String, ByVal Unidades As Decimal, ByRef Precio As Decimal, ByRef Dto1 As Decimal, ByRef Dto2 As Decimal, ByRef Dto3 As Decimal)
		' Outputs are cleared first, so when no source matches, the caller gets a price of 0 and
		' no discounts.
		Dto1 = 0 : Dto2 = 0 : Dto3 = 0 : Precio = 0
		Dim Q As String
		' Parms keeps growing across the three queries, and each later query is sent every
		' parameter added before it.
		Dim Parms As New List(Of SqlClient.SqlParameter)
		Dim Found As Boolean = False

		Parms.Add(New SqlClient.SqlParameter("@Articulo", Articulo))
		Parms.Add(New SqlClient.SqlParameter("@Variante", Variante))
		Parms.Add(New SqlClient.SqlParameter("@UdMedida", UdMedida))

		If TTarifa.Found Then
			Parms.Add(New SqlClient.SqlParameter("@Tarifa", TTarifa.ID))
			' Picks the quantity break with the highest UdsMin not above Unidades. With breaks at
			' 1, 10 and 50, an order of 12 units selects the 10 row. ISNULL lets an empty Variante
			' match rows stored with NULL.
			Parms.Add(New SqlClient.SqlParameter("@Unidades", Unidades))
			'Buscamos el menor precio de la Tarifa por las unidades mayor que unidades
			Q = String.Format("SELECT TOP(1) PVP, Dto FROM {0}.TarifasArt
	                            WHERE Articulo = @Articulo AND Tarifa = @Tarifa AND UdMedida = @UdMedida AND ISNULL(Variante, '') = @Variante AND UdsMin <= @Unidades
	                            ORDER BY UdsMin DESC", Preferences.CurrentSchema)
			Using Dr As System.Data.Common.DbDataReader = IConn.DefaultConnection.ExecuteRead(Q, Parms.ToArray)
				If Not Dr Is Nothing AndAlso Dr.Read Then
					Precio = Dr("PVP") : Dto1 = Dr("Dto") : Dto2 = 0 : Dto3 = 0
					Found = True
				End If
			End Using
			' Tariffs that include VAT are brought back to net: 121 at 21% gives 100. A price of 0
			' stays 0.
			If TTarifa.IvaIncluido Then
				Precio = Precio * 100 / (100 + Cache.Cache.IVA.GetIva(CdIVA, Fecha))
			End If
		End If

		' The second try within the same tariff uses only rows without a variant. Its parameter
		' names differ from @Tarifa and @Unidades because those are still in Parms.
		If Not Found AndAlso TTarifa.Found Then
			Parms.Add(New SqlClient.SqlParameter("@Tari", TTarifa.ID))
			Parms.Add(New SqlClient.SqlParameter("@Unid", Unidades))
			'Buscamos el menor precio de la Tarifa por las unidades mayor que unidades
			Q = String.Format("SELECT TOP(1) PVP, Dto FROM {0}.TarifasArt
	                            WHERE Articulo = @Articulo AND Tarifa = @Tari AND UdMedida = @UdMedida AND Variante IS NULL AND UdsMin <= @Unid
	                            ORDER BY UdsMin DESC", Preferences.CurrentSchema)
			Using Dr As System.Data.Common.DbDataReader = IConn.DefaultConnection.ExecuteRead(Q, Parms.ToArray)
				If Not Dr Is Nothing AndAlso Dr.Read Then
					Precio = Dr("PVP") : Dto1 = Dr("Dto") : Dto2 = 0 : Dto3 = 0
					Found = True
				End If
			End Using
			If TTarifa.IvaIncluido Then
				Precio = Precio * 100 / (100 + Cache.Cache.IVA.GetIva(CdIVA, Fecha))
			End If
		End If

		If Not Found Then
			' Last resort is the most recent purchase delivery note from this supplier for the
			' article, variant and unit, latest date first and then highest SortIndex. This path
			' also supplies Dto2 and Dto3 and applies no VAT adjustment. When the tariff was not
			' found, this is the only lookup.
			Parms.Add(New SqlClient.SqlParameter("@Proveedor", Proveedor))
			Q = String.Format("SELECT TOP(1) Precio, Dto1, Dto2, Dto3 From {0}.LineasAlbaranesCompra L 
                            Left Join {1}.AlbaranesCompra A ON A.ID = L.Albaran
                            WHERE A.Proveedor = @Proveedor AND L.Articulo = @Articulo AND ISNULL(L.Variante, '') = @Variante AND UndMedida = @UdMedida
                            ORDER BY A.Fecha DESC, L.SortIndex DESC", Preferences.CurrentSchema, Preferences.CurrentSchema)
			Using Dr As System.Data.Common.DbDataReader = IConn.DefaultConnection.ExecuteRead(Q, Parms.ToArray)
				If Not Dr Is Nothing AndAlso Dr.Read Then
					Precio = Dr("Precio") : Dto1 = Dr("Dto1") : Dto2 = Dr("Dto2") : Dto3 = Dr("Dto3")
				End If
			End Using
		End If
		' Every path, including the not-found 0, is rounded to the company's purchase decimals.
		Precio = Math.Round(Precio, Preferences.CurrentEmpresa.DecimalesCompra)
	End Sub

	''' <summary>Procedimiento que dados los paramatros fecha, cliente, delegación, tarifa, Articulo, variante,
	''' y Iva, obtiene el precio de venta considerando las tarifas de ventas del cliente y Tarifa, en caso de no existir precios obitene
	''' el mayor PVP en cualquier tarifa adjudicada al cliente, y si no, el PVP propio del Artículo, en ambos casos facilita los descuentos usádos</summary>
	''' <param name="Fecha">Fecha de calculo del precio</param>
	''' <param name="TArticulos">Datatable de Artículos ya cargado</param>
	''' <param name="TTarifa">Tarifa con la que evaluar el precio (aparte de las Tarifas del cliente)</param>
	''' <param name="Cliente">Código del cliente por el se debe buscar el precio</param>
	''' <param name="Delegacion">Código de la delegación del cliente (si la venta es precio de Central, no hay delegación)</param>
	''' <param name="ConIva">Indica si el precio calculado debe incluir IVA</param>
	''' <param name="UdMedida">Código de la unidad de medida en la que se vende el artículo</param>
	''' <param name="Variante">Código de la variante (si procede)</param>
	''' <param name="Unidades">Unidades a Vender</param>
	''' <param name="Precio">Precio final de venta</param>
	''' <param name="Dto1">Primer Descuento</param>
	''' <param name="Dto2">Segundo descuento</param>
	''' <param name="TRS">Transacción de base de datos de ser necesaria</param>
	Public Sub GetPrecioCli(ByVal Fecha As Date, ByVal TArticulos As Articulos, ByVal TTarifa As Tarifas, ByVal Cliente As String, ByVal Delegacion As String, ByVal ConIva As Boolean, ByVal UdMedida As String, ByVal Variante As String, ByVal Unidades As Decimal, ByRef Precio As Decimal, ByRef Dto1 As Decimal, ByRef Dto2 As Decimal, Optional ByVal TRS As SqlClient.SqlTransaction = Nothing)
		' An empty string replaces Nothing so that @Variante is always given a string.
		If Variante Is Nothing Then Variante = String.Empty
		' Args is built before the lookup so event handlers see the original inputs alongside the
		' result.
		Dim Args As New DataTools.GetPrecioCliEventArgs(Fecha, TArticulos, TTarifa, Cliente, Delegacion, ConIva, UdMedida, Variante, Unidades, TRS)
		Dim ValorIVa As Decimal = Cache.Cache.IVA.GetIva(TArticulos.IVA, Fecha, TRS)
		Dim Parameters As New List(Of SqlClient.SqlParameter)
		Dim Q As String

		' The VAT rate, the two flags and the schema are written into the query text, not passed
		' as parameters. The resource query must keep placeholders {0} to {3} in this order.
		Q = String.Format(My.Resources.DbQueriesAlmacen.GetPrecioVenta,
					  DbFieldNumeric.ToSqlString(ValorIVa, 2),
					  If(ConIva, "1", "0"),
					  If(TTarifa.IvaIncluido, "1", "0"),
					  Preferences.CurrentSchema)

		Parameters.Add(New SqlClient.SqlParameter("@Cliente", Cliente))
		Parameters.Add(New SqlClient.SqlParameter("@Delegacion", Delegacion))
		Parameters.Add(New SqlClient.SqlParameter("@Familia", TArticulos.Familia))
		Parameters.Add(New SqlClient.SqlParameter("@SubFamilia", TArticulos.SubFamilia))
		Parameters.Add(New SqlClient.SqlParameter("@Tipo", TArticulos.Tipo))
		Parameters.Add(New SqlClient.SqlParameter("@Modelo", TArticulos.Modelo))
		Parameters.Add(New SqlClient.SqlParameter("@Marca", TArticulos.Marca))
		Parameters.Add(New SqlClient.SqlParameter("@Proveedor", TArticulos.CodProveedor))
		Parameters.Add(New SqlClient.SqlParameter("@Articulo", TArticulos.ID))
		' Units are converted to a whole number for the query, so fractional quantities are
		' matched on the result of CInt.
		Parameters.Add(New SqlClient.SqlParameter("@Unidades", CInt(Unidades)))
		Parameters.Add(New SqlClient.SqlParameter("@Tarifa", TTarifa.ID))
		Parameters.Add(New SqlClient.SqlParameter("@UdMedida", UdMedida))
		Parameters.Add(New SqlClient.SqlParameter("@Variante", Variante))
		Parameters.Add(New SqlClient.SqlParameter("@Fecha", Fecha))

		' TRS is passed through so the lookup can share the caller's transaction.
		Using Dr As System.Data.Common.DbDataReader = IConn.DefaultConnection.ExecuteRead(Q, TRS, Parameters.ToArray)
			If Not Dr Is Nothing AndAlso Dr.Read Then
				Args.Precio = Dr("Precio") : Args.Dto1 = Dr("Dto1") : Args.Dto2 = Dr("Dto2")
			End If
		End Using
		' The price is rounded to the company's sale decimals before the event fires. Values set
		' by handlers are returned without further rounding.
		Args.Precio = Math.Round(Args.Precio, Preferences.CurrentEmpresa.DecimalesVenta)
		OnCalculaGetPrecioCliente(Args)

		Precio = Args.Precio : Dto1 = Args.Dto1 : Dto2 = Args.Dto2
	End Sub

#End Region

	''' <summary>Funcion que redondea de la misma forma que lo hace VB6, para mantener el misma sistema
	''' de redondeo del programa. Se ajusta a las necesidades de los positivos y negativos y además realiza
	''' el redondeo en función de los decimales de moneda</summary>
	''' <param name="Value">Cantidad a redondear</param>
	''' <param name="Decimals">Decimal a partir del cual redondeamos</param>
	''' <remarks>Utilizaremos esta funcion en lugar del Round() puesto que redondea de forma diferente,
	''' y se debe a los valores intermedios, por ejemplo Round(2.5) = 2 y Round(3.5) = 4</remarks>
	Public Function Round(ByVal Value As Decimal, ByVal Decimals As Byte) As Decimal
		' Decimal midpoints go away from zero: 2.5 gives 3, -2.5 gives -3, and 1.005 to two
		' decimals gives 1.01.
		Return System.Math.Round(Value, Decimals, MidpointRounding.AwayFromZero)
	End Function

#Region " Working with values relative to 0 "

	''' <summary>Devuelve el minimo entre 2 valores relativos al 0. Por ejemplo min (-10, 3) = 3 y no -10</summary>
	''' <param name="Value1">Valor minimo a devolver si es relativamente menor</param>
	''' <param name="Value2">Segundo valor</param>
	''' <returns>el mínimo de los dos valores relativo al 0</returns>
	''' <remarks>Si los valores son positivos, este método devuelve el minimo, en caso de que
	''' son negativos devuelve el maximo, 
	''' <para><b>Value1</b>, <b>Value2</b> es simétrico en 0. <para> <br>
	''' RelativeMin(10, -30) = 10  -- Max(10, 30) <br>
	''' RelativeMin(-20, 30) = -20 -- Min(20, 30) <br>
	''' RelativeMin(30, 30) = 30 <br>
	''' RelativeMin(-30, -10) = -10 <br>
	''' </para>
	''' </remarks>
	Public Function RelativeMin(ByVal Value1 As Decimal, ByVal Value2 As Decimal) As Decimal
		' Only the sign of Value1 decides. Zero or positive takes the plain minimum, so (10, -30)
		' gives -30. Negative takes the maximum, so (-20, 30) gives 30 and (-30, -10) gives -10.
		If Value1 >= 0 Then
			Return System.Math.Min(Value1, Value2)
		Else
			Return System.Math.Max(Value1, Value2)
		End If
	End Function

	''' <summary>Indica si el segundo valor es relativamente mas grande que el primero</summary>
	''' <param name="Value1">Valor a evaluar, si es positivo, comprueba que el segundo sea mayor, si es negativo
	''' comprueba que el segundo sea negativo pero menor que el valor de value1</param>
	''' <param name="value2">Valor a comparar</param>
	''' <returns>Indica si value2 (segundo valor) es mayor relativo a value1 (primer valor)</returns>
	''' <remarks>Cuando value1 (primer valor) es positivo se evalua que value2 sea estrictamente mayor que 
	''' value1</remarks>
	Public Function RelativeBigger(ByVal Value1 As Decimal, ByVal value2 As Decimal) As Boolean
		' A zero base counts any nonzero value2 as bigger, whatever its sign. Otherwise the test
		' is strict: (5, 5) is False and (-5, -8) is True.
		If Value1 = 0 Then Return value2 <> 0
		If Value1 > 0 Then Return value2 > Value1 Else Return value2 < Value1
	End Function

	''' <summary>Indica si el segundo valor es relativamente mas grande o igual que el primero</summary>
	''' <param name="Value1">Valor a evaluar, si es positivo, comprueba que el segundo valor sea positivo
	''' y mayor o igual, en caso negativo se comprueba que el segundo sea mayor o igual</param>
	''' <param name="value2">Valor a comprobar</param>
	''' <returns>Devuelve True si value2 (2º valor) es igual o mayor que value1 relativo al mismo signo</returns>
	''' <remarks>Proporciona el mismo resultado que PrimerValor <= TercerValor <= 0, o la situación 
	''' simétrica [0 >= PrimerValor >= SegundoValor] en el caso de que el Primer valor sea negativo</remarks>
	Public Function RelativeBiggerOrEqual(ByVal Value1 As Decimal, ByVal value2 As Decimal) As Boolean
		' Unlike RelativeBigger, a zero Value1 only accepts a value2 of 0 or more, so (0, -3) is
		' False.
		If Value1 >= 0 Then
			Return value2 >= Value1
		Else
			Return value2 <= Value1
		End If
	End Function

	''' <summary>Indica si dos valores son del mismo signo o no</summary>
	''' <param name="Value1">Primer valor</param>
	''' <param name="Value2">Segundo valor</param>
	''' <returns>Devuelve True si los dos valores tienen o son del mismo signo</returns>
	''' <remarks>Devuelve True si value1 y Value2 son del mismo signo (si uno de los
	''' dos vale 0, devuelve true)</remarks>
	Public Function SameSign(ByVal Value1 As Decimal, ByVal Value2 As Decimal) As Boolean
		' Zero matches either sign. Otherwise, dividing by the absolute value reduces each side to
		' 1 or -1.
		If Value1 = 0 OrElse Value2 = 0 Then Return True
		Return (Value1 / System.Math.Abs(Value1)) = (Value2 / System.Math.Abs(Value2))
	End Function

#End Region

End Module
End Namespace
