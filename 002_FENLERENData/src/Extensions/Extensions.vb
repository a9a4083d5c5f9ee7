Imports System.Runtime.CompilerServices
Imports System.Text.RegularExpressions

Namespace Extensions
Partial Public Module Extensions

    ''' <summary>
    ''' Devuelve true or False if the string Argument has only digits
    ''' </summary>
    ''' <param name="Cadena"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <Extension()>
    Public Function AreDigits(ByVal Cadena As String) As Boolean
        ' An empty string returns True because the loop never runs. Char.IsDigit also accepts
        ' Unicode decimal digits from other scripts, not only 0 to 9.
        For Each c In Cadena
            If Not Char.IsDigit(c) Then
                Return False
            End If
        Next
        Return True
    End Function

    ''' <summary>
    ''' Gives the reversed string, not the string reversed because .Reverse is a command
    ''' </summary>
    ''' <param name="Cadena"></param>
    ''' <returns>The reversed given string</returns>
    ''' <remarks></remarks>
    <Extension()>
    Public Function Reverse(ByVal Cadena As String) As String
        Dim c() As Char = Cadena.ToCharArray
        Array.Reverse(c)
        Return New String(c)
    End Function


    ''' <summary>
    ''' Brings you the capability to check if an Integer has any of the values you provide.
    ''' </summary>
    ''' <param name="Value">The integer to check</param>
    ''' <param name="Cases">The Cases values argument list</param>
    ''' <returns>Boolean</returns>
    ''' <example> 
    ''' If Value.IsOneOf(1, 3, 5, 7, 9) Then ' Validation process
    ''' </example>
    <Extension>
    Public Function IsOneOf(Value As Integer, ParamArray Cases As Integer()) As Boolean
        ' With no Cases the array is empty and the result is False.
        Return Array.IndexOf(Cases, Value) >= 0
    End Function

    ''' <summary>
    ''' Determine whether a value its bigger or lesster than other that you provide
    ''' </summary>
    ''' <param name="Value">The value which its evaluted</param>
    ''' <param name="CompareWith">The value that is tested against</param>
    ''' <returns>True or False</returns>
    ''' <remarks></remarks>
    ''' <example> If 6 . IsBigger(3) Then ' Validation Process</example>
    <Extension>
    Public Function IsBigger(Value As Decimal, CompareWith As Decimal) As Boolean
        ' The test follows the sign of CompareWith, as Math.RelativeBigger does. With a positive
        ' bound it checks for a value above it, with a negative bound for a value below it, and a
        ' zero bound counts any nonzero value. Example: (-5D).IsBigger(-3D) and 5D.IsBigger(0D)
        ' are True, 5D.IsBigger(-3D) is False.
        Return If(CompareWith = 0, Value <> 0, If(CompareWith > 0, Value > CompareWith, Value < CompareWith))
    End Function

    ''' <summary>
    ''' Creates a string version of an Enum
    ''' </summary>
    ''' <param name="input">The Enum name to process</param>
    ''' <returns>The string version of the Enum name with spaces in every CaseIf previous CaseIs a Big Letter And the one that comes after Is a Small Letter</returns>
    ''' <remarks>Exemple: Instance.Wordify()</remarks>
    <Extension>
    Public Function Wordify(input As [System].Enum) As String
        ' A space goes before a capital that follows a lowercase letter, or before a capital that
        ' starts a word after an acronym. The first character never gets one. Example:
        ' FacturaIVAEmitida becomes "Factura IVA Emitida".
        Dim r As New Regex("(?<=[a-z])(?<x>[A-Z])|(?<=.)(?<x>[A-Z])(?=[a-z])")
        Return r.Replace(input.ToString(), " ${x}")
    End Function

    ''' <summary>
    ''' Returns the string with exactly the amount of characters introduced
    ''' </summary>
    ''' <param name="Value">The string to set lenght</param>
    ''' <param name="Lenght">The desired lenght of the string</param>
    ''' <returns>The string with exactly lenght</returns>
    ''' <remarks></remarks>
    <Extension>
    Public Function FixedLenght(Value As String, Lenght As Integer) As String
        ' Longer values are cut and shorter ones padded on the right, so the result always has
        ' exactly Lenght characters.
        If Not Value.Length <= Lenght Then
            Value = Value.Substring(0, Lenght)
        End If
        Return Value.PadRight(Lenght)
    End Function

    ''' <summary>
    ''' Returns the string with exactly the amount of characters introduced, filling dif with FillChar
    ''' </summary>
    ''' <param name="Value">The string to set lenght</param>
    ''' <param name="Lenght">The desired lenght of the string</param>
    ''' <param name="FillChar">Fill dif characters with FillChar</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <Extension>
    Public Function FixedLenght(Value As String, Lenght As Integer, FillChar As Char) As String
        If Not Value.Length <= Lenght Then
            Value = Value.Substring(0, Lenght)
        End If
        Return Value.PadRight(Lenght, FillChar)
    End Function

    ''' <summary>
    ''' This controls how FixedLenght writes the sign. None omits it, Normal writes "-" only for
    ''' negatives, and Explicit always writes "+" or "-". The sign uses one of the Lenght
    ''' characters.
    ''' </summary>
    Public Enum TipoSigno As Byte
        None
        Normal
        Explicit
    End Enum

    ''' <summary>
    ''' Creates the Decimal string value for to provide to the AEAT files
    ''' </summary>
    ''' <param name="Value">The value to convert</param>
    ''' <param name="Lenght">Expected final lenght</param>
    ''' <param name="DecimalPlaces">Decimal places expected.</param>
    ''' <param name="Signo">The sign Type</param>
    ''' <returns>The string formated as specified</returns>
    ''' <remarks></remarks>
    <Extension>
    Public Function FixedLenght(Value As [Decimal], Lenght As Integer, DecimalPlaces As [Byte], Signo As TipoSigno) As String
        ' The defaults are zero padding and "." between the integer and decimal parts.
        Return Value.FixedLenght(Lenght, DecimalPlaces, Signo, "0"c, ".")
    End Function


    ''' <summary>
    ''' Creates the Decimal string value for to provide to the AEAT files
    ''' </summary>
    ''' <param name="Value">The value to convert</param>
    ''' <param name="Lenght">Expected final lenght</param>
    ''' <param name="DecimalPlaces">Decimal places expected.</param>
    ''' <param name="Signo">The sign Type</param>
    ''' <param name="FillChar">Filling caracter characters, % 0 default</param>
    ''' <param name="DotChar">the dot caracter, delimiter between Int and dec, if Nothing then don't use any delimiter and take DecimalPlaces</param>
    ''' <returns>The string formated as specified</returns>
    ''' <remarks></remarks>
    <Extension>
    Public Function FixedLenght(Value As [Decimal], Lenght As Integer, DecimalPlaces As [Byte], Signo As TipoSigno, FillChar As Char, DotChar As Char?) As String
        ' Both parts are truncated, not rounded. Values outside the Integer range throw
        ' OverflowException here, and DecimalPlaces above 9 can overflow the Decimales conversion.
        Dim Entero As Integer = CInt(System.Math.Truncate(Value))
        Dim Decimales As Integer = CInt(System.Math.Truncate(System.Math.Abs(Value - Entero) * CDec(System.Math.Pow(10, DecimalPlaces))))
        ' Both parts are built from absolute values, so only Signo adds a sign and None drops it.
        ' Example: -12.345 with Lenght 8, 2 places and Normal gives "-0012.34", or "-0001234" when
        ' DotChar is Nothing.
        Dim Ret As String = System.Math.Abs(Entero).ToString
        If DotChar IsNot Nothing Then
            Ret &= DotChar.Value
        End If
        If DecimalPlaces > 0 Then
            Ret &= Decimales.ToString.PadLeft(DecimalPlaces, "0"c)
        End If
        ' A value that does not fit fills the whole field with asterisks instead of being cut.
        If Ret.Length > Lenght Then
            Return StrDup(Lenght, "*")
        Else
            Select Case Signo
                Case TipoSigno.None
                    Return Ret.PadLeft(Lenght, FillChar)
                Case TipoSigno.Normal
                    ' A negative needs one spare character for the "-", so a number that fills the
                    ' field exactly counts as overflow.
                    If Value < 0 AndAlso Ret.Length = Lenght Then
                        Return StrDup(Lenght, "*")
                    ElseIf Value >= 0 Then
                        Return Ret.PadLeft(Lenght, FillChar)
                    Else
                        Return "-" & Ret.PadLeft(Lenght - 1, FillChar)
                    End If
                Case TipoSigno.Explicit
                    ' Explicit always spends one character on the sign.
                    If Ret.Length = Lenght Then
                        Return StrDup(Lenght, "*")
                    ElseIf Value >= 0 Then
                        Return "+" & Ret.PadLeft(Lenght - 1, FillChar)
                    Else
                        Return "-" & Ret.PadLeft(Lenght - 1, FillChar)
                    End If
                ' Undefined TipoSigno values are treated as overflow.
                Case Else
                    Return StrDup(Lenght, "*")
            End Select
        End If
    End Function

    <Extension>
    Public Function AdjustAeat(Number As Decimal, LenEntero As [Byte], LenDecimales As [Byte]) As String
        ' Decimal.ToInt64 truncates toward zero. A negative number gets "N" in place of its first
        ' integer digit, so the width stays the same. Example: with 5 and 2, -123.45 gives
        ' "N012345" and 123.45 gives "0012345".
        Dim Entero As Long = Decimal.ToInt64(Number)
        Dim Decimales As Long = System.Math.Abs(Decimal.ToInt64(CDec((Number - Entero) * System.Math.Pow(10, LenDecimales))))
        ' PadLeft never cuts, so an integer part wider than LenEntero makes the result longer than
        ' LenEntero plus LenDecimales.
        Return If(Number >= 0, Entero.ToString.PadLeft(LenEntero, "0"c), "N" & System.Math.Abs(Entero).ToString.PadLeft(LenEntero - 1, "0"c)) & Decimales.ToString.PadLeft(LenDecimales, "0"c)
    End Function

    <Extension>
    Public Function AdjustAeat347(Number As Decimal, LenEntero As [Byte], LenDecimales As [Byte]) As String
        Dim Entero As Long = Decimal.ToInt64(Number)
        Dim Decimales As Long = System.Math.Abs(Decimal.ToInt64(CDec((Number - Entero) * System.Math.Pow(10, LenDecimales))))
        ' Positives take a leading space where negatives take "N", so the integer part is
        ' LenEntero wide either way when it fits. Example: 123.45 with 5 and 2 gives " 012345".
        Dim ParteEntera As String = If(Number >= 0, " " & Entero.ToString.PadLeft(LenEntero - 1, "0"c), "N" & System.Math.Abs(Entero).ToString.PadLeft(LenEntero - 1, "0"c))
        Dim ParteDecimal As String = Decimales.ToString.PadLeft(LenDecimales, "0"c)
        Return ParteEntera & ParteDecimal
    End Function


    ''' <summary>
    ''' Ajusta el texto a la longitud proporcionada y eliminar caracteres no permitidos # Quitando caracteres como vocales acentuadas y senalado
    ''' </summary>
    ''' <param name="Text">The string to be adjusted</param>
    ''' <param name="Lenght">The lenght to adjust to</param>
    ''' <returns>The string with the operations</returns>
    ''' <remarks></remarks>
    <Extension>
    Public Function AdjustAeat(Text As String, Lenght As [Byte]) As String
        Return AdjustAeat(Text, Lenght, " "c)
    End Function

    ''' <summary>
    ''' In the pattern, ",-." is a range covering exactly comma, hyphen and dot.
    ''' </summary>
    <Extension>
    Public Function AdjustAeat(Text As String, Lenght As [Byte], PaddingChar As Char) As String
        ' Estos son los únicos caracteres admitidos. Todo lo demás se debe reemplazar
        Dim AeatPattern As String = "[^a-zA-Z0-9 &'(),-./:;_]"
        ' Reemplazar las letras acentuadas por no acentuadas
        Text = Regex.Replace(Text, AeatPattern, AddressOf ToAeatText)

        ' Replacement runs before the cut, because dropped characters shorten the text and the
        ' length must apply to the final form. A CR LF pair becomes two spaces.
        If Text.Length > Lenght Then
            Text = Text.Substring(0, Lenght)
        Else
            Text = Text.PadRight(Lenght, PaddingChar)
        End If
        Return Text
    End Function

    ''' <summary>
    ''' This receives each single character outside the allowed set. Accented vowels, ü, ñ and ç
    ''' become their base letter, and CR and LF become a space. Anything else, such as a tab or a
    ''' currency sign, is removed.
    ''' </summary>
    Private Function ToAeatText(ByVal Value As Match) As String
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


    ''' <summary>
    ''' Equivalent to the VbNet split function
    ''' </summary>
    ''' <param name="Text">Text to sprit</param>
    ''' <param name="Separador">Separator string</param>
    ''' <returns></returns>
    <Extension>
    Public Function Split(Text As String, Separador As String) As String()
        ' The separator is matched as a whole string and empty entries are kept. Example: "a;;b"
        ' split by ";" gives "a", "" and "b".
        Return Text.Split(New String() {Separador}, StringSplitOptions.None)
    End Function
End Module
End Namespace
