' Defines the lines of a predefined accounting entry as a Common.DataTable. Each row holds a
' concept, an account, a cost centre, a debit/credit side and a formula, and belongs to a parent
' entry through a foreign key. Typed properties read and write the row through the inherited
' indexer by column name, and the enum-typed values are stored as bytes.
Imports Pribeza.Data
Imports Pribeza.WinForms
Imports FENLEREN.Data.Common

Namespace Movimientos.Contabilidad
    <Auditable("Maestros de Asientos Predefinidos", "Configuración de lineas de asiento predefinido",
                              "LineasAsientosPredefinidos")>
    Public Class LineasAsientosPredefinidos
        Inherits Common.DataTable

        ''' <summary>
        ''' No connection is passed in and the base constructor is called implicitly. The schema
        ''' comes from the global preferences as they stand at construction time, so a later schema
        ''' change does not move an existing instance.
        ''' </summary>
        Public Sub New()
            Me.TableName = "LineasAsientosPredefinidos"
            MaxIdLenght = 10
            Me.Schema = GlobalCompoments.Preferences.CurrentSchema
            FieldCollection.AddText("IDL")
            ' Links each line to its parent predefined entry; the length of 6 must match that
            ' entry's key length.
            FieldCollection.AddText("AsientoPredefinido", 6).IsForeignKey = True
            FieldCollection.AddNumeric("SortIndex")
            FieldCollection.AddText("Concepto", 200)
            FieldCollection.AddNumeric("Prefijo")
            FieldCollection.AddText("Cuenta", 12)
            ' Optional cost-centre reference, also flagged as a foreign key.
            FieldCollection.AddText("CCoste", 4, True).IsForeignKey = True
            FieldCollection.AddNumeric("DebeHaber")
            FieldCollection.AddText("Formula", 200)
        End Sub

#Region "Propiedades"

        <ComponentModel.ReadOnly(True)> <ComponentModel.Browsable(False)>
        Property IDL() As String
            Get
                Return CStr(Me("IDL"))
            End Get
            Set(ByVal value As String)
                Me("IDL") = value
            End Set
        End Property

        <ComponentModel.ReadOnly(True)> <ComponentModel.Browsable(False)>
        Property AsientoPredefinido() As String
            Get
                Return CStr(Me("AsientoPredefinido"))
            End Get
            Set(ByVal value As String)
                Me("AsientoPredefinido") = value
            End Set
        End Property

        <ComponentModel.ReadOnly(True)> <ComponentModel.Browsable(False)>
        Property SortIndex() As Integer
            Get
                Return CInt(Me("SortIndex"))
            End Get
            Set(ByVal value As Integer)
                Me("SortIndex") = value
            End Set
        End Property

        <ComponentModel.ReadOnly(True)> <ComponentModel.Browsable(False)>
        Property Concepto() As String
            Get
                Return CStr(Me("Concepto"))
            End Get
            Set(ByVal value As String)
                Me("Concepto") = value
            End Set
        End Property

        <ComponentModel.ReadOnly(True)> <ComponentModel.Browsable(False)>
        Property Prefijo() As PrefijoLAsiPred
            Get
                Return CType(Me("Prefijo"), PrefijoLAsiPred)
            End Get
            Set(ByVal value As PrefijoLAsiPred)
                ' CByte throws an overflow exception for enum values above 255, so PrefijoLAsiPred
                ' members must stay within a byte.
                Me("Prefijo") = CByte(value)
            End Set
        End Property

        <ComponentModel.ReadOnly(True)> <ComponentModel.Browsable(False)>
        Property Cuenta() As String
            Get
                Return CStr(Me("Cuenta"))
            End Get
            Set(ByVal value As String)
                Me("Cuenta") = value
            End Set
        End Property

        <ComponentModel.ReadOnly(True)> <ComponentModel.Browsable(False)>
        Property CCoste() As String
            Get
                Return CStr(Me("CCoste"))
            End Get
            Set(ByVal value As String)
                Me("CCoste") = value
            End Set
        End Property

        <ComponentModel.ReadOnly(True)> <ComponentModel.Browsable(False)>
        Property DebeHaber() As DebeHaber
            Get
                Return CType(Me("DebeHaber"), DebeHaber)
            End Get
            Set(ByVal value As DebeHaber)
                ' DebeHaber is stored the same way, so its members must also fit in a byte.
                Me("DebeHaber") = CByte(value)
            End Set
        End Property

        <ComponentModel.ReadOnly(True)> <ComponentModel.Browsable(False)>
        Property Formula() As String
            Get
                Return CStr(Me("Formula"))
            End Get
            Set(ByVal value As String)
                Me("Formula") = value
            End Set
        End Property

#End Region


    End Class

End Namespace

'''###############'''
'''*** FIN DEL FICHERO ***'''
'''###############'''
