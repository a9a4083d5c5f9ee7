' Maps the Paises table in the Main schema onto typed properties: a name of up to 45 characters
' and a boolean Europa flag, both read and written through the inherited Item indexer.
' OnSearchBegin sets up the search dialog's title, filters and result columns, then hands control
' to the base implementation.
Imports Pribeza.Data
Imports Pribeza.WinForms

Namespace Maestros.Clientes
    <Common.Auditable("Maestros de Clientes", "Países", "Paises")>
    Public Class Paises
        Inherits Common.DataTable

        Public Sub New()
            ' Country IDs are at most two characters long, which matches the two-character Pais
            ' field that Poblaciones stores.
            MaxIdLenght = 2
            TableName = "Paises"
            Schema = "Main"

            FieldCollection.Add("Nombre", New DbFieldText("Nombre", 45))
            FieldCollection.AddBoolean("Europa")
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

        <System.ComponentModel.Browsable(False), System.ComponentModel.[ReadOnly](True)>
        Public Property Europa() As Boolean
            Get
                Return CType(Me.Item("Europa"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me.Item("Europa") = Value
            End Set
        End Property

        Protected Overrides Sub OnSearchBegin(ByVal e As SearchEventArgs)
            e.Title = "Búsqueda de países"

            e.AddTextFilter("Nombre", SearchCondition.Equals, {"Nombre"})
            ' The EU filter offers the texts "NO" and "SI" and starts with no value selected. Its
            ' position, 0 or 1, is compared with the bit Europa.
            With e.AddComboBoxFilter("Union europea", SearchCondition.Equals, {"NO", "SI"}, {"Europa"})
                .ResultType = DbContentType.Index
                .CanDelete = True
                .Result = Nothing
            End With

            e.AddColumn("Nombre")
            ' The UE column is computed in SQL. A Europa value of 1 shows as SI, and any other
            ' value, including 0 or NULL, shows as NO.
            e.AddColumn("UE", "CASE Europa WHEN 1 THEN 'SI' ELSE 'NO' END")

            ' The base call comes last so that it receives the title, filters and columns set
            ' above.
            MyBase.OnSearchBegin(e)
        End Sub

#End Region

    End Class

End Namespace
