' Maps the Poblaciones table of the Main schema: postcode, town, province and a two-character
' country code. LoadPoblaciones fills a combo box with every town stored under a postcode.
' GetPoblacion returns the first match's town, province and country through ByRef arguments. Both
' methods run their query on the inherited Command and return silently if it throws. OnSearchBegin
' builds the search dialog, linking its country filter to a Paises instance.
Imports Pribeza.Data
Imports Pribeza.WinForms

Namespace Maestros.Clientes
    <Common.Auditable("Maestros de Clientes", "Poblaciones", "Poblaciones")>
    Public Class Poblaciones
        Inherits Common.DataTable

        Public Sub New()
            MaxIdLenght = 6
            Schema = "Main"
            TableName = "Poblaciones"

            FieldCollection.AddText("CP", 10)
            FieldCollection.AddText("Poblacion", 40)
            FieldCollection.AddText("Provincia", 40)

            ' Two characters, matching the MaxIdLenght of 2 that Paises uses for its IDs.
            FieldCollection.AddText("Pais", 2)
        End Sub

#Region " Propiedades "

        <System.ComponentModel.Browsable(False), System.ComponentModel.[ReadOnly](True)>
        Public Property CP() As String
            Get
                Return CStr(Me.Item("CP"))
            End Get
            Set(ByVal Value As String)
                Me.Item("CP") = Value
            End Set
        End Property

        <System.ComponentModel.Browsable(False), System.ComponentModel.[ReadOnly](True)>
        Public Property Poblacion() As String
            Get
                Return CStr(Me.Item("Poblacion"))
            End Get
            Set(ByVal Value As String)
                Me.Item("Poblacion") = Value
            End Set
        End Property

        <System.ComponentModel.Browsable(False), System.ComponentModel.[ReadOnly](True)>
        Public Property Provincia() As String
            Get
                Return CStr(Me.Item("Provincia"))
            End Get
            Set(ByVal Value As String)
                Me.Item("Provincia") = Value
            End Set
        End Property

        '- Fix(27/11/2006): Añadido el País.
        <System.ComponentModel.Browsable(False), System.ComponentModel.[ReadOnly](True)>
        Public Property Pais() As String
            Get
                Return CStr(Me.Item("Pais"))
            End Get
            Set(ByVal Value As String)
                Me.Item("Pais") = Value
            End Set
        End Property

#End Region

#Region " Métodos "

        Public Sub LoadPoblaciones(ByVal CodPostal As String, ByVal Poblacion As Pribeza.WinForms.ComboBox)
            ' The combo is cleared before any check, so an empty postcode or a failed query leaves
            ' it empty rather than showing towns from an earlier postcode.
            Poblacion.Items.Clear()
            If CodPostal = String.Empty Then Return
            ' The postcode goes through DbFieldText.ToSqlString before it is appended. Of the
            ' three columns selected, only Poblacion is used below.
            Command.CommandText = "SELECT Poblacion, Provincia, Pais FROM " & SQLTableName & " WHERE CP =" & DbFieldText.ToSqlString(CodPostal)

            Dim iReader As System.Data.Common.DbDataReader
            ' Any exception from ExecuteReader ends the method with the combo already empty, and
            ' no error reaches the caller.
            Try
                iReader = Command.ExecuteReader

            Catch ex As Exception
                Return
            End Try

            ' Each matching row adds one item in reader order. Duplicate town names are added as
            ' they come.
            While iReader.Read()
                Poblacion.Items.Add(iReader("Poblacion"))
            End While

            iReader.Close()
            iReader = Nothing

        End Sub

        '- Fix(27/11/2008): Añadimos el parámetro País y la correspondiente modif. a la consulta.
        Public Sub GetPoblacion(ByVal CodPostal As String, ByRef Poblacion As String,
                                 ByRef Provincia As String,
                                 ByRef Pais As String)

            ' An empty postcode returns before the outputs are reset, so the caller's values are
            ' left untouched.
            If CodPostal = String.Empty Then Return

            ' Only Poblacion and Provincia are reset. Pais keeps the caller's value when no row
            ' matches, when the query fails, or when the stored country is NULL.
            Poblacion = String.Empty
            Provincia = String.Empty
            '- Ahora puede haber varias, de momento habrá que coger la primera
            Command.CommandText = "SELECT TOP(1) Poblacion, Provincia, Pais FROM " & SQLTableName & " WHERE CP =" & DbFieldText.ToSqlString(CodPostal)

            Dim iReader As System.Data.Common.DbDataReader
            Try
                iReader = Command.ExecuteReader

            Catch ex As Exception
                Return
            End Try

            ' Because of TOP(1) this loop runs at most once. With several towns under one postcode
            ' and no ORDER BY, the database decides which one is returned.
            While iReader.Read()

                Poblacion = CStr(iReader("Poblacion"))
                Provincia = CStr(iReader("Provincia"))

                If IsDBNull(iReader("Pais")) = False Then
                    Pais = CStr(iReader("Pais"))
                End If

            End While

            iReader.Close()
            iReader = Nothing

        End Sub

        '- Fix(27/11/2006): Lanzamos la consulta usando el Campo País por la clave de la
        '-                  tabla en lugar del Campo Codigo.
        '-                  + Añadimos filtro por País.
        Protected Overrides Sub OnSearchBegin(ByVal e As SearchEventArgs)

            e.Title = "Búsqueda de poblaciones"

            ' This instance serves as the related table for the country filter below.
            Dim Paises As New Paises

            e.AddTextFilter("Población", SearchCondition.Equals, {"Poblacion"})
            e.AddTextFilter("Provincia", SearchCondition.Equals, {"Provincia"})
            e.AddTextFilter("Código Postal", SearchCondition.Equals, {"CP"})

            ' The filter column is qualified with the table name, giving Poblaciones.Pais, and
            ' RelatedTable ties the filter to the Paises table.
            e.AddTextFilter("País", SearchCondition.Equals, True, 2, {Me.TableName & ".Pais"}).RelatedTable = Paises

            e.AddColumn("Código Postal", "CP")
            e.AddColumn("Población", "Poblacion")
            e.AddColumn("Provincia")

            ' Filters and columns must be in place before the base implementation runs.
            MyBase.OnSearchBegin(e)
        End Sub

#End Region

    End Class

End Namespace
