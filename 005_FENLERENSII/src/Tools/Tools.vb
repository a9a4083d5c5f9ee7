Namespace Tools
''' ----------------------------------------------------------------------------
''' Project	 : FENLEREN.SII
''' Class	 : Tools.Tools
''' 
''' ----------------------------------------------------------------------------
''' <summary>
''' Herramientas debiles pero necesarias
''' </summary>
''' <remarks>
''' </remarks>
''' ----------------------------------------------------------------------------
Friend Module Tools

    ''' ----------------------------------------------------------------------------
    ''' <summary>
    ''' Convierte un número a cadena con una precisión determinada cambiando el separador decimal a punto
    ''' </summary>
    ''' <param name="Numero">El número</param>
    ''' <param name="Decimales">El número de decimales. Los que sobren serán redondeados, los que falten serán completados con ceros a derechas.</param>
    ''' <returns></returns>
    ''' <remarks>
    ''' </remarks>
    ''' ----------------------------------------------------------------------------
    Public Function ToString(Numero As Decimal, Decimales As Byte) As String
        ' Grouping is off, so the culture's decimal separator is the only mark to replace.
        ' Example: 1234.5 with 2 decimals under a comma culture gives "1234,50", which becomes
        ' "1234.50"; 0.5 keeps its leading zero as "0.50".
        Return FormatNumber(Numero, Decimales, TriState.True, TriState.False, TriState.False).Replace(Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator, ".")
    End Function

    Public Function ToDecimal(Numero As String) As Decimal

        If Numero Is Nothing Then
            Return Decimal.Zero
        End If

        ' Lets text in the point form that ToString writes be parsed under any current culture.
        Numero = Numero.Replace(".", Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator)

        ' Nothing, empty or non-numeric text all give zero, never an error.
        If Numero = String.Empty OrElse Not IsNumeric(Numero) Then
            Return Decimal.Zero
        End If

        Return CDec(Numero)

    End Function

    ''' <summary>
    ''' Keeps only letters and digits, in order, up to MaxLenght characters. Example: "B-12.345.678"
    ''' with 9 gives "B12345678". Nif must not be Nothing.
    ''' </summary>
    Public Function CheckNif(Nif As String, MaxLenght As Integer) As String
        Dim Res As New Text.StringBuilder()

        For Each Car As Char In Nif
            If Res.Length >= MaxLenght Then
                Exit For
            End If

            If Char.IsDigit(Car) OrElse Char.IsLetter(Car) Then
                Res.Append(Car)
            End If
        Next

        Return Res.ToString()
    End Function

    ''' <summary>
    ''' Dirección del servicio SII que se usa para Address, una de las de la AEAT. El ajuste SiiServidor
    ''' (appSettings del programa; si falta, la variable de entorno SII_SERVIDOR) cambia esquema, host y
    ''' puerto y conserva la ruta: con "https://127.0.0.1:8443" la dirección
    ''' "https://www1.agenciatributaria.gob.es/wlpl/SSII-FACT/ws/fe/SiiFactFEV1SOAP" pasa a ser
    ''' "https://127.0.0.1:8443/wlpl/SSII-FACT/ws/fe/SiiFactFEV1SOAP". Sin ajuste se usa la de la AEAT.
    ''' </summary>
    Public Function ServiceAddress(Address As String) As String
        Dim Servidor As String = Configuration.ConfigurationManager.AppSettings("SiiServidor")
        If String.IsNullOrEmpty(Servidor) Then Servidor = Environment.GetEnvironmentVariable("SII_SERVIDOR")
        If String.IsNullOrEmpty(Servidor) Then Return Address
        Return New Uri(New Uri(Servidor), New Uri(Address).PathAndQuery).ToString()
    End Function

End Module
End Namespace
