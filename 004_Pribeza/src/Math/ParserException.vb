' Exception for parser errors, created only inside this assembly with a message.
Imports System.CodeDom
Imports System.CodeDom.Compiler
Imports Microsoft.VisualBasic

Namespace Math
    Public Class ParserException : Inherits Exception
        Friend Sub New(str As String)
            MyBase.New(str)
        End Sub
    End Class

End Namespace
