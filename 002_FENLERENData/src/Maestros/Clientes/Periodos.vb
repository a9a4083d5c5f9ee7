' Maps the billing-period table, which holds only a name of up to 40 characters. Its schema is
' chosen at construction from Preferences.CurrentSchema. Besides the search setup, FindOrInsert
' resolves a period by name inside a caller-supplied transaction, creating the row when no match
' exists. Afterwards the instance holds that record.
Imports System.Data.SqlClient
Imports Pribeza.Data
Imports GlobalCompoments

Namespace Maestros.Clientes
    <Common.Auditable("Maestros de Clientes", "Grupos de Facturación", "Periodos")>
    Public Class Periodos
        Inherits Common.DataTable

        Public Sub New()
            Me.MaxIdLenght = 2
            Me.TableName = "Periodos"
            ' The schema is read once here, so an instance keeps targeting the schema that was
            ' current when it was created.
            Me.Schema = Preferences.CurrentSchema

            Me.FieldCollection.Add("Nombre", New DbFieldText("Nombre", 40))
        End Sub

#Region " Pripiedades "

        <System.ComponentModel.Browsable(False), System.ComponentModel.[ReadOnly](True)>
        Public Property Nombre() As String
            Get
                Return CType(Me.Item("Nombre"), String)
            End Get
            Set(ByVal Value As String)
                Me.Item("Nombre") = Value
            End Set
        End Property

#End Region

#Region " Métodos "

        Protected Overrides Sub OnSearchBegin(ByVal e As SearchEventArgs)
            e.Title = "Búsqueda de períodos de facturación"

            e.AddTextFilter("Descripción", SearchCondition.Equals, {"Nombre"})
            e.AddColumn("Descripción", "Nombre")

            MyBase.OnSearchBegin(e)
        End Sub

        ''' <summary>
        ''' An empty name clears the instance and reports success without touching the database.
        ''' Otherwise it returns the result of Read when a match is found, or Update when a new row
        ''' is inserted.
        ''' </summary>
        Public Overloads Function FindOrInsert(ByVal Name As String, ByVal TRS As SqlTransaction) As Boolean

            If (Name = String.Empty) Then
                Me.Clear()
                Return True
            End If

            ' The name is passed as a parameter and compared by exact equality, and the lookup
            ' runs within TRS.
            Dim sqlc As String = String.Format("SELECT ID FROM {0} WHERE Nombre = @Nombre", SQLTableName)
            Dim IdEncontrado As String = CStr(ICONN.ExecuteScalar(sqlc, TRS, New SqlParameter("@Nombre", Name)))

            If (IsDBNull(IdEncontrado) = True) Or (String.IsNullOrEmpty(IdEncontrado) = True) Then
                ' Clearing first ensures the inserted row carries only the new name and no values
                ' left over from a previously loaded record.
                Me.Clear()

                Me.Nombre = Name
                Return Me.Update
            End If

            ' If several rows share the name, ExecuteScalar yields only the first row's ID, and
            ' that record is the one loaded.
            Return Me.Read(IdEncontrado)
        End Function

#End Region

    End Class

End Namespace
