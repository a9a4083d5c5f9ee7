' Groups validation and formatting helpers for identity numbers, bank account control digits and
' IBANs, EAN-13 and GS1-128 barcodes, email and URL text, card numbers, fiscal names,
' series-number templates, spreadsheet cell conversion and SEPA-safe text. Several helpers return
' their input unchanged when it lacks the expected shape instead of failing. The series pair
' shares the VarFunctions token table, which the module constructor fills before any member is
' used. ValidateSerie checks a template with sample values, and ResolveSerie expands it for a real
' date and warehouse. UnPackEan128 and the two Excel parsers report through ByRef arguments and
' catch exceptions rather than throwing them.
#Region " Imports "

Imports System.ComponentModel

Imports System.Runtime.InteropServices

Imports System.Text
Imports System.Text.RegularExpressions
Imports System.Windows.Forms

Imports FENLEREN.Data.Extensions

Imports Pribeza.Data
#End Region

Namespace Validations

Public Module Validations

  ''' <summary>
  ''' Binds to the C runtime memcmp so Win32_BinaryEqual can compare two byte arrays in one native
  ''' call. The count is the number of bytes to compare, and a zero result means equal.
  ''' </summary>
  <DllImport("msvcrt.dll", EntryPoint:="memcmp", CallingConvention:=CallingConvention.Cdecl)>
  Private Function memcmp(ByVal b1() As Byte, ByVal b2() As Byte, ByVal count As System.UIntPtr) As Integer
  End Function

  ''' <summary>
  ''' Win32_BinaryEqual 1.20 Los tres primeros se lian a tiros con el aisNot, además son más lentos, si
  ''' embargo si las arrays son muy pequeñas, memcmp cuando tiene que cargar las librerias tarda más y se
  ''' mantiene a la par del otro procedimiento
  ''' BinaryEqual 20.--0.18--0.004 inmensa mejora respecto al primer valor
  ''' </summary>
  Public Function Win32_BinaryEqual(ByVal Array1 As Byte(), ByVal Array2 As Byte()) As Boolean
    ' The short-circuit order matters. The same reference, including both Nothing, is equal at
    ' once, and memcmp is reached only when both arrays exist and share a length, so the count
    ' passed is that common length.
    Return (Array1 Is Array2) OrElse _
           (Not Array1 Is Nothing AndAlso _
            Not Array2 Is Nothing AndAlso _
            Array1.Length = Array2.Length AndAlso _
            memcmp(Array1, Array2, New System.UIntPtr(CULng(Array1.Length))) = 0)
  End Function

  ''' <summary>
  ''' Managed comparison. Different lengths give False at once; otherwise the loop stops at the
  ''' first differing byte, and two empty arrays count as equal.
  ''' </summary>
  Public Function BinaryEqual(ByVal Array1() As Byte, ByVal Array2() As Byte) As Boolean
    If Array1.Length = Array2.Length Then
      For i As Long = 0 To Array1.Length - 1
        If Array1(i) <> Array2(i) Then Return False
      Next
      Return True
    Else
      Return False
    End If
  End Function
