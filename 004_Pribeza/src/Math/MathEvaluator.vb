Imports System.Globalization

Namespace Math
    ''' <summary>
    ''' Evalúa expresiones aritméticas: números, variables, + - * / ^, signo y paréntesis. El valor
    ''' de cada variable se pide con el evento GetVariable; una expresión mal formada o una
    ''' variable sin valor lanza <see cref="ParserException"/>.
    ''' </summary>
    ''' <remarks>Una variable es un nombre que empieza por letra o "_", o cualquier texto entre
    ''' corchetes, como [01]. El separador decimal es el punto o la coma.</remarks>
    Public Class MathEvaluator
        ''' <summary>
        ''' Each time a variable appears in the expression, this event is raised once with its name.
        ''' For example, "a+a" raises it twice. The handler must set e.Value; Nothing or DBNull
        ''' means the variable does not exist.
        ''' </summary>
        Public Event GetVariable(ByVal sender As Object, ByVal e As MathEvaluatorVariableEvent)

        ''' <summary>
        ''' Texto and Pos are the parse state shared by every recursive method. Eval resets both, so
        ''' if a GetVariable handler called Eval on the same instance, the outer evaluation would
        ''' lose its place.
        ''' </summary>
        Private Texto As String
        Private Pos As Integer

        ''' <summary>
        ''' A Nothing expression is treated as empty, and Primario then throws "incomplete". As a
        ''' trace, "1+2*3" goes Suma→Producto→Signo→Potencia→Primario, and the multiplication is
        ''' finished inside Producto before Suma adds, giving 7.
        ''' </summary>
        Public Function Eval(ByVal Expression As String) As Double
            Texto = If(Expression, String.Empty)
            Pos = 0
            Dim Valor As Double = Suma()
            ' When Suma stops, any text left over was matched by no rule. For "2 3", Suma returns
            ' 2 at Pos 2, and Eval reports '3' at position 3, because positions are shown from 1.
            Espacios()
            If Pos < Texto.Length Then Throw New ParserException($"Carácter inesperado '{Texto(Pos)}' en la posición {Pos + 1}.")
            Return Valor
        End Function

        Private Sub Espacios()
            While Pos < Texto.Length AndAlso Char.IsWhiteSpace(Texto(Pos))
                Pos += 1
            End While
        End Sub

        ''' <summary>
        ''' Leading whitespace is skipped even when c does not match, so callers never need their
        ''' own Espacios before testing an operator.
        ''' </summary>
        Private Function Siguiente(ByVal c As Char) As Boolean
            Espacios()
            If Pos < Texto.Length AndAlso Texto(Pos) = c Then
                Pos += 1
                Return True
            End If
            Return False
        End Function

        ''' <summary>
        ''' The loop makes + and - left-associative: "8-3-2" is (8-3)-2 = 3.
        ''' </summary>
        Private Function Suma() As Double
            Dim Valor As Double = Producto()
            Do
                If Siguiente("+"c) Then
                    Valor += Producto()
                ElseIf Siguiente("-"c) Then
                    Valor -= Producto()
                Else
                    Return Valor
                End If
            Loop
        End Function

        ''' <summary>
        ''' Same left-associative loop for * and /, so "8/4/2" is 1. A zero divisor throws instead
        ''' of producing Infinity.
        ''' </summary>
        Private Function Producto() As Double
            Dim Valor As Double = Signo()
            Do
                If Siguiente("*"c) Then
                    Valor *= Signo()
                ElseIf Siguiente("/"c) Then
                    Dim Divisor As Double = Signo()
                    If Divisor = 0 Then Throw New ParserException("División por cero.")
                    Valor /= Divisor
                Else
                    Return Valor
                End If
            Loop
        End Function

        ' As in Visual Basic, the power binds tighter than the sign: -2^2 is -4.
        Private Function Signo() As Double
            ' The recursion accepts repeated signs, so "--3" is 3. Because Producto calls Signo,
            ' "2*-3" is -6 without parentheses.
            If Siguiente("-"c) Then Return -Signo()
            If Siguiente("+"c) Then Return Signo()
            Return Potencia()
        End Function

        Private Function Potencia() As Double
            ' The exponent is read through Signo, so "2^-1" is 0.5.
            Dim Base As Double = Primario()
            ' The power binds to the right: 2^3^2 is 2^(3^2).
            If Siguiente("^"c) Then Return System.Math.Pow(Base, Signo())
            Return Base
        End Function

        Private Function Primario() As Double
            Espacios()
            If Pos >= Texto.Length Then Throw New ParserException("La expresión está incompleta.")
            Dim c As Char = Texto(Pos)
            If c = "("c Then
                Pos += 1
                ' Inside parentheses the grammar restarts at Suma, so any full expression is
                ' allowed there.
                Dim Valor As Double = Suma()
                If Not Siguiente(")"c) Then Throw New ParserException("Falta un paréntesis de cierre.")
                Return Valor
            ElseIf Char.IsDigit(c) OrElse c = "."c OrElse c = ","c Then
                Dim Inicio As Integer = Pos
                ' Digits, points and commas are collected greedily and commas become points. "1,5"
                ' is therefore 1.5, while "1.000,5" becomes "1.000.5" and is rejected. Exponent
                ' notation is not read: for "1e3" the number is 1, and Eval then reports 'e' at
                ' position 2.
                While Pos < Texto.Length AndAlso (Char.IsDigit(Texto(Pos)) OrElse Texto(Pos) = "."c OrElse Texto(Pos) = ","c)
                    Pos += 1
                End While
                Dim Numero As Double
                If Not Double.TryParse(Texto.Substring(Inicio, Pos - Inicio).Replace(","c, "."c), NumberStyles.AllowDecimalPoint, CultureInfo.InvariantCulture, Numero) Then
                    Throw New ParserException($"Número no válido '{Texto.Substring(Inicio, Pos - Inicio)}'.")
                End If
                Return Numero
            ElseIf c = "["c Then
                ' The first "]" closes the name, so brackets cannot nest. The name is trimmed: "[
                ' 01 ]" asks for "01", and "[]" asks for an empty name.
                Dim Cierre As Integer = Texto.IndexOf("]"c, Pos + 1)
                If Cierre < 0 Then Throw New ParserException("Falta un corchete de cierre.")
                Dim Nombre As String = Texto.Substring(Pos + 1, Cierre - Pos - 1).Trim()
                Pos = Cierre + 1
                Return Variable(Nombre)
            ElseIf Char.IsLetter(c) OrElse c = "_"c Then
                Dim Inicio As Integer = Pos
                ' After the first character, digits are allowed, so "x1" is one variable and not x
                ' times 1.
                While Pos < Texto.Length AndAlso (Char.IsLetterOrDigit(Texto(Pos)) OrElse Texto(Pos) = "_"c)
                    Pos += 1
                End While
                Return Variable(Texto.Substring(Inicio, Pos - Inicio))
            End If
            Throw New ParserException($"Carácter inesperado '{c}' en la posición {Pos + 1}.")
        End Function

        Private Function Variable(ByVal Nombre As String) As Double
            Dim e As New MathEvaluatorVariableEvent(Nombre)
            RaiseEvent GetVariable(Me, e)
            If e.Value Is Nothing OrElse IsDBNull(e.Value) Then Throw New ParserException($"La variable '{Nombre}' no existe.")
            Try
                ' A value that is a string is converted with the invariant culture, unlike
                ' literals in the expression, which also accept a comma. Any conversion error is
                ' replaced by a ParserException.
                Return Convert.ToDouble(e.Value, CultureInfo.InvariantCulture)
            Catch ex As Exception
                Throw New ParserException($"El valor de la variable '{Nombre}' no es numérico.")
            End Try
        End Function
    End Class
End Namespace
