' Marks a class as auditable with a group, a description and optionally a table name, and exposes
' them as read-only properties for code that reads the attribute through reflection.
Imports System.ComponentModel

Namespace Common

    ''' <summary>
    ''' Applies only to classes, at most once each, and is not inherited by subclasses, so every
    ''' audited class must carry its own.
    ''' </summary>
    <AttributeUsage(AttributeTargets.Class, Inherited:=False, AllowMultiple:=False)> _
    Public Class AuditableAttribute
        Inherits Attribute

        Private _Grupo As String
        Private _Descripcion As String
        Private _NombreTabla As String


        ''' <summary>
        ''' With this constructor NombreTabla stays Nothing.
        ''' </summary>
        Public Sub New(Grupo As String, Descripcion As String)
            Me._Grupo = Grupo
            Me._Descripcion = Descripcion
        End Sub
        Public Sub New(Grupo As String, Descripcion As String, TableName As String)
            Me._Grupo = Grupo
            Me._Descripcion = Descripcion
            Me._NombreTabla = TableName
        End Sub

        Public ReadOnly Property Grupo As String
            Get
                Return Me._Grupo
            End Get
        End Property
        Public ReadOnly Property Descripcion As String
            Get
                Return Me._Descripcion
            End Get
        End Property
        Public ReadOnly Property NombreTabla As String
            Get
                Return Me._NombreTabla
            End Get
        End Property


    End Class

End Namespace