#Region " NIF and DC"

  ''' <summary>
  ''' Appends a check letter to an eight-digit number; anything that is not exactly eight digits
  ''' comes back unchanged. The letter sits at position (number Mod 23) + 1 of the lookup string:
  ''' for example, 12345678 Mod 23 = 14, so the 15th letter, Z, gives 12345678Z.
  ''' </summary>
  Public Function CalculaNIF(ByVal DNI As String) As String
    If DNI.Length <> 8 Then Return DNI
    For Each Car As Char In DNI
      If Char.IsDigit(Car) = False Then Return DNI
    Next
    Return DNI & Mid("TRWAGMYFPDXBNJZSQVHLCKE", CDbl(DNI) Mod 23 + 1, 1)
  End Function
#End Region

#Region "Email "

  ''' <summary>
  ''' The local part is word characters, digits, hyphens and dots. After one @ come one to three
  ''' dot-separated domain labels, the last of up to 67 characters. The ending is a 2–5 character
  ''' alphanumeric suffix with an optional two-character extra suffix.
  ''' </summary>
  Private Const eMailPattern As String = "^([\w\d\-\.]+)@{1}(([\w\d\-]{1,67})|([\w\d\-]+\.[\w\d\-]{1,67})|([\w\d\-]+\.[\w\d\-]+\.[\w\d\-]{1,67}))\.(([a-zA-Z\d]{2,5})(\.[a-zA-Z\d]{2})?)$"

  Public Function ValidateEmail(ByVal email As String) As Boolean
    ' Nothing or an empty string counts as valid, so a blank optional field passes; otherwise the
    ' whole string must match the pattern.
    If String.IsNullOrEmpty(email) Then Return True
    Return System.Text.RegularExpressions.Regex.IsMatch(email, eMailPattern)
  End Function
#End Region

#Region " URLs "
  ''' <summary>
  ''' The scheme (http, https or ftp) is optional. The host must end in a 2–3 letter label, followed
  ''' by an optional port and path characters, and the last character cannot be a dot, comma,
  ''' parenthesis or whitespace.
  ''' </summary>
  Private Const UrlPattern As String = _
  "^(|(http|https|ftp)\://)[a-zA-Z0-9\-\.]+\.[a-zA-Z]{2,3}(:[a-zA-Z0-9]*)?/?" + _
    "([a-zA-Z0-9\-\._\?\,\'/\\\+&amp;%\$#\=~])*[^\.\,\)\(\s]$"

  Public Function ValidateUrl(ByVal url As String) As Boolean
    ' In VB, comparing Nothing with String.Empty using = gives True, so both a missing and an
    ' empty URL are accepted.
    If url = String.Empty Then Return True
    Return System.Text.RegularExpressions.Regex.IsMatch(url, UrlPattern)
  End Function
#End Region

#Region " Digito Control y IBAN"
  ''' <summary>
  ''' Computes one control digit. The trimmed string is reversed so that its last digit takes the
  ''' first weight, each digit is multiplied by the weight at the same position, and scanning stops
  ''' at the first non-numeric character. The result is 11 - (sum Mod 11), with 11 mapped to 0 and
  ''' 10 to 1: for example, a sum of 33 leaves remainder 0, res becomes 11, and the function returns
  ''' "0".
  ''' </summary>
  Public Function GetDigitoControl(ByVal Cuenta As String) As String
    Dim Multiplicadores() As Byte = {6, 3, 7, 9, 10, 5, 8, 4, 2, 1}
    Dim Sumatorio As Integer = 0
    Dim Multiplicador As Integer = 0
    Dim res As Integer
    Dim strCuenta As String
    Dim i As Integer
    Dim Digito As String
    strCuenta = StrReverse(Cuenta.Trim)
    For i = 0 To strCuenta.Length - 1
      Digito = strCuenta(i)
      If IsNumeric(Digito) = False Then Exit For
      Sumatorio += (CInt(Digito) * Multiplicadores(Multiplicador))
      Multiplicador += 1
    Next
    res = Sumatorio Mod 11
    res = 11 - res
    If res > 9 Then res = 11 - res
    Return res.ToString
  End Function

  ''' <summary>
  ''' Builds a Spanish IBAN from a 20-digit account number after removing spaces; any other input
  ''' comes back as it is. A fixed six-digit suffix is appended and the whole string is reduced mod
  ''' 97. The check digits are 98 minus that remainder, padded to two digits, followed by the
  ''' original 20 digits.
  ''' </summary>
  Public Function GetIBAN(ByVal CCC As String) As String
    CCC = CCC.Replace(" ", "")
    Dim x, y As Integer
    If CCC.Length <> 20 OrElse Extensions.Extensions.AreDigits(CCC) = False Then
      Return CCC
    End If
    x = 1
    y = 0
    CCC = CCC & "142800"
    ' This is a streaming mod 97. Since y stays below 97, joining it to the next digit gives at
    ' most three digits, so a 26-digit number is reduced within an Integer. For example, y = 45
    ' followed by digit 7 gives 457 Mod 97 = 69.
    Do While x <= Len(CCC)
      y = CLng(y & Mid(CCC, x, 1)) Mod 97
      x += 1
    Loop
    ' The Integer is implicitly converted to text here: a remainder of 96 gives "2", which PadLeft
    ' turns into "02".
    Dim Resto As String = 98 - y
    Return "ES" & Resto.PadLeft(2, "0"c) & CCC.Substring(0, 20)
  End Function

  ''' <summary>
  ''' Same calculation as GetIBAN, but the result goes into the control, and only when its text is
  ''' empty and the account is exactly 20 characters. Unlike GetIBAN, spaces are not removed first.
  ''' </summary>
  Public Sub SetIBAN(ByVal CCC As String, ByVal Ctrl As Control)
    If Ctrl.Text = String.Empty Then
      If CCC.Length = 20 Then
        Dim x, y As Integer
        x = 1
        y = 0
        CCC = CCC & "142800"
        Do While x <= Len(CCC)
          y = CLng(y & Mid(CCC, x, 1)) Mod 97
          x += 1
        Loop
        Dim Resto As String = 98 - y
        Ctrl.Text = "ES" & Resto.PadLeft(2, "0"c) & CCC.Substring(0, 20)
      End If
    End If
  End Sub
