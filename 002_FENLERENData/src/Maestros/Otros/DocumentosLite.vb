' Gives a reduced view of the Documentos table with four fields: description, notes, date and
' extension. The schema is taken from the current preferences when an instance is created, not
' fixed to "Main" as in the other tables. FileName builds a file name from the description and
' extension.
Option Explicit On
Imports Pribeza.IO.Path
Namespace Maestros.Otros
Public Class DocumentosLite
    Inherits FENLEREN.Data.Common.DataTable
    Sub New()
        MyBase.New()
        ' The schema is read only once, here, so an existing instance keeps its schema if
        ' CurrentSchema changes later.
        Me.Schema = GlobalCompoments.Preferences.CurrentSchema
        Me.MaxIdLenght = 10
        Me.TableName = "Documentos"
        Me.FieldCollection.AddText("Descripcion", 260)
        Me.FieldCollection.AddText("Notas", 4000)
        Me.FieldCollection.AddDate("Fecha")
        Me.FieldCollection.AddText("Ext", 20)
    End Sub

    <ComponentModel.Browsable(False)> <ComponentModel.[ReadOnly](True)> Public Property Descripcion() As String
        Get
            Return CStr(Me("Descripcion"))
        End Get
        Set(ByVal value As String)
            Me("Descripcion") = value
        End Set
    End Property

    <ComponentModel.Browsable(False)> <ComponentModel.[ReadOnly](True)> Public Property Notas() As String
        Get
            Return CStr(Me("Notas"))
        End Get
        Set(ByVal value As String)
            Me("Notas") = value
        End Set
    End Property

    <ComponentModel.Browsable(False)> <ComponentModel.[ReadOnly](True)> Public Property Fecha() As System.DateTime
        Get
            Return CDate(Me("Fecha"))
        End Get
        Set(ByVal value As System.DateTime)
            Me("Fecha") = value
        End Set
    End Property

    <ComponentModel.Browsable(False)> <ComponentModel.[ReadOnly](True)> Public Property Ext() As String
        Get
            Return CStr(Me("Ext"))
        End Get
        Set(ByVal value As String)
            Me("Ext") = value
        End Set
    End Property
    ''' <summary>
    ''' Joins Descripcion, a dot and Ext, and passes the result to ClearPath. For example,
    ''' "Contrato" and "pdf" give "Contrato.pdf" before ClearPath, and an empty Ext gives
    ''' "Contrato." with a trailing dot.
    ''' </summary>
    <ComponentModel.Browsable(False)> <ComponentModel.[ReadOnly](True)> Public ReadOnly Property FileName() As String
        Get
            Return ClearPath(Descripcion & "." & Ext)
        End Get
    End Property

End Class
End Namespace
