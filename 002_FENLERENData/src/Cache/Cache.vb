' Keeps one shared instance of each of four caches, each built the first time its property is read
' and then reused on every later read. DisposeCache clears every cache that exists and drops it,
' so the next read of that property builds a fresh instance.
Imports FENLEREN.Data.Cache.Entidades
Imports FENLEREN.Data.Access
Imports FENLEREN.Presentacion
Namespace Cache
    Public Module Cache
        ''' <summary>
        ''' Each field stays Nothing until its property is first read, and goes back to Nothing
        ''' after DisposeCache.
        ''' </summary>
        Private _Articulos As CacheArticulos
        Private _IVA As CacheIva
        Private _Portes As CachePortes
        Private _Tarifas As CacheTarifas
        Public ReadOnly Property Articulos As CacheArticulos
            Get
                If _Articulos Is Nothing Then
                    ' The Articulos and IVA caches are built with GlobalCompoments.Preferences,
                    ' while the Portes and Tarifas caches take no arguments.
                    _Articulos = New CacheArticulos(GlobalCompoments.Preferences)
                End If
                Return _Articulos
            End Get
        End Property

        Public ReadOnly Property IVA As CacheIva
            Get
                If _IVA Is Nothing Then
                    _IVA = New CacheIva(GlobalCompoments.Preferences)
                End If
                Return _IVA
            End Get
        End Property


        Public ReadOnly Property Portes() As CachePortes
            Get
                If _Portes Is Nothing Then
                    _Portes = New CachePortes
                End If
                Return _Portes
            End Get
        End Property

        Public ReadOnly Property Tarifas() As CacheTarifas
            Get
                If _Tarifas Is Nothing Then
                    _Tarifas = New CacheTarifas
                End If
                Return _Tarifas
            End Get
        End Property
        ''' <summary>
        ''' Caches that were never created are skipped; the others are cleared before their
        ''' reference is released.
        ''' </summary>
        Public Sub DisposeCache()
            If Not _Articulos Is Nothing Then
                _Articulos.ClearCache()
                _Articulos = Nothing
            End If
            If Not _IVA Is Nothing Then
                _IVA.ClearCache()
                _IVA = Nothing
            End If
            If Not _Portes Is Nothing Then
                _Portes.ClearCache()
                _Portes = Nothing
            End If
            If Not _Tarifas Is Nothing Then
                _Tarifas.ClearCache()
                _Tarifas = Nothing
            End If
            ' Forces a garbage collection once all references are released.
            GC.Collect()
        End Sub

    End Module
End Namespace
