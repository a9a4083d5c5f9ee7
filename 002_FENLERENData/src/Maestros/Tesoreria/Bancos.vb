' Defines the bank catalogue with SWIFT codes, kept in the fixed Main schema with 4-character IDs.
' ReadSwift loads a bank by its SWIFT code instead of its ID.
Namespace Maestros.Tesoreria
<FENLEREN.Data.Common.Auditable("Maestros de Tesorería", "Bancos / SWIFT")>
Public Class Bancos
    Inherits FENLEREN.Data.Common.DataTable
    Public Sub New()
        Me.TableName = "Bancos"
        ' The schema is fixed to Main, so this table is separate from the same-named Bancos table
        ' that NuestrosBancos uses in the current schema.
        Me.Schema = "Main"
        Me.MaxIdLenght = 4
        Me.FieldCollection.AddText("Nombre", 50)
        ' The SWIFT code is limited to 11 characters. ReadSwift queries the column by the name
        ' SWIFT.
        Me.FieldCollection.AddText("Swift", "SWIFT", 11)
        Me.QuickSearchFields.Add("Nombre")
        Me.QuickSearchResults.Add(New Pribeza.Data.SearchResult("Nombre"))
    End Sub

#Region "Propiedades"
    <ComponentModel.ReadOnly(True), ComponentModel.Browsable(False)>
    Public Property Nombre() As String
        Get
            Return Me("Nombre")
        End Get
        Set(ByVal Value As String)
            Me("Nombre") = Value
        End Set
    End Property
    <ComponentModel.ReadOnly(True), ComponentModel.Browsable(False)>
    Public Property Swift() As String
        Get
            Return Me("Swift")
        End Get
        Set(ByVal Value As String)
            Me("Swift") = Value
        End Set
    End Property
#End Region 'Propiedades de clase

    Protected Overrides Sub OnSearchBegin(ByVal e As Pribeza.Data.SearchEventArgs)
        e.Title = "Búsqueda de bancos"
        e.AddTextFilter("Nombre", Pribeza.Data.SearchCondition.Like, "Nombre")
        e.AddColumn("Nombre")
        e.AddColumn("Swift")
        MyBase.OnSearchBegin(e)
    End Sub

    Public Function ReadSwift(Swift As String) As Boolean
        Dim prmSwift As New SqlClient.SqlParameter("@Param", Swift)
        Dim strID As String
        strID = ICONN.ExecuteScalar(String.Format("SELECT ID FROM {0} WHERE SWIFT = @Param", Me.SQLTableName), prmSwift)
        If IsDBNull(strID) OrElse strID Is Nothing Then
            Me.Clear()
            Return True
        Else
            Return Me.Read(strID)
        End If
    End Function

End Class
End Namespace