#End Region

#Region " EAN 128 "
  ''' <summary>
  ''' Symbology prefixes that mark a scan as GS1-128; only the first prefix that matches is
  ''' stripped.
  ''' </summary>
  Private ReadOnly Ean128Headers() As String = {"]C1", "+C1", "®"}

#Region " Herramientas GS1 "
  ' Tabla sacada de Herramientas GS1
  ' http://www.aecoc.es/secciones/estandares/herramientas1.asp?seccion=1
  '
  '01     Número de identificación comercial de unidades de expedición.
  '02     Número de identificación comercial del contenido de unidades de expedición.
  '10     Número de lote.
  '11     Fecha de fabricación.
  '13     Fecha de empaquetado.
  '15     Fecha de pasta mínima de consumo preferente.
  '17     Fecha de pasta máxima de consumo.
  '37     Número de unidades de consumo de un envase logístico.
  '99     Código interno empresa (Código de Servicio de Distribución)
#End Region

  ''' <summary>
  ''' Parses a GS1-128 scan in place. BarCode is trimmed first, and when it starts with a known
  ''' prefix the rest is read as two-digit application identifiers: BarCode is replaced by the item
  ''' code, and Lote and Fcad are filled. Without a prefix, BarCode stays as the trimmed text, Lote
  ''' stays empty and Fcad stays Nothing. Exceptions from short or malformed fields are swallowed,
  ''' which keeps whatever was parsed before them.
  ''' </summary>
  Public Sub UnPackEan128(ByRef BarCode As String, ByRef Lote As String, ByRef Fcad As Date?)
    BarCode = BarCode.Trim
    Try
      Dim Final, Paso As String
      Final = BarCode
      Fcad = Nothing
      Lote = String.Empty
      For Each Header As String In Ean128Headers
        If Final.StartsWith(Header) Then
          Final = Final.Substring(Header.Length)
          Exit For
        End If
      Next
      ' Unchanged text means no prefix matched, so this is a plain barcode with nothing to unpack.
      If BarCode = Final Then Return
      Do Until Final.Length = 0
        Paso = Final.Substring(0, 2)
        Final = Final.Substring(2)
        Select Case Paso
          Case "01", "02"
            ' Fixed-length field of 14 characters: the first is skipped and the next 13 become
            ' BarCode.
            BarCode = Final.Substring(1, 13)
            Final = Final.Substring(14)
          Case "99"
            ' Variable-length field that ends at the GS separator ChrW(29) or, failing that, at a
            ' pipe; with neither, it runs to the end of the scan.
            Dim posicion As Integer = Final.IndexOf(ChrW(29))
            If posicion < 0 Then posicion = Final.IndexOf("|")
            If posicion < 0 Then
              BarCode = Final
              Final = ""
            Else
              BarCode = Final.Substring(0, posicion)
              Final = Final.Substring(posicion + 1)
            End If
          Case "15"
            ' A date that is already set is kept, so an identifier 17 read earlier wins over 15,
            ' while a 17 read later overwrites it.
            If Fcad Is Nothing Then
              ' Dates are YYMMDD in the 2000s, and day 00 means the last day of the month: for
              ' example, 240200 gives 29 February 2024.
              If Final.Substring(4, 2) <> "00" Then
                Fcad = New Date(2000 + Integer.Parse(Final.Substring(0, 2)), Integer.Parse(Final.Substring(2, 2)), Integer.Parse(Final.Substring(4, 2)))
              Else
                Dim y As Integer = 2000 + Integer.Parse(Final.Substring(0, 2))
                Dim m As Integer = Integer.Parse(Final.Substring(2, 2))
                Fcad = New Date(y, m, DateTime.DaysInMonth(y, m))
              End If
            End If
            Final = Final.Substring(6)
          Case "17"
            ' Same YYMMDD rule as identifier 15, but applied even when a date is already set.
            If Final.Substring(4, 2) <> "00" Then
              Fcad = New Date(2000 + Integer.Parse(Final.Substring(0, 2)), Integer.Parse(Final.Substring(2, 2)), Integer.Parse(Final.Substring(4, 2)))
            Else
              Dim y As Integer = 2000 + Integer.Parse(Final.Substring(0, 2))
              Dim m As Integer = Integer.Parse(Final.Substring(2, 2))
              Fcad = New Date(y, m, DateTime.DaysInMonth(y, m))
            End If
            Final = Final.Substring(6)
          Case "10"
            ' The lot ends only at the GS separator; unlike identifiers 99 and 37, a pipe does not
            ' end it.
            Dim posicion As Integer = Final.IndexOf(ChrW(29))
            If posicion < 0 Then
              Lote = Final
              Final = ""
            Else
              Lote = Final.Substring(0, posicion)
              Final = Final.Substring(posicion + 1)
            End If
          Case "37"
            Dim posicion As Integer = Final.IndexOf(ChrW(29))
            If posicion < 0 Then posicion = Final.IndexOf("|")
            ' The quantity is discarded. Parsing skips past its separator, or assumes four
            ' characters when no separator is found.
            If posicion >= 0 Then Final = Final.Substring(posicion + 1) Else Final = Final.Substring(4)
          Case Else
            ' Identifiers 11 and 13 carry six characters and 33 carries eight, all skipped. Any
            ' other identifier stops parsing by clearing the remainder.
            If Paso = "11" Then
              Final = Final.Substring(6)
            ElseIf Paso = "13" Then
              Final = Final.Substring(6)
            ElseIf Paso = "33" Then
              Final = Final.Substring(8)
            Else
              Final = ""
            End If
        End Select
      Loop
    Catch ex As Exception
    End Try
  End Sub

#End Region


  ''' <summary>
  ''' Luhn check for 16-digit input only. After reversing, digits at odd positions are doubled and 9
  ''' is subtracted from results above 9 (8 → 16 → 7). The number is valid when the total is a
  ''' multiple of 10.
  ''' </summary>
  Public Function ValidateCreditCard(ByVal Number As String) As Boolean
    If Number.Length <> 16 OrElse Extensions.Extensions.AreDigits(Number) = False Then Return False
    Number = Number.Reverse
    Dim Par, Pos As Byte
    Dim Res As Integer
    Dim d As Byte
    Do While Pos <= 15
      d = CByte(Val(Number(Pos)))
      Par = CByte(Pos Mod 2)
      If Par <> 0 Then d = CByte(d * 2)
      If d > 9 Then d = CByte(d - 9)
      Res += d
      Pos += 1
    Loop
    Return Res Mod 10 = 0
  End Function

