' Defines the byte-backed enumerations shared by the data layer: connection results, access and
' permission kinds, and article, customer and accounting classifications. Many enums add alias
' members that reuse an earlier member's value, so several names compare equal and store the same
' byte. Code that turns a stored value back into a name with Enum.ToString or Enum.GetName gets
' one of those names, and not necessarily the one that was written.
Imports System.Drawing.Imaging
Imports FENLEREN.Data.Maestros.Clientes
Imports FENLEREN.Data.Maestros.Articulos


Namespace Common
    ''' <summary>
    ''' OK is the zero value, which is also what an uninitialised variable of this type holds.
    ''' </summary>
    Public Enum DbConnectResult As Byte
        OK = 0
        GeneralFail = 1
        ApplicationError = 2
        UpgradeDb = 3
        UpgradeApplication = 4
    End Enum

    ''' <summary>
    ''' There are only four distinct values. Heredado is zero, so a default value and its alias
    ''' SinAsignar both read as inherited. Permitir, Denegar, Negado, PedirClave and
    ''' RequiereContraseña are other names for existing states, not new states.
    ''' </summary>
    Public Enum TiposDeAcceso As Byte
        Heredado = 0
        Permitido = 1
        Denegado = 2
        Password = 3
        SinAsignar = Heredado
        Permitir = Permitido
        Denegar = Denegado
        Negado = Denegado
        PedirClave = Password
        RequiereContraseña = Password
    End Enum

    ''' <summary>
    ''' There are four distinct values; Control and Objetos both equal AccesoCampos (2), so a check
    ''' against either matches field permissions.
    ''' </summary>
    Public Enum TiposDePermiso As Byte
        AccesoVentanas = 0
        AccesoInformes = 1
        AccesoCampos = 2
        AccesoEmpresas = 3
        Forms = AccesoVentanas
        Informes = AccesoInformes
        Control = AccesoCampos
        Objetos = AccesoCampos
        Empresas = AccesoEmpresas
    End Enum

End Namespace

Namespace Maestros.Articulos
    ''' <summary>
    ''' Shares its name with System.Drawing.Imaging.ImageFormat, imported at the top of this file,
    ''' so code that imports both namespaces must qualify the one it means; Jpg is the same value as
    ''' Jpeg (2).
    ''' </summary>
    Public Enum ImageFormat As Byte
        Unknown = 0
        Png = 1
        Jpeg = 2
        Jpg = Jpeg
        Gif = 3
        Tiff = 4
    End Enum

    ''' <summary>
    ''' There are only three distinct values (0, 1, 2); every alias after Ventas is 2.
    ''' </summary>
    Public Enum Obsolescencias As Byte
        None = 0
        Compras = 1
        Ventas = 2
        ' Names the program's forms use for the value 2 ("Obsoleto" in the article's Bloqueo box), which blocks the article.
        Obsoleto = Ventas
        Si = Ventas
        Bloqueado = Ventas
        SiArticuloEstaObsoleto = Ventas
    End Enum

    ''' <summary>
    ''' There are four distinct values, 0 to 3; TotalStock equals Físico (0) and both Virtual names
    ''' equal Disponible (1).
    ''' </summary>
    Public Enum StockKind As Byte
        Físico = 0
        Disponible = 1
        Reservado = 2
        Pendiente = 3
        ' Names the program's forms use for the stock they show under the lines: on hand, and on hand less reserved.
        TotalStock = Físico
        Virtual = Disponible
        StockVirtual = Disponible
    End Enum

    ''' <summary>
    ''' There are only four distinct values, and each alias takes its value from its initializer,
    ''' not its name. SoloSerie and LoteCalidad equal Fcad (2), PartidaUnitaria equals Serie (3),
    ''' and the lot-style names equal Lote (1). A Select Case that lists an alias and its target
    ''' separately only ever reaches the first matching Case.
    ''' </summary>
    Public Enum TiposPartida As Byte
        None = 0
        Lote = 1
        Fcad = 2
        Serie = 3
        PorLote = Lote
        ConLote = Lote
        ObligatorioLote = Lote
        Partida = Lote
        LoteSerieObligatorio = Lote
        Caducidad = Fcad
        ConLoteYCaducidad = Fcad
        LoteCalidad = Fcad
        SoloSerie = Fcad
        NumeroSerie = Serie
        NumSerie = Serie
        ConNumDeSerie = Serie
        ObligatorioSerie = Serie
        PartidaUnitaria = Serie
    End Enum

    Public Enum TiposSincronismoWeb As Byte
        None = 0
        Normal = 1
        Destacado = 2
        Outlet = 3
    End Enum
End Namespace


Namespace Maestros.Clientes
    ''' <summary>
    ''' There are three distinct values, 0, 1 and 2; every other member is another name for Warning
    ''' or Locked.
    ''' </summary>
    Public Enum LockTypes As Byte
        None = 0
        Warning = 1
        Locked = 2
        Aviso = Warning
        Advertencia = Warning
        SoftLock = Warning
        Bloqueado = Locked
        Bloqueo = Locked
        Block = Locked
        HardLock = Locked
        CompleteLock = Locked
        Disable = Locked
        Disabled = Locked
    End Enum

    ''' <summary>
    ''' There are seven distinct values, 0 to 6. EspanaPeninsular equals Recargo (1), and IVA10 and
    ''' ExportacionConFactura equal Canarias (2), so a stored 1 or 2 reads back under whichever name
    ''' Enum.ToString picks.
    ''' </summary>
    Public Enum RegimenesDeIva As Byte
        RegimenGeneral = 0
        Recargo = 1
        Canarias = 2
        Intracomunitario = 3
        ExtraComunitario = 4
        Exento_Otros = 5
        DUA = 6
        ' Names the program's forms use for the same regimes.
        General = RegimenGeneral
        RecargoEquivalencia = Recargo
        EspanaPeninsular = Recargo
        EquivalenciaAutonomos = Canarias
        IVA10 = Canarias
        ExportacionConFactura = Canarias
        Inversion_Sujeto_Pasivo = Intracomunitario
        Exportador = ExtraComunitario
        ExportacionSinFactura = ExtraComunitario
        Exento = Exento_Otros
        NoSujeto = Exento_Otros
        RegimenComunitarioImportacion = DUA
        Importacion = DUA
    End Enum

    Public Enum TipoDiagramaHistorico As Byte
        Articulos = 0
        Familias = 1
        SubFamilias = 2
        Tipos = 3
        Modelos = 4
        Marcas = 5
        Proveedores = 6
    End Enum

    Public Enum TiposDeDocumentoIVA As Byte
        NIF_DNI = 0
        NIF_IVA = 1
        Pasaporte = 2
        NIF_Extranjero = 3
        CertificadoResidencia = 4
        DocumentoProbatorio = 5
        NoCensado = 6
    End Enum

End Namespace

Namespace Maestros.Contabilidad
    ''' <summary>
    ''' Allways is the zero value, so an unset condition holds Allways.
    ''' </summary>
    Public Enum TiposCondicionFormula As Byte
        Allways = 0
        SoloPositivo = 1
        SoloNegativo = 2
    End Enum

    Public Enum TiposOperacionFormula As Byte
        Suma = 0
        Resta = 1
        Multiplicacion = 2
        Division = 3
        Porcentaje = 4
    End Enum

    Public Enum TiposOperacionBalances As Byte
        DebeMenosHaber = 0
        HaberMenosDebe = 1
        Debe = 2
        Haber = 3
        MenosDebe = 4
        MenosHaber = 5
    End Enum

End Namespace
