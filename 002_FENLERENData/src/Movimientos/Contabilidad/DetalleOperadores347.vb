Namespace Movimientos.Contabilidad
    ''' <summary>
    ''' Third parties declared in a model 347 (annual operations over the threshold): one line per
    ''' customer, supplier or creditor with its yearly and quarterly amounts. The lines belong to the
    ''' declaration through Ejercicio and Mod347.
    ''' </summary>
    <Common.Auditable("Modelos Fiscales", "Modelo 347 (Operadores)", "DetalleOperadores347")>
    Public Class DetalleOperadores347
        Inherits Common.DataTable

        ''' <summary>
        ''' As in DetalleInmuebles347, the field names added here are the keys every property below
        ''' passes to Me.Item, so a rename must be made in both places.
        ''' </summary>
        Public Sub New()
            MaxIdLenght = 10
            Schema = GlobalCompoments.Preferences.CurrentSchema
            TableName = "DetalleOperadores347"
            With FieldCollection
                ' Ejercicio and Mod347 carry the foreign-key flag here as well, and only Ejercicio
                ' has a typed property.
                .AddNumeric("Ejercicio").IsForeignKey = True
                .AddText("Mod347", 4).IsForeignKey = True
                .AddNumeric("SortIndex")
                ' TipoTercero is stored as a number; the TipoTercero property near the end
                ' converts it to and from TipoTerceroMod347.
                .AddNumeric("TipoTercero")
                ' Cliente, Proveedor, EsAcreedor and Tercero have no typed property in this class,
                ' which neither sets them nor checks that they agree with TipoTercero.
                .AddText("Cliente", 6, True)
                .AddText("Proveedor", 6, True)
                .AddBoolean("EsAcreedor")
                .AddText("Tercero", 6)
                ' Numero is 15 characters wide here but 5 in DetalleInmuebles347; neither Numero
                ' property checks the width it stores.
                .AddText("Numero", 15)
                .AddText("NIFComunitario", 15)
                .AddText("CodigoPais", 2, True)
                .AddText("CodigoProvincia", 2)
                .AddText("Nombre", 200)
                .AddText("Apellidos", 200)
                ' The one-character width matches the single letter the Clave property writes, and
                ' the empty string it writes for None.
                .AddText("Clave", 1)
                ' The yearly total and its four quarterly parts are independent fields: if 1T to
                ' 4T hold 100, 0, 50 and 0, nothing in this class sets ImporteOperaciones to 150
                ' or checks that it equals 150.
                .AddNumeric("ImporteOperaciones", 2)
                .AddNumeric("ImporteOperaciones1T", 2)
                .AddNumeric("ImporteOperaciones2T", 2)
                .AddNumeric("ImporteOperaciones3T", 2)
                .AddNumeric("ImporteOperaciones4T", 2)
                ' ImporteInmueble and its quarters follow the same pattern as ImporteOperaciones,
                ' with no computed or checked total.
                .AddNumeric("ImporteInmueble", 2)
                .AddNumeric("ImporteInmueble1T", 2)
                .AddNumeric("ImporteInmueble2T", 2)
                .AddNumeric("ImporteInmueble3T", 2)
                .AddNumeric("ImporteInmueble4T", 2)
                .AddNumeric("ImporteMetalico", 2)
                ' EjercicioMetalico is the only field in this class whose property is nullable, so
                ' it can tell an empty value apart from 0.
                .AddNumeric("EjercicioMetalico", True)
                .AddBoolean("OperacionSeguro")
                .AddBoolean("ArrendamientoLocalNegocio")
                ' OpCriterioCaja and ImporteCriterioCaja are separate fields; clearing the flag
                ' does not reset the amount.
                .AddBoolean("OpCriterioCaja")
                .AddNumeric("ImporteCriterioCaja", 2)
                .AddBoolean("OpInvSujPas")
                .AddBoolean("OpRegDepositoAduanero")
            End With
        End Sub

        ''' <summary>
        ''' Browsable(False) and ReadOnly(True) affect only designer grids; every property here
        ''' stays writable from code.
        ''' </summary>
        <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
        Public Property Ejercicio As Short
            Get
                ' The Object from Item is converted to Short on return, so a field holding Nothing
                ' reads as 0 and a fractional value is rounded.
                Return Me.Item("Ejercicio")
            End Get
            Set(ByVal value As Short)
                Me.Item("Ejercicio") = value
            End Set
        End Property

        <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
        Public Property Numero As String
            Get
                Return Me.Item("Numero")
            End Get
            Set(ByVal value As String)
                Me.Item("Numero") = value
            End Set
        End Property

        <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
        Public Property NIFComunitario As String
            Get
                Return Me.Item("NIFComunitario")
            End Get
            Set(ByVal value As String)
                Me.Item("NIFComunitario") = value
            End Set
        End Property

        <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
        Public Property CodigoPais As String
            Get
                Return Me.Item("CodigoPais")
            End Get
            Set(ByVal value As String)
                Me.Item("CodigoPais") = value
            End Set
        End Property

        <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
        Public Property CodigoProvincia As String
            Get
                Return Me.Item("CodigoProvincia")
            End Get
            Set(ByVal value As String)
                Me.Item("CodigoProvincia") = value
            End Set
        End Property

        <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
        Public Property Nombre As String
            Get
                Return Me.Item("Nombre")
            End Get
            Set(ByVal value As String)
                Me.Item("Nombre") = value
            End Set
        End Property

        <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
        Public Property Apellidos As String
            Get
                Return Me.Item("Apellidos")
            End Get
            Set(ByVal value As String)
                Me.Item("Apellidos") = value
            End Set
        End Property

        <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
        Public Property ImporteOperaciones As Decimal
            Get
                ' Because the property is a non-nullable Decimal, a field holding Nothing reads as
                ' 0, and an empty amount cannot be told apart from a real zero, unlike Importe in
                ' DetalleInmuebles347.
                Return Me.Item("ImporteOperaciones")
            End Get
            Set(ByVal value As Decimal)
                Me.Item("ImporteOperaciones") = value
            End Set
        End Property

        <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
        Public Property ImporteOperaciones1T As Decimal
            Get
                Return Me.Item("ImporteOperaciones1T")
            End Get
            Set(ByVal value As Decimal)
                Me.Item("ImporteOperaciones1T") = value
            End Set
        End Property

        <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
        Public Property ImporteOperaciones2T As Decimal
            Get
                Return Me.Item("ImporteOperaciones2T")
            End Get
            Set(ByVal value As Decimal)
                Me.Item("ImporteOperaciones2T") = value
            End Set
        End Property

        <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
        Public Property ImporteOperaciones3T As Decimal
            Get
                Return Me.Item("ImporteOperaciones3T")
            End Get
            Set(ByVal value As Decimal)
                Me.Item("ImporteOperaciones3T") = value
            End Set
        End Property

        <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
        Public Property ImporteOperaciones4T As Decimal
            Get
                Return Me.Item("ImporteOperaciones4T")
            End Get
            Set(ByVal value As Decimal)
                Me.Item("ImporteOperaciones4T") = value
            End Set
        End Property

        <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
        Public Property ImporteInmueble As Decimal
            Get
                Return Me.Item("ImporteInmueble")
            End Get
            Set(ByVal value As Decimal)
                Me.Item("ImporteInmueble") = value
            End Set
        End Property

        <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
        Public Property ImporteInmueble1T As Decimal
            Get
                Return Me.Item("ImporteInmueble1T")
            End Get
            Set(ByVal value As Decimal)
                Me.Item("ImporteInmueble1T") = value
            End Set
        End Property

        <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
        Public Property ImporteInmueble2T As Decimal
            Get
                Return Me.Item("ImporteInmueble2T")
            End Get
            Set(ByVal value As Decimal)
                Me.Item("ImporteInmueble2T") = value
            End Set
        End Property

        <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
        Public Property ImporteInmueble3T As Decimal
            Get
                Return Me.Item("ImporteInmueble3T")
            End Get
            Set(ByVal value As Decimal)
                Me.Item("ImporteInmueble3T") = value
            End Set
        End Property

        <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
        Public Property ImporteInmueble4T As Decimal
            Get
                Return Me.Item("ImporteInmueble4T")
            End Get
            Set(ByVal value As Decimal)
                Me.Item("ImporteInmueble4T") = value
            End Set
        End Property

        <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
        Public Property ImporteMetalico As Decimal
            Get
                Return Me.Item("ImporteMetalico")
            End Get
            Set(ByVal value As Decimal)
                Me.Item("ImporteMetalico") = value
            End Set
        End Property

        <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
        Public Property EjercicioMetalico As Short?
            Get
                ' A numeric field holds no Short, which Short? can't unbox: converted as FacturasRecibidas.EjModelo303.
                If Me.Item("EjercicioMetalico") Is Nothing Then Return Nothing
                ' CShort rounds half to even, so a stored 12.5 reads as 12, and a value outside
                ' the Short range throws OverflowException.
                Return CShort(Me.Item("EjercicioMetalico"))
            End Get
            Set(ByVal value As Short?)
                ' A Short? with no value boxes to Nothing, which empties the field and makes the
                ' getter return Nothing again.
                Me.Item("EjercicioMetalico") = value
            End Set
        End Property

        <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
        Public Property OperacionSeguro As Boolean
            Get
                ' The Object is converted to Boolean on return, so a field holding Nothing reads
                ' as False; the same applies to each Boolean property below.
                Return Me.Item("OperacionSeguro")
            End Get
            Set(ByVal value As Boolean)
                Me.Item("OperacionSeguro") = value
            End Set
        End Property

        <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
        Public Property ArrendamientoLocalNegocio As Boolean
            Get
                Return Me.Item("ArrendamientoLocalNegocio")
            End Get
            Set(ByVal value As Boolean)
                Me.Item("ArrendamientoLocalNegocio") = value
            End Set
        End Property

        <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
        Public Property OpCriterioCaja As Boolean
            Get
                Return Me.Item("OpCriterioCaja")
            End Get
            Set(ByVal value As Boolean)
                Me.Item("OpCriterioCaja") = value
            End Set
        End Property

        <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
        Public Property ImporteCriterioCaja As Decimal
            Get
                Return Me.Item("ImporteCriterioCaja")
            End Get
            Set(ByVal value As Decimal)
                Me.Item("ImporteCriterioCaja") = value
            End Set
        End Property

        <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
        Public Property OpInvSujPas As Boolean
            Get
                Return Me.Item("OpInvSujPas")
            End Get
            Set(ByVal value As Boolean)
                Me.Item("OpInvSujPas") = value
            End Set
        End Property

        <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
        Public Property OpRegDepositoAduanero As Boolean
            Get
                Return Me.Item("OpRegDepositoAduanero")
            End Get
            Set(ByVal value As Boolean)
                Me.Item("OpRegDepositoAduanero") = value
            End Set
        End Property

        <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
        Public Property TipoTercero As TipoTerceroMod347
            Get
                ' A field holding Nothing converts to 0 and then to the TipoTerceroMod347 value 0,
                ' and a stored number that matches no member still converts without an error.
                Return CShort(Me.Item("TipoTercero"))
            End Get
            Set(ByVal value As TipoTerceroMod347)
                ' The member's number is stored, so renumbering TipoTerceroMod347 changes how
                ' existing rows read, while renaming a member does not.
                Me.Item("TipoTercero") = CShort(value)
            End Set
        End Property

        ''' <summary>
        ''' Stored as the letter of the key (A to G), the code the AEAT file takes.
        ''' </summary>
        <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
        Public Property Clave As ClaveOperacionMod347
            Get
                ' CStr of a field holding Nothing gives Nothing, which the next test catches along
                ' with the empty string.
                Dim Letra As String = CStr(Me.Item("Clave"))
                ' A blank or whitespace-only field reads as None, so a line whose key was never
                ' set, or was set to None, gives None.
                If String.IsNullOrEmpty(Letra) OrElse Letra.Trim = String.Empty Then Return ClaveOperacionMod347.None
                ' Enum.Parse is case-sensitive and matches member names after Trim removes
                ' padding, so "A " gives A, while "a" or a letter that names no member throws
                ' ArgumentException.
                Return CType([Enum].Parse(GetType(ClaveOperacionMod347), Letra.Trim), ClaveOperacionMod347)
            End Get
            Set(ByVal value As ClaveOperacionMod347)
                ' None is written as an empty string so that the getter returns None again; any
                ' other value writes its member name, so A is stored as "A".
                Me.Item("Clave") = If(value = ClaveOperacionMod347.None, String.Empty, value.ToString)
            End Set
        End Property

    End Class
End Namespace