#Region " Validate Varia Functions"
  ''' <summary>
  ''' Inside the class, the hyphen is escaped, so it is kept as a character and not read as a range.
  ''' </summary>
  Private Const SepaPattern As String = "[^a-zA-Z0-9 /\-?:().,'+]"

#Region " NombreFiscal"
  ''' <summary>
  ''' The format depends on the current company's TipoNombreFiscal. A value of 0 gives "Nombre
  ''' Apellido1 Apellido2". Any other value gives "Apellidos, Nombre", or just Nombre when both
  ''' surnames are blank. For example, Ana, Ruiz, "" yields "Ana Ruiz" or "Ruiz, Ana", with no stray
  ''' space left by the missing surname.
  ''' </summary>
  Public Function CreateName(ByVal Nombre As String, ByVal Apellido1 As String, ByVal Apellido2 As String) As String
    Dim Apellidos As String = (Apellido1 & " " & Apellido2).Trim
    If GlobalCompoments.Preferences.CurrentEmpresa.TipoNombreFiscal = 0 Then
      Return (Nombre & " " & Apellidos).Trim
    ElseIf Apellidos <> String.Empty Then
      Return Apellidos & ", " & Nombre
    Else
      Return Nombre
    End If
  End Function
#End Region

#Region " Fecha"
  ''' <summary>
  ''' Appends the EAN-13 check digit to a 12-digit code; other input comes back unchanged. Digits at
  ''' odd zero-based indexes weigh 3 and the others weigh 1, and the check digit is 10 minus (sum
  ''' Mod 10), or 0 when that remainder is 0. For example, 000000000001 sums to 3 and becomes
  ''' 0000000000017.
  ''' </summary>
  Public Function GetDCBarCodEAN13(ByVal Num As String) As String
    If AreDigits(Num) = False Or Num.Length <> 12 Then Return Num
    Dim i, x, Suma As Integer
    For i = 11 To 0 Step -1
      x = CInt(Num.Substring(i, 1))
      If i Mod 2 <> 0 Then
        Suma += (x * 3)
      Else
        Suma += (x * 1)
      End If
    Next
    x = Suma Mod 10
    If x = 0 Then
      x = 0
    Else
      x = 10 - x
    End If
    Num &= x
    Return Num
  End Function
#End Region

#Region " Número de Serie "

  ''' <summary>
  ''' VarPattern is lazy, so it finds "[dd]" in "[dd][mm]" rather than the whole string. VarMask
  ''' matches any character not allowed in a resolved series.
  ''' </summary>
  Private Const VarPattern As String = "(\[.*?\])"
  Private Const VarMask As String = "[^0-9A-Z\/\-]"

  ''' <summary>
  ''' Token table shared by ValidateSerie and ResolveSerie, mapping each bracketed token to a
  ''' function of date and warehouse. Lookups are case-sensitive, so "[DD]" counts as unknown.
  ''' </summary>
  Private VarFunctions As New Dictionary(Of String, System.Func(Of Date, String, String))

  ''' <summary>
  ''' The module constructor runs before the module is first used, so the table is full before
  ''' either series function reads it. For 2024, [y] gives "4" and [yy] gives "24"; [aa] pads the
  ''' warehouse code to two characters and upper-cases it.
  ''' </summary>
  Sub New()
    VarFunctions("[dd]") = Function(Fecha As Date, Almacen As String) Fecha.Day.ToString.PadLeft(2, "0"c)
    VarFunctions("[mm]") = Function(Fecha As Date, Almacen As String) Fecha.Month.ToString.PadLeft(2, "0"c)
    VarFunctions("[y]") = Function(Fecha As Date, Almacen As String) Fecha.Year.ToString.PadLeft(4, "0"c).Substring(3, 1)
    VarFunctions("[yy]") = Function(Fecha As Date, Almacen As String) Fecha.Year.ToString.PadLeft(4, "0"c).Substring(2, 2)
    VarFunctions("[yyyy]") = Function(Fecha As Date, Almacen As String) Fecha.Year.ToString.PadLeft(4, "0"c)
    VarFunctions("[aa]") = Function(Fecha As Date, Almacen As String) Almacen.PadLeft(2, "0"c).ToUpper
  End Sub
#End Region

#Region " Funciones "
  ''' <summary>
  ''' Checks a template by expanding each token with today's date and warehouse "01", and an unknown
  ''' token fails with its name in ErrText. The upper-cased result may contain only digits, A–Z, /
  ''' and -, and at most six characters: for example, "[yy]/[aa]" becomes "24/01" in 2024 and
  ''' passes. An empty template is valid.
  ''' </summary>
  Public Function ValidateSerie(ByVal Serie As String, ByRef ErrText As String) As Boolean
    If Serie = String.Empty Then Return True
    While True
      Dim Resultado As Match = Regex.Match(Serie, VarPattern)
      If Resultado Is Nothing OrElse Resultado.Captures.Count = 0 Then Exit While
      Dim Captura As Capture = Resultado.Captures(0)
      If VarFunctions.ContainsKey(Captura.Value) = False Then
        ErrText = "Variable desconocida: " & Captura.Value
        Return False
      Else
        ' Each pass replaces only the first token, and the loop searches again until no bracket
        ' pair is left.
        Serie = Serie.Substring(0, Captura.Index) + VarFunctions(Captura.Value)(Today, "01") + Serie.Substring(Captura.Index + Captura.Length)
      End If
    End While
    Serie = Serie.ToUpper
    If System.Text.RegularExpressions.Regex.IsMatch(Serie, VarMask) Then
      ErrText = "Caracteres no válidos en la cadena."
      Return False
    End If
    If Serie.Length > 6 Then
      ErrText = "El número de serie resultante tiene más de 6 caracteres."
      Return False
    End If
    Return True
  End Function
  ''' <summary>
  ''' Expands a template for a real date and warehouse, tolerating what ValidateSerie rejects.
  ''' Unknown tokens are dropped, disallowed characters are removed and the result is cut to six
  ''' characters, then a dot is added unless AgregarPunto is False. For example, "a[yy]-[mm]" on 5
  ''' March 2024 gives "A24-03.".
  ''' </summary>
  Public Function ResolveSerie(ByVal Serie As String, ByVal Fecha As Date, ByVal Almacen As String, Optional ByVal AgregarPunto As Boolean = True) As String
    While True
      Dim Resultado As Match = Regex.Match(Serie, VarPattern)
      If Resultado Is Nothing OrElse Resultado.Captures.Count = 0 Then Exit While
      Dim Captura As Capture = Resultado.Captures(0)
      If VarFunctions.ContainsKey(Captura.Value) = False Then
        Serie = Serie.Substring(0, Captura.Index) + Serie.Substring(Captura.Index + Captura.Length)
      Else
        Serie = Serie.Substring(0, Captura.Index) + VarFunctions(Captura.Value)(Fecha, Almacen) + Serie.Substring(Captura.Index + Captura.Length)
      End If
    End While
    Serie = Serie.ToUpper
    Serie = System.Text.RegularExpressions.Regex.Replace(Serie, VarMask, "")
    If Serie.Length > 6 Then Serie = Serie.Substring(0, 6)
    Return Serie & If(AgregarPunto, ".", "")
  End Function
#End Region

#End Region

#Region "Importaciones desde Excell"

  ''' <summary>
  ''' Turns any cell value into text: Nothing becomes "", strings and chars go through CStr, and
  ''' anything else goes through ToString. It returns False only when that conversion throws, with
  ''' the message in err.
  ''' </summary>
  Public Function TryParseEXCELToString(ByRef Res As String, ByVal Txt As Object, Optional ByRef err As String = "") As Boolean
    Try
      If Txt Is Nothing Then
        Res = ""
      ElseIf TypeOf Txt Is String OrElse TypeOf Txt Is Char Then
        Res = CStr(Txt)
      Else
        Res = Txt.ToString
      End If
      Return True
    Catch ex As Exception
      err = ex.Message
      Return False
    End Try
  End Function
  ''' <summary>
  ''' Converts a cell value to Decimal. Nothing gives 0 and success. Floating types and numeric
  ''' strings are rounded to nDecimales places, other numeric types convert unrounded, and Booleans
  ''' give 1 or 0. Dates and unknown types fail with a message in err.
  ''' </summary>
  Public Function TryParseEXCELToDecimal(ByRef Res As Decimal, ByVal Txt As Object, Optional ByVal nDecimales As Integer = 2, Optional ByRef err As String = "") As Boolean
    Try
      If Txt Is Nothing Then
        Res = 0
        Return True
      End If
      If (TypeOf Txt Is Decimal OrElse TypeOf Txt Is Single OrElse TypeOf Txt Is Double) Then
        ' CByte throws when nDecimales is outside 0–255, and CDec can overflow. The Catch turns
        ' either into a False result with the message in err.
        Res = Math.Math.Round(CDec(Txt), CByte(nDecimales))
      ElseIf Pribeza.Data.DbFieldNumeric.IsNumericType(Txt.GetType) Then
        Res = CDec(Txt)
      ElseIf TypeOf Txt Is String Then
        If IsNumeric(Txt) = False Then
          Res = 0
          err = "El contenido de la celda no es numérico y se espera un número en esta celda."
          Return False
        Else
          Res = Math.Math.Round(CDec(Txt), CByte(nDecimales))
        End If
      ElseIf TypeOf Txt Is Boolean Then
        Res = If(CBool(Txt), 1, 0)
      ElseIf TypeOf Txt Is Date Then
        Res = 0
        err = "La celda contiene una fecha y se espera un número en esta celda"
        Return False
      Else
        Res = 0
        err = "No se puede validar la celda, tipo de datos desconocido"
        Return False
      End If
      Return True
    Catch ex As Exception
      err = ex.Message
      Return False
    End Try
  End Function

#End Region

#Region " SEPA "
  ''' <summary>
  ''' Replaces each character outside the SEPA set through the Match overload below; the delegate
  ''' signature selects that overload. For example, "Peña S.L." becomes "Pena S.L.".
  ''' </summary>
  Public Function ToSepaText(ByVal Value As String) As String
    Return Regex.Replace(Value, SepaPattern, New System.Text.RegularExpressions.MatchEvaluator(AddressOf ToSepaText))
  End Function

  ''' <summary>
  ''' Maps accented vowels, ü, ñ and ç to their base letters and CR and LF to spaces, and drops
  ''' every other disallowed character, so a CRLF pair becomes two spaces.
  ''' </summary>
  Private Function ToSepaText(ByVal Value As Match) As String
    Select Case Value.Value
      Case "á"
        Return "a"
      Case "é"
        Return "e"
      Case "í"
        Return "i"
      Case "ó"
        Return "o"
      Case "ú"
        Return "u"
      Case "Á"
        Return "A"
      Case "É"
        Return "E"
      Case "Í"
        Return "I"
      Case "Ó"
        Return "O"
      Case "Ú"
        Return "U"
      Case "ü"
        Return "u"
      Case "Ü"
        Return "U"
      Case "ñ"
        Return "n"
      Case "Ñ"
        Return "N"
      Case "ç"
        Return "c"
      Case "Ç"
        Return "C"
      Case vbCr
        Return " "
      Case vbLf
        Return " "
      Case Else
        Return String.Empty
    End Select
  End Function
#End Region
End Module
End Namespace
