' Maps rows of the Contactos table in the current schema to a typed object. The constructor
' registers each column with its type and length, and each property reads or writes one of those
' columns through the base class's string indexer. A contact row carries code columns that tie it
' to a client and branch, a supplier, a prospective client, a bank or an employee, plus name,
' phone, mobile, email, role and notes. The connection and schema come from the AppPreferences
' passed in, or from the shared global preferences when none is given.
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports Pribeza.Data
Imports FENLEREN.Data.Common
Imports FENLEREN.Data.Singleton

Namespace Maestros.Clientes
<Auditable("Maestros de Clientes", "Contactos de cliente / Proveedor / Acreedor", "Contactos")>
Public Class Contactos
    Inherits FENLEREN.Data.Common.DataTable


    ''' <summary>
    ''' Delegates to the main constructor with GlobalCompoments.Preferences, so the connection and
    ''' schema follow the shared preferences as they stand when the object is created.
    ''' </summary>
    Sub New()
        Me.New(GlobalCompoments.Preferences)
    End Sub

    ''' <summary>
    ''' Each property below indexes the column by the name registered here, so renaming a column
    ''' means changing both the registration and the matching property.
    ''' </summary>
    Sub New(Preferences As AppPreferences)
        MyBase.New(Preferences.CurrentConection)
        ' The identifier length of 6 matches the 6-character width given below to the Cliente,
        ' Proveedor, ClientePotencial and Empleado code columns.
        Me.MaxIdLenght = 6
        Me.TableName = "Contactos"
        Me.Schema = Preferences.CurrentSchema
        Me.FieldCollection.AddNumeric("SortIndex")
        Me.FieldCollection.AddText("Cliente", 6, True)
        Me.FieldCollection.AddText("Delegacion", 4, True)
        ' The default is cleared to Nothing, so a new row starts without a value rather than
        ' False; this matches the nullable Boolean? type of the EsAcreedor property.
        Me.FieldCollection.AddBoolean("EsAcreedor", True).DefaultValue = Nothing
        Me.FieldCollection.AddText("Proveedor", 6, True)
        Me.FieldCollection.AddText("ClientePotencial", 6, True)
        Me.FieldCollection.AddText("NuestroBanco", 4, True)
        Me.FieldCollection.AddText("Empleado", 6, True)
        Me.FieldCollection.AddText("Nombre", 200)
        Me.FieldCollection.AddText("Tlf", 30)
        Me.FieldCollection.AddText("Movil", 30)
        Me.FieldCollection.AddText("Email", 200)
        Me.FieldCollection.AddText("Cargo", 50)
        Me.FieldCollection.AddText("Notas", 200)
    End Sub

    ''' <summary>
    ''' The attributes hide these properties from property grids and mark them read-only there, but
    ''' the public setters can still be called from code.
    ''' </summary>
    <Browsable(False), ComponentModel.ReadOnly(True)>
    Public Shadows Property SortIndex As Integer
        Get
            Return Me("SortIndex")
        End Get
        Set(value As Integer)
            Me("SortIndex") = value
        End Set
    End Property
    <Browsable(False), ComponentModel.ReadOnly(True)>
    Public Shadows Property Cliente As String
        Get
            Return Me("Cliente")
        End Get
        Set(value As String)
            Me("Cliente") = value
        End Set
    End Property
    <Browsable(False), ComponentModel.ReadOnly(True)>
    Public Shadows Property Delegacion As String
        Get
            Return Me("Delegacion")
        End Get
        Set(value As String)
            Me("Delegacion") = Value
        End Set
    End Property
    ''' <summary>
    ''' Declared Boolean? so that a column left without a value, as the constructor's Nothing
    ''' default allows, can be read back as no value.
    ''' </summary>
    <Browsable(False), ComponentModel.ReadOnly(True)>
    Public Shadows Property EsAcreedor As Boolean?
        Get
            Return Me("EsAcreedor")
        End Get
        Set(value As Boolean?)
            Me("EsAcreedor") = Value
        End Set
    End Property
    <Browsable(False), ComponentModel.ReadOnly(True)>
    Public Shadows Property Proveedor As String
        Get
            Return Me("Proveedor")
        End Get
        Set(value As String)
            Me("Proveedor") = value
        End Set
    End Property
    <Browsable(False), ComponentModel.ReadOnly(True)>
    Public Shadows Property ClientePotencial As String
        Get
            Return Me("ClientePotencial")
        End Get
        Set(value As String)
            Me("ClientePotencial") = value
        End Set
    End Property
    ''' <summary>
    ''' The property is named Banco but reads and writes the NuestroBanco column, a 4-character code
    ''' like Delegacion.
    ''' </summary>
    <Browsable(False), ComponentModel.ReadOnly(True)>
    Public Shadows Property Banco As String
        Get
            Return Me("NuestroBanco")
        End Get
        Set(value As String)
            Me("NuestroBanco") = value
        End Set
    End Property
    <Browsable(False), ComponentModel.ReadOnly(True)>
    Public Shadows Property Empleado As String
        Get
            Return Me("Empleado")
        End Get
        Set(value As String)
            Me("Empleado") = value
        End Set
    End Property

    <Browsable(False), ComponentModel.ReadOnly(True)>
    Public Shadows Property Nombre As String
        Get
            Return Me("Nombre")
        End Get
        Set(value As String)
            Me("Nombre") = value
        End Set
    End Property

    <Browsable(False), ComponentModel.ReadOnly(True)>
    Public Shadows Property Tlf As String
        Get
            Return Me("Tlf")
        End Get
        Set(value As String)
            Me("Tlf") = value
        End Set
    End Property

    <Browsable(False), ComponentModel.ReadOnly(True)>
    Public Shadows Property Movil As String
        Get
            Return Me("Movil")
        End Get
        Set(value As String)
            Me("Movil") = value
        End Set
    End Property

    <Browsable(False), ComponentModel.ReadOnly(True)>
    Public Shadows Property Email As String
        Get
            Return Me("Email")
        End Get
        Set(value As String)
            Me("Email") = value
        End Set
    End Property

    <Browsable(False), ComponentModel.ReadOnly(True)>
    Public Shadows Property Cargo As String
        Get
            Return Me("Cargo")
        End Get
        Set(value As String)
            Me("Cargo") = value
        End Set
    End Property
    ''' <summary>
    ''' Notas is registered with a length of 200, the same as Nombre and Email.
    ''' </summary>
    <Browsable(False), ComponentModel.ReadOnly(True)>
    Public Shadows Property Notas As String
        Get
            Return Me("Notas")
        End Get
        Set(value As String)
            Me("Notas") = value
        End Set
    End Property

End Class

End Namespace
