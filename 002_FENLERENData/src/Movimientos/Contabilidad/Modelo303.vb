' Describes a database table of VAT returns, one record per year, holding the numbered box
' amounts, the filer's identification and a set of declaration flags. The constructor registers
' every field and attaches defaults. Most defaults are callbacks that read the same column from
' the most recent stored return in the current schema (highest Ejercicio, then highest ID), so a
' new return starts with the previous return's answers. NIF and Apellidos fall back to the current
' company's record when there is no earlier value. Typed properties wrap the generic Item
' accessor, and a few read-only properties turn stored values into the short codes the form uses.
' OnSearchBegin sets up the lookup dialog's filters and result columns, translating numeric
' periods into quarter and month names.
Imports FENLEREN.Data.Common
Imports FENLEREN.Data.Base
Imports FENLEREN.GlobalCompoments
Imports System.ComponentModel
Imports Pribeza.Data
Imports Pribeza.WinForms

Namespace Movimientos.Contabilidad

  <Auditable("Modelos Fiscales", "Modelo 303 (Liquidación de IVA)", NameOf(Modelo303))>
  Public Class Modelo303
    Inherits FENLEREN.Data.Common.DataTable

    ''' <summary>
    ''' Fields are registered first: the key year, date, period and declaration type, then the box
    ''' amounts, the identity texts and the flags. The default wiring comes last because it looks
    ''' each field up by name in FieldCollection.
    ''' </summary>
    Sub New()

      FixedLenght = True
      MaxIdLenght = 4
      ' The same schema is interpolated into every default query below, so defaults come only from
      ' returns stored in the current schema.
      Schema = GlobalCompoments.Preferences.CurrentSchema
      TableName = NameOf(Modelo303)

      ' The year is the only field flagged as key.
      FieldCollection.AddNumeric("Ejercicio").IsKey = True
      FieldCollection.AddDate("Fecha")
      FieldCollection.AddNumeric("Periodo")
      FieldCollection.AddNumeric("TipoDeclaracion")

      ' Boxes 1 to 9 get a zero-padded name, so 5 becomes Casilla05, while the second loop adds no
      ' padding, so 120 becomes Casilla120. Code that reads a box by name must use these exact
      ' spellings.
      For Each NumCasilla As Integer In {1, 2, 3, 4, 5, 6, 7, 8, 9}
        FieldCollection.AddNumeric($"Casilla0{NumCasilla}", 2)
      Next

      ' Only the numbers in this list become fields, and they are registered in the order listed,
      ' not in numeric order.
      For Each NumCasilla As Integer In {10, 11, 12, 13, 14, 15, 16, 17, 18, 19, 20, 21, 22, 23, 24, 25, 26,
                                 28, 29, 30, 31, 32, 33, 34, 35, 36, 37, 38, 39, 40, 41, 42, 43, 44,
                                 59, 60, 61, 120, 122, 123, 124, 62, 63, 74, 75, 76, 65, 66, 77, 110, 78, 68, 70}
        FieldCollection.AddNumeric($"Casilla{NumCasilla}", 2)
      Next

      FieldCollection.AddText("Nif", 9)
      FieldCollection.AddText("Nombre", 20)
      FieldCollection.AddText("Apellidos", 60)
      FieldCollection.AddBoolean("DevolucionMensual")
      FieldCollection.AddBoolean("RegimenGeneral")
      FieldCollection.AddBoolean("RegimenSimplificado")
      FieldCollection.AddBoolean("Autoliquidacion")
      FieldCollection.AddBoolean("Concurso")
      FieldCollection.AddDate("FechaConcurso", False, True)
      FieldCollection.AddNumeric("TipoConsurso")
      FieldCollection.AddBoolean("CriterioCaja")
      FieldCollection.AddBoolean("DestinatarioCaja")
      FieldCollection.AddBoolean("OpcionProrrata")
      FieldCollection.AddBoolean("RevocacionProrrata")
      FieldCollection.AddBoolean("LibrosAEAT")
      FieldCollection.AddBoolean("Exonerado390")
      FieldCollection.AddBoolean("VolumenAnual")
      FieldCollection.AddBoolean("Complementaria")

      FieldCollection.AddText("Justificante", 13)
      FieldCollection.AddText("Banco", 4)


      ' Only Fecha, Casilla65 and Complementaria get fixed or computed defaults. Every other
      ' default is a callback that queries earlier returns.
      FieldCollection("Fecha").DefaultFunction = Function() Today()
      FieldCollection("Casilla65").DefaultValue = 100
      FieldCollection("Nif").DefaultFunction = AddressOf DefaultNif
      FieldCollection("Nombre").DefaultFunction = AddressOf DefaultNombre
      FieldCollection("Apellidos").DefaultFunction = AddressOf DefaultApellidos
      FieldCollection("DevolucionMensual").DefaultFunction = AddressOf DefaultDevolucionMensual
      FieldCollection("RegimenGeneral").DefaultFunction = AddressOf DefaultRegimenGeneral
      FieldCollection("RegimenSimplificado").DefaultFunction = AddressOf DefaultRegimenSimplificado
      FieldCollection("Autoliquidacion").DefaultFunction = AddressOf DefaultAutoliquidacion
      FieldCollection("Concurso").DefaultFunction = AddressOf DefaultConcurso
      FieldCollection("FechaConcurso").DefaultFunction = AddressOf DefaultFechaConcurso
      FieldCollection("TipoConsurso").DefaultFunction = AddressOf DefaultTipoConsurso
      FieldCollection("CriterioCaja").DefaultFunction = AddressOf DefaultCriterioCaja
      FieldCollection("DestinatarioCaja").DefaultFunction = AddressOf DefaultDestinatarioCaja
      FieldCollection("OpcionProrrata").DefaultFunction = AddressOf DefaultOpcionProrrata
      FieldCollection("RevocacionProrrata").DefaultFunction = AddressOf DefaultRevocacionProrrata
      FieldCollection("LibrosAEAT").DefaultFunction = AddressOf DefaultLibrosAEAT
      FieldCollection("VolumenAnual").DefaultFunction = AddressOf DefaultVolumenAnual
      FieldCollection("Complementaria").DefaultValue = 0
      FieldCollection("Banco").DefaultFunction = AddressOf DefaultBanco

    End Sub

    ''' <summary>
    ''' Prefers the NIF of the most recent stored return and otherwise uses the current company's
    ''' CIF. OUTER APPLY keeps the company row even when no return exists, and ISNULL also covers a
    ''' latest return whose NIF is null. The company ID is quoted through DbFieldText.ToSqlString
    ''' before it is interpolated.
    ''' </summary>
    Private Function DefaultNif() As String

      Dim tmpSql As String =
          $"SELECT TOP(1) ISNULL(B.NIF , A.CIF) AS NIF FROM Main.Empresas A
	                              OUTER APPLY (SELECT TOP(1) NIF FROM {Preferences.CurrentSchema}.Modelo303 ORDER BY Ejercicio DESC, ID DESC) B
	                              WHERE A.ID = {DbFieldText.ToSqlString(Preferences.CurrentEmpresa.ID)}"

      Return ICONN.ExecuteScalar(tmpSql)

    End Function

    ''' <summary>
    ''' Copies the name from the latest return. Unlike NIF and Apellidos it has no company fallback,
    ''' so the first return in a schema starts with an empty name.
    ''' </summary>
    Private Function DefaultNombre() As String

      Dim tmpFromSql =
          $"SELECT TOP(1) Nombre FROM {Preferences.CurrentSchema}.Modelo303 ORDER BY Ejercicio DESC, ID DESC"

      Dim tmpCurrent As String = ICONN.ExecuteScalar(tmpFromSql)

      If tmpCurrent Is Nothing OrElse
        IsDBNull(tmpCurrent) Then Return String.Empty Else Return tmpCurrent

    End Function

    ''' <summary>
    ''' Same pattern as DefaultNif: it takes the surname field of the latest return, or the
    ''' company's NombreFiscal when there is no such return or its value is null.
    ''' </summary>
    Private Function DefaultApellidos() As String

      Dim tmpSql As String =
          $"SELECT TOP(1) ISNULL(B.Apellidos, A.NombreFiscal) AS Apellidos FROM Main.Empresas A
	                              OUTER APPLY (SELECT TOP(1) Apellidos FROM {Preferences.CurrentSchema}.Modelo303 ORDER BY Ejercicio DESC, ID DESC) B
	                              WHERE A.ID = {DbFieldText.ToSqlString(Preferences.CurrentEmpresa.ID)}"

      Return ICONN.ExecuteScalar(tmpSql)

    End Function

    ''' <summary>
    ''' Returns the latest return's flag through an implicit conversion to Boolean. A Nothing result
    ''' converts to False, so the flag starts unset when there is no earlier return. The other
    ''' single-flag defaults below follow this pattern.
    ''' </summary>
    Private Function DefaultDevolucionMensual() As Boolean

      Dim tmpFromSql =
          $"SELECT TOP(1) DevolucionMensual FROM {Preferences.CurrentSchema}.Modelo303 ORDER BY Ejercicio DESC, ID DESC"

      Return ICONN.ExecuteScalar(tmpFromSql)

    End Function

    ''' <summary>
    ''' Unlike the other flags, this one defaults to True when there is no earlier return. A first
    ''' return therefore starts under the general regime, which RegimenMod303 reports as "3".
    ''' </summary>
    Private Function DefaultRegimenGeneral() As Boolean

      Dim tmpFromSql =
          $"SELECT TOP(1) RegimenGeneral FROM {Preferences.CurrentSchema}.Modelo303 ORDER BY Ejercicio DESC, ID DESC"

      Dim tmpCurrent As Object = ICONN.ExecuteScalar(tmpFromSql)

      If tmpCurrent Is Nothing Then Return True Else Return CBool(tmpCurrent)

    End Function

    Private Function DefaultRegimenSimplificado() As Boolean

      Dim tmpFromSql =
          $"SELECT TOP(1) RegimenSimplificado FROM {Preferences.CurrentSchema}.Modelo303 ORDER BY Ejercicio DESC, ID DESC"

      Return ICONN.ExecuteScalar(tmpFromSql)

    End Function

    Private Function DefaultAutoliquidacion() As Boolean

      Dim tmpFromSql =
          $"SELECT TOP(1) Autoliquidacion FROM {Preferences.CurrentSchema}.Modelo303 ORDER BY Ejercicio DESC, ID DESC"

      Return ICONN.ExecuteScalar(tmpFromSql)

    End Function

    Private Function DefaultConcurso() As Boolean

      Dim tmpFromSql =
          $"SELECT TOP(1) Concurso FROM {Preferences.CurrentSchema}.Modelo303 ORDER BY Ejercicio DESC, ID DESC"

      Return ICONN.ExecuteScalar(tmpFromSql)

    End Function

    ''' <summary>
    ''' A null stored date becomes Nothing, so the nullable field stays empty. Otherwise the stored
    ''' date is carried over.
    ''' </summary>
    Private Function DefaultFechaConcurso() As Date?

      Dim tmpFromSql =
          $"SELECT TOP(1) FechaConcurso FROM {Preferences.CurrentSchema}.Modelo303 ORDER BY Ejercicio DESC, ID DESC"

      Dim tmpCurrent As Object = ICONN.ExecuteScalar(tmpFromSql)

      If IsDBNull(tmpCurrent) Then
        Return Nothing
      Else
        Return tmpCurrent
      End If

    End Function

    ''' <summary>
    ''' Yields -1 when there is no earlier return. Otherwise it takes the stored number, narrowed to
    ''' Short.
    ''' </summary>
    Private Function DefaultTipoConsurso() As Short

      Dim tmpFromSql =
          $"SELECT TOP(1) TipoConsurso FROM {Preferences.CurrentSchema}.Modelo303 ORDER BY Ejercicio DESC, ID DESC"

      Dim tmpCurrent As Object = ICONN.ExecuteScalar(tmpFromSql)

      If tmpCurrent Is Nothing Then
        Return -1
      Else
        Return CShort(tmpCurrent)
      End If

    End Function


    ''' <summary>
    ''' Same conversion as DefaultDevolucionMensual, so a Nothing result gives False.
    ''' </summary>
    Private Function DefaultCriterioCaja() As Boolean

      Dim tmpFromSql =
          $"SELECT TOP(1) CriterioCaja FROM {Preferences.CurrentSchema}.Modelo303 ORDER BY Ejercicio DESC, ID DESC"

      Return ICONN.ExecuteScalar(tmpFromSql)

    End Function

    Private Function DefaultDestinatarioCaja() As Boolean

      Dim tmpFromSql =
          $"SELECT TOP(1) DestinatarioCaja FROM {Preferences.CurrentSchema}.Modelo303 ORDER BY Ejercicio DESC, ID DESC"

      Return ICONN.ExecuteScalar(tmpFromSql)

    End Function

    Private Function DefaultOpcionProrrata() As Boolean

      Dim tmpFromSql =
          $"SELECT TOP(1) OpcionProrrata FROM {Preferences.CurrentSchema}.Modelo303 ORDER BY Ejercicio DESC, ID DESC"

      Return ICONN.ExecuteScalar(tmpFromSql)

    End Function

    Private Function DefaultRevocacionProrrata() As Boolean

      Dim tmpFromSql =
          $"SELECT TOP(1) RevocacionProrrata FROM {Preferences.CurrentSchema}.Modelo303 ORDER BY Ejercicio DESC, ID DESC"

      Return ICONN.ExecuteScalar(tmpFromSql)

    End Function

    Private Function DefaultLibrosAEAT() As Boolean

      Dim tmpFromSql =
          $"SELECT TOP(1) LibrosAEAT FROM {Preferences.CurrentSchema}.Modelo303 ORDER BY Ejercicio DESC, ID DESC"

      Return ICONN.ExecuteScalar(tmpFromSql)

    End Function

    Private Function DefaultVolumenAnual() As Boolean

      Dim tmpFromSql =
          $"SELECT TOP(1) VolumenAnual FROM {Preferences.CurrentSchema}.Modelo303 ORDER BY Ejercicio DESC, ID DESC"

      Return ICONN.ExecuteScalar(tmpFromSql)

    End Function

    ''' <summary>
    ''' Carries over the bank code of the latest return, or an empty string when none is stored.
    ''' </summary>
    Private Function DefaultBanco() As String

      Dim tmpFromSql =
          $"SELECT TOP(1) Banco FROM {Preferences.CurrentSchema}.Modelo303 ORDER BY Ejercicio DESC, ID DESC"

      Dim tmpCurrent As String = ICONN.ExecuteScalar(tmpFromSql)

      If tmpCurrent Is Nothing OrElse
        IsDBNull(tmpCurrent) Then Return String.Empty Else Return tmpCurrent

    End Function

    ''' <summary>
    ''' Browsable(False) hides these wrappers from property grids, and ReadOnly(True) marks them
    ''' read-only there; code can still assign them. The enum is written as an Integer but read back
    ''' through CByte, so its values must fit in 0–255.
    ''' </summary>
    <Browsable(False)>
    <[ReadOnly](True)>
    Public Property TipoDeclaracion As TiposDeclaracionMod303
      Get
        Return CByte(Item(NameOf(TipoDeclaracion)))
      End Get
      Set
        Item(NameOf(TipoDeclaracion)) = CInt(Value)
      End Set
    End Property

    ''' <summary>
    ''' Takes the first character of the enum member's name, so renaming a TiposDeclaracionMod303
    ''' member changes the character returned here.
    ''' </summary>
    Public ReadOnly Property TipoDeclaracionAEAT As Char
      Get
        Return TipoDeclaracion.ToString.Chars(0)
      End Get
    End Property

    Private _Ejercicio As Short

    ''' <summary>
    ''' A return loaded from the database gives its stored year. Otherwise the getter returns the
    ''' value last set, since the item reads back its stored value until the row is saved.
    ''' </summary>
    <Browsable(False)>
    <[ReadOnly](True)>
    Public Property Ejercicio As Short
      Get
        Return If(Found(), CShort(Item(NameOf(Ejercicio))), _Ejercicio)
      End Get
      Set(value As Short)
        Item(NameOf(Ejercicio)) = value
        _Ejercicio = value
      End Set
    End Property

    ''' <summary>
    ''' Stored as a byte. Codes 0 to 15 line up with the labels in OnSearchBegin: the four quarters
    ''' first, then the months from January to December.
    ''' </summary>
    <Browsable(False)>
    <[ReadOnly](True)>
    Public Property Periodo As Periodos303
      Get
        Return CByte(Item(NameOf(Periodo)))
      End Get
      Set
        Item(NameOf(Periodo)) = CByte(Value)
      End Set
    End Property

    ''' <summary>
    ''' Quarters become a number followed by T, and months become a two-digit month number. For
    ''' example, Periodo 0 gives "1T" and 3 gives "4T". Periodo 4 (January in the search labels)
    ''' gives 4 − 3 = 1, padded to "01", and 15 gives "12".
    ''' </summary>
    Public ReadOnly Property PeriodoMod303 As String
      Get
        If Periodo <= Periodos303.CuartoTrimestre Then
          Return $"{Periodo + 1}T"
        Else
          Return (Periodo - 3).ToString.PadLeft(2, "0"c)
        End If
      End Get
    End Property

    ''' <summary>
    ''' The general regime takes priority when both flags are set: general gives "3", otherwise
    ''' simplified gives "1", and neither flag gives "2".
    ''' </summary>
    Public ReadOnly Property RegimenMod303 As String
      Get
        If RegimenGeneral Then
          Return "3"
        ElseIf RegimenSimplificado Then
          Return "1"
        Else
          Return "2"
        End If
      End Get
    End Property

    <Browsable(False)>
    <[ReadOnly](True)>
    Public Property NIF As String
      Get
        Return Item(NameOf(NIF))
      End Get
      Set
        Item(NameOf(NIF)) = Value
      End Set
    End Property

    <Browsable(False)>
    <[ReadOnly](True)>
    Public Property Nombre As String
      Get
        Return Item(NameOf(Nombre))
      End Get
      Set
        Item(NameOf(Nombre)) = Value
      End Set
    End Property


    <Browsable(False)>
    <[ReadOnly](True)>
    Public Property Apellidos As String
      Get
        Return Item(NameOf(Apellidos))
      End Get
      Set
        Item(NameOf(Apellidos)) = Value
      End Set
    End Property


    <Browsable(False)>
    <[ReadOnly](True)>
    Public Property DevolucionMensual As Boolean
      Get
        Return Item(NameOf(DevolucionMensual))
      End Get
      Set
        Item(NameOf(DevolucionMensual)) = Value
      End Set
    End Property


    <Browsable(False)>
    <[ReadOnly](True)>
    Public Property RegimenGeneral As Boolean
      Get
        Return Item(NameOf(RegimenGeneral))
      End Get
      Set
        Item(NameOf(RegimenGeneral)) = Value
      End Set
    End Property


    <Browsable(False)>
    <[ReadOnly](True)>
    Public Property RegimenSimplificado As Boolean
      Get
        Return Item(NameOf(RegimenSimplificado))
      End Get
      Set
        Item(NameOf(RegimenSimplificado)) = Value
      End Set
    End Property

    <Browsable(False)>
    <[ReadOnly](True)>
    Public Property Autoliquidacion As Boolean
      Get
        Return Item(NameOf(Autoliquidacion))
      End Get
      Set
        Item(NameOf(Autoliquidacion)) = Value
      End Set
    End Property

    <Browsable(False)>
    <[ReadOnly](True)>
    Public Property Concurso As Boolean
      Get
        Return Item(NameOf(Concurso))
      End Get
      Set
        Item(NameOf(Concurso)) = Value
      End Set
    End Property

    <Browsable(False)>
    <[ReadOnly](True)>
    Public Property FechaConcurso As Date?
      Get
        Return Item(NameOf(FechaConcurso))
      End Get
      Set
        Item(NameOf(FechaConcurso)) = Value
      End Set
    End Property

    ''' <summary>
    ''' Read back through CShort, so the -1 set by DefaultTipoConsurso comes back as a negative
    ''' Short.
    ''' </summary>
    <Browsable(False)>
    <[ReadOnly](True)>
    Public Property TipoConsurso As Short
      Get
        Return CShort(Item(NameOf(TipoConsurso)))
      End Get
      Set
        Item(NameOf(TipoConsurso)) = Value
      End Set
    End Property

    <Browsable(False)>
    <[ReadOnly](True)>
    Public Property CriterioCaja As Boolean
      Get
        Return Item(NameOf(CriterioCaja))
      End Get
      Set
        Item(NameOf(CriterioCaja)) = Value
      End Set
    End Property


    <Browsable(False)>
    <[ReadOnly](True)>
    Public Property DestinatarioCaja As Boolean
      Get
        Return Item(NameOf(DestinatarioCaja))
      End Get
      Set
        Item(NameOf(DestinatarioCaja)) = Value
      End Set
    End Property


    <Browsable(False)>
    <[ReadOnly](True)>
    Public Property OpcionProrrata As Boolean
      Get
        Return Item(NameOf(OpcionProrrata))
      End Get
      Set
        Item(NameOf(OpcionProrrata)) = Value
      End Set
    End Property

    <Browsable(False)>
    <[ReadOnly](True)>
    Public Property RevocacionProrrata As Boolean
      Get
        Return Item(NameOf(RevocacionProrrata))
      End Get
      Set
        Item(NameOf(RevocacionProrrata)) = Value
      End Set
    End Property

    <Browsable(False)>
    <[ReadOnly](True)>
    Public Property LibrosAEAT As Boolean
      Get
        Return Item(NameOf(LibrosAEAT))
      End Get
      Set
        Item(NameOf(LibrosAEAT)) = Value
      End Set
    End Property

    <Browsable(False)>
    <[ReadOnly](True)>
    Public Property Exonerado390 As Boolean
      Get
        Return Item(NameOf(Exonerado390))
      End Get
      Set
        Item(NameOf(Exonerado390)) = Value
      End Set
    End Property

    <Browsable(False)>
    <[ReadOnly](True)>
    Public Property VolumenAnual As Boolean
      Get
        Return Item(NameOf(VolumenAnual))
      End Get
      Set
        Item(NameOf(VolumenAnual)) = Value
      End Set
    End Property

    ''' <summary>
    ''' The constructor sets this field's default to 0, which converts to False when read through
    ''' this Boolean property.
    ''' </summary>
    <Browsable(False)>
    <[ReadOnly](True)>
    Public Property Complementaria As Boolean
      Get
        Return Item(NameOf(Complementaria))
      End Get
      Set
        Item(NameOf(Complementaria)) = Value
      End Set
    End Property

    <Browsable(False)>
    <[ReadOnly](True)>
    Public Property Justificante As String
      Get
        Return Item(NameOf(Justificante))
      End Get
      Set
        Item(NameOf(Justificante)) = Value
      End Set
    End Property

    <Browsable(False)>
    <[ReadOnly](True)>
    Public Property Banco As String
      Get
        Return Item(NameOf(Banco))
      End Get
      Set
        Item(NameOf(Banco)) = Value
      End Set
    End Property

    Protected Overrides Sub OnInsertNew(e As InsertNewEventArgs)

      MyBase.OnInsertNew(e)

    End Sub

    ''' <summary>
    ''' Adds the title, filters and columns first and then delegates to the base handler with them
    ''' already in place.
    ''' </summary>
    Protected Overrides Sub OnSearchBegin(e As SearchEventArgs)

      e.Title = "Localizar modelo de IVA 303"

      ' The two date filters bound Fecha inclusively at both ends, giving a closed date range.
      e.AddDatePickerFilter("Desde Fecha", SearchCondition.GreaterThanOrEqualTo, "Fecha")

      e.AddDatePickerFilter("Hasta Fecha", SearchCondition.LessThanOrEqualTo, "Fecha")

      ' The labels must stay in stored-code order, from 0 for the first quarter to 15 for
      ' December, to match the CASE in the Período column. Reordering one list without the other
      ' would mislabel periods.
      e.AddComboBoxFilter("Período", SearchCondition.Contains,
                          {"Primer Trimestre", "Segundo Trimestre", "Tercer Trimestre", "Cuarto Trimestre",
                            "Enero", "Febrero", "Marzo", "Abril", "Mayo", "Junio", "Julio", "Agosto", "Septiembre", "Octubre", "Noviembre", "Diciembre"},
                          "Periodo").ResultType = DbContentType.CheckBox

      ' Translates the stored period code into its label in SQL, so the results grid shows names
      ' instead of numbers. Because the CASE has no ELSE, any code outside 0–15 shows as NULL.
      e.AddColumn("Período", "CASE Periodo WHEN 0 THEN 'Primer Trimestre'
                                                 WHEN 1 THEN 'Segundo Trimestre'
                                                 WHEN 2 THEN 'Tercer Trimestre'
                                                 WHEN 3 THEN 'Cuarto Trimestre'
                                                 WHEN 4 THEN 'Enero'
                                                 WHEN 5 THEN 'Febrero'
                                                 WHEN 6 THEN 'Marzo'
                                                 WHEN 7 THEN 'Abril'
                                                 WHEN 8 THEN 'Mayo'
                                                 WHEN 9 THEN 'Junio'
                                                 WHEN 10 THEN 'Julio'
                                                 WHEN 11 THEN 'Agosto'
                                                 WHEN 12 THEN 'Septiembre'
                                                 WHEN 13 THEN 'Octubre'
                                                 WHEN 14 THEN 'Noviembre'
                                                 WHEN 15 THEN 'Diciembre' END")

      e.AddColumn("Fecha")

      e.AddColumn("Resultado", "Casilla71")

      MyBase.OnSearchBegin(e)

    End Sub


  End Class
End Namespace
