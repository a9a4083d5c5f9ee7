Option Strict On
Option Explicit On

Imports System

Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "17.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>  _
    Partial Public Class CreateEmpresa
        
        Private Shared resourceMan As Global.System.Resources.ResourceManager
        
        Private Shared resourceCulture As Global.System.Globalization.CultureInfo
        
        <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>  _
        Friend Sub New()
            MyBase.New
        End Sub
        
        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Shared ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("FENLEREN.Data.CreateEmpresa", GetType(CreateEmpresa).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property
        
        '''<summary>
        '''  Overrides the current thread's CurrentUICulture property for all
        '''  resource lookups using this strongly typed resource class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Shared Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set
                resourceCulture = value
            End Set
        End Property
        
        Public Shared ReadOnly Property CreateCompras() As String
            Get
                Return ResourceManager.GetString("CreateCompras", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property CreateContabilidad() As String
            Get
                Return ResourceManager.GetString("CreateContabilidad", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property CreateIndexes() As String
            Get
                Return ResourceManager.GetString("CreateIndexes", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property CreateMaestros() As String
            Get
                Return ResourceManager.GetString("CreateMaestros", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property CreateMovimientosAlmacen() As String
            Get
                Return ResourceManager.GetString("CreateMovimientosAlmacen", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property CreateMovimientosContabilidad() As String
            Get
                Return ResourceManager.GetString("CreateMovimientosContabilidad", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property CreateProcedures() As String
            Get
                Return ResourceManager.GetString("CreateProcedures", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property CreateProduccion() As String
            Get
                Return ResourceManager.GetString("CreateProduccion", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property CreateSubTablasMaestras() As String
            Get
                Return ResourceManager.GetString("CreateSubTablasMaestras", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property CreateSubTablasMovs() As String
            Get
                Return ResourceManager.GetString("CreateSubTablasMovs", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property CreateTesoreria() As String
            Get
                Return ResourceManager.GetString("CreateTesoreria", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property CreateTriggers() As String
            Get
                Return ResourceManager.GetString("CreateTriggers", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property CreateVentas() As String
            Get
                Return ResourceManager.GetString("CreateVentas", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property CreateViews() As String
            Get
                Return ResourceManager.GetString("CreateViews", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property FillInitialValues() As String
            Get
                Return ResourceManager.GetString("FillInitialValues", resourceCulture)
            End Get
        End Property
    End Class
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "17.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>  _
    Partial Public Class DbQueriesAlmacen
        
        Private Shared resourceMan As Global.System.Resources.ResourceManager
        
        Private Shared resourceCulture As Global.System.Globalization.CultureInfo
        
        <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>  _
        Friend Sub New()
            MyBase.New
        End Sub
        
        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Shared ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("FENLEREN.Data.DbQueriesAlmacen", GetType(DbQueriesAlmacen).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property
        
        '''<summary>
        '''  Overrides the current thread's CurrentUICulture property for all
        '''  resource lookups using this strongly typed resource class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Shared Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set
                resourceCulture = value
            End Set
        End Property
        
        Public Shared ReadOnly Property BuscadorDeLote() As String
            Get
                Return ResourceManager.GetString("BuscadorDeLote", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property CheckMaximoAlmacen() As String
            Get
                Return ResourceManager.GetString("CheckMaximoAlmacen", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property CheckMinimoAlmacen() As String
            Get
                Return ResourceManager.GetString("CheckMinimoAlmacen", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property GetDiagCompraArt_Det() As String
            Get
                Return ResourceManager.GetString("GetDiagCompraArt_Det", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property GetDiagCompraProv() As String
            Get
                Return ResourceManager.GetString("GetDiagCompraProv", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property GetDiagVentaArt() As String
            Get
                Return ResourceManager.GetString("GetDiagVentaArt", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property GetDiagVentaArt_Det() As String
            Get
                Return ResourceManager.GetString("GetDiagVentaArt_Det", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property GetDiagVentaCli() As String
            Get
                Return ResourceManager.GetString("GetDiagVentaCli", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property GetExistencias() As String
            Get
                Return ResourceManager.GetString("GetExistencias", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property GetHistCompraArt() As String
            Get
                Return ResourceManager.GetString("GetHistCompraArt", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property GetHistCompraArt_Det() As String
            Get
                Return ResourceManager.GetString("GetHistCompraArt_Det", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property GetHistCompraProv() As String
            Get
                Return ResourceManager.GetString("GetHistCompraProv", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property GetHistCompraPrv_Det() As String
            Get
                Return ResourceManager.GetString("GetHistCompraPrv_Det", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property GetHistPresupuestoArt_Det() As String
            Get
                Return ResourceManager.GetString("GetHistPresupuestoArt_Det", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property GetHistVentaArt() As String
            Get
                Return ResourceManager.GetString("GetHistVentaArt", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property GetHistVentaArt_Det() As String
            Get
                Return ResourceManager.GetString("GetHistVentaArt_Det", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property GetHistVentaCli() As String
            Get
                Return ResourceManager.GetString("GetHistVentaCli", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property GetPmpOnScreen() As String
            Get
                Return ResourceManager.GetString("GetPmpOnScreen", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property GetPmpOnScreenDetailed() As String
            Get
                Return ResourceManager.GetString("GetPmpOnScreenDetailed", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property GetPrecioVenta() As String
            Get
                Return ResourceManager.GetString("GetPrecioVenta", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LoteAutomatico() As String
            Get
                Return ResourceManager.GetString("LoteAutomatico", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property NecesidadCompra() As String
            Get
                Return ResourceManager.GetString("NecesidadCompra", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property ServirPedidoCompra() As String
            Get
                Return ResourceManager.GetString("ServirPedidoCompra", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property ServirPedidoVenta() As String
            Get
                Return ResourceManager.GetString("ServirPedidoVenta", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property ShowLotes() As String
            Get
                Return ResourceManager.GetString("ShowLotes", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property ShowLotes_Traspaso() As String
            Get
                Return ResourceManager.GetString("ShowLotes_Traspaso", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property ShowUbicaciones() As String
            Get
                Return ResourceManager.GetString("ShowUbicaciones", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property ShowUbicaciones_Traspaso() As String
            Get
                Return ResourceManager.GetString("ShowUbicaciones_Traspaso", resourceCulture)
            End Get
        End Property
    End Class
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "17.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>  _
    Partial Public Class CreateDB
        
        Private Shared resourceMan As Global.System.Resources.ResourceManager
        
        Private Shared resourceCulture As Global.System.Globalization.CultureInfo
        
        <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>  _
        Friend Sub New()
            MyBase.New
        End Sub
        
        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Shared ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("FENLEREN.Data.CreateDB", GetType(CreateDB).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property
        
        '''<summary>
        '''  Overrides the current thread's CurrentUICulture property for all
        '''  resource lookups using this strongly typed resource class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Shared Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set
                resourceCulture = value
            End Set
        End Property
        
        Public Shared ReadOnly Property CleanUpSchema() As String
            Get
                Return ResourceManager.GetString("CleanUpSchema", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property CreateMainFunctions() As String
            Get
                Return ResourceManager.GetString("CreateMainFunctions", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property CreateMainTables() As String
            Get
                Return ResourceManager.GetString("CreateMainTables", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property CreateMainTypes() As String
            Get
                Return ResourceManager.GetString("CreateMainTypes", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property InsertAranceles() As String
            Get
                Return ResourceManager.GetString("InsertAranceles", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property paises() As String
            Get
                Return ResourceManager.GetString("paises", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Poblaciones() As String
            Get
                Return ResourceManager.GetString("Poblaciones", resourceCulture)
            End Get
        End Property
    End Class
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "17.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>  _
    Partial Public Class DBUpdates
        
        Private Shared resourceMan As Global.System.Resources.ResourceManager
        
        Private Shared resourceCulture As Global.System.Globalization.CultureInfo
        
        <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>  _
        Friend Sub New()
            MyBase.New
        End Sub
        
        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Shared ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("FENLEREN.Data.DBUpdates", GetType(DBUpdates).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property
        
        '''<summary>
        '''  Overrides the current thread's CurrentUICulture property for all
        '''  resource lookups using this strongly typed resource class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Shared Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set
                resourceCulture = value
            End Set
        End Property
        
        Public Shared ReadOnly Property Update_1_111() As String
            Get
                Return ResourceManager.GetString("Update_1_111", resourceCulture)
            End Get
        End Property
    End Class
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "17.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>  _
    Partial Public Class DbQueriesAuditTrail
        
        Private Shared resourceMan As Global.System.Resources.ResourceManager
        
        Private Shared resourceCulture As Global.System.Globalization.CultureInfo
        
        <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>  _
        Friend Sub New()
            MyBase.New
        End Sub
        
        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Shared ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("FENLEREN.Data.DbQueriesAuditTrail", GetType(DbQueriesAuditTrail).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property
        
        '''<summary>
        '''  Overrides the current thread's CurrentUICulture property for all
        '''  resource lookups using this strongly typed resource class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Shared Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set
                resourceCulture = value
            End Set
        End Property
        
        Public Shared ReadOnly Property DropTrigger() As String
            Get
                Return ResourceManager.GetString("DropTrigger", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property TriggerBegin_Delete() As String
            Get
                Return ResourceManager.GetString("TriggerBegin_Delete", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property TriggerBegin_Insert() As String
            Get
                Return ResourceManager.GetString("TriggerBegin_Insert", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property TriggerBegin_Update() As String
            Get
                Return ResourceManager.GetString("TriggerBegin_Update", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property TriggerStep_Delete() As String
            Get
                Return ResourceManager.GetString("TriggerStep_Delete", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property TriggerStep_Insert() As String
            Get
                Return ResourceManager.GetString("TriggerStep_Insert", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property TriggerStep_Update() As String
            Get
                Return ResourceManager.GetString("TriggerStep_Update", resourceCulture)
            End Get
        End Property
    End Class
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "17.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>  _
    Partial Public Class DbQueriesContabilidad
        
        Private Shared resourceMan As Global.System.Resources.ResourceManager
        
        Private Shared resourceCulture As Global.System.Globalization.CultureInfo
        
        <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>  _
        Friend Sub New()
            MyBase.New
        End Sub
        
        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Shared ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("FENLEREN.Data.DbQueriesContabilidad", GetType(DbQueriesContabilidad).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property
        
        '''<summary>
        '''  Overrides the current thread's CurrentUICulture property for all
        '''  resource lookups using this strongly typed resource class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Shared Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set
                resourceCulture = value
            End Set
        End Property
        
        Public Shared ReadOnly Property SelectContabilizarFactEmi() As String
            Get
                Return ResourceManager.GetString("SelectContabilizarFactEmi", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property SelectContabilizarFactRcb() As String
            Get
                Return ResourceManager.GetString("SelectContabilizarFactRcb", resourceCulture)
            End Get
        End Property
    End Class
End Namespace
