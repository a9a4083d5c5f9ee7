' Reads and writes Main.DetalleFiltrosComboBox, the fixed options of combo-box filter lines. Each
' option points through DetalleFiltros to the ID of one DetalleFiltros row. LoadToDataReader
' fetches the options of every line of one filter in a single query. Both dictionary loaders read
' that query once and group its rows by line ID: one keeps only the names, the other builds combo
' items from name and code.
Option Explicit On
Imports FENLEREN.Data.MainTables
Imports FENLEREN.Data.Maestros
Imports FENLEREN.Data.Common
Imports FENLEREN.Data.Maestros.Otros

Namespace Maestros.Otros
<Auditable("Esquema Principal", "Item de Combo Box de Detalle de Filtros Personalizados", "DetalleFiltrosComboBox")> _
Public Class DetalleFiltrosComboBox
    Inherits FENLEREN.Data.Common.DataTable
    Sub New()
        MyBase.New()
        Me.TableName = "DetalleFiltrosComboBox"
        Me.MaxIdLenght = 10
        Me.FixedLenght = True
        Me.Schema = "Main"
        FieldCollection.AddText("DetalleFiltros", 10).IsForeignKey = True
        FieldCollection.AddText("Nombre", 200)
        FieldCollection.AddText("Codigo", 200)
    End Sub
    <ComponentModel.[ReadOnly](True)> <ComponentModel.Browsable(False)> _
    Public Property DetalleFiltros() As String
        Get
            Return CStr(Me("DetalleFiltros"))
        End Get
        Set(ByVal value As String)
            Me("DetalleFiltros") = value
        End Set
    End Property
    <ComponentModel.[ReadOnly](True)> <ComponentModel.Browsable(False)> _
    Public Property Nombre() As String
        Get
            Return CStr(Me("Nombre"))
        End Get
        Set(ByVal value As String)
            Me("Nombre") = value
        End Set
    End Property
    <ComponentModel.[ReadOnly](True)> <ComponentModel.Browsable(False)> _
    Public Property Codigo() As String
        Get
            Return CStr(Me("Codigo"))
        End Get
        Set(ByVal value As String)
            Me("Codigo") = value
        End Set
    End Property

    ''' <summary>
    ''' Returns an open reader that the caller must dispose; both loaders below wrap it in Using.
    ''' The subquery turns the filter ID into the IDs of its lines.
    ''' </summary>
    Public Function LoadToDataReader(ByVal IdFiltro As String) As System.Data.SqlClient.SqlDataReader
        Dim Sql As String
        Sql = "SELECT * FROM Main.DetalleFiltrosComboBox WHERE DetalleFiltros IN (SELECT DISTINCT ID FROM Main.DetalleFiltros WHERE Filtro = @IdFiltro)"
        Return ICONN.ExecuteRead(Sql, New System.Data.SqlClient.SqlParameter("@IdFiltro", IdFiltro))
    End Function

    ''' <summary>
    ''' Builds one list per line ID and then copies the lists to arrays. Rows (D1,"A"), (D1,"B"),
    ''' (D2,"C") give {D1: ["A","B"], D2: ["C"]}. No ORDER BY is used, so the names appear in the
    ''' order the server returns them. Lines with no options get no key, and a filter with no rows
    ''' gives an empty dictionary.
    ''' </summary>
    Public Function LoadDCFiltroString(ByVal IdFiltro As String) As Dictionary(Of String, String())
        Dim TempDictionary As Dictionary(Of String, List(Of String)) = New Dictionary(Of String, List(Of String))
        Dim FinalDictionary As Dictionary(Of String, String()) = New Dictionary(Of String, String())
        Using DR As System.Data.SqlClient.SqlDataReader = LoadToDataReader(IdFiltro)
            While DR.Read
                ' The reader's Object values are used directly as String keys and items through
                ' implicit conversion.
                If TempDictionary.ContainsKey(DR("DetalleFiltros")) = False Then TempDictionary(DR("DetalleFiltros")) = New List(Of String)
                TempDictionary(DR("DetalleFiltros")).Add(DR("Nombre"))
            End While
        End Using
        For Each Key As String In TempDictionary.Keys
            FinalDictionary(Key) = TempDictionary(Key).ToArray
        Next
        Return FinalDictionary
    End Function

    ''' <summary>
    ''' Groups the same way as LoadDCFiltroString, but each entry is an ExtendedComboItem with
    ''' Nombre as its text and Codigo as its value. Unlike LoadComboBox, no ID is put in Tag.
    ''' </summary>
    Public Function LoadDCFiltroExtendedComboItem(ByVal IdFiltro As String) As Dictionary(Of String, Pribeza.WinForms.ExtendedComboItem())
        Dim TempDictionary As Dictionary(Of String, List(Of Pribeza.WinForms.ExtendedComboItem)) = New Dictionary(Of String, List(Of Pribeza.WinForms.ExtendedComboItem))
        Dim FinalDictionary As Dictionary(Of String, Pribeza.WinForms.ExtendedComboItem()) = New Dictionary(Of String, Pribeza.WinForms.ExtendedComboItem())
        Using DR As System.Data.SqlClient.SqlDataReader = LoadToDataReader(IdFiltro)
            While DR.Read
                If TempDictionary.ContainsKey(DR("DetalleFiltros")) = False Then TempDictionary(DR("DetalleFiltros")) = New List(Of Pribeza.WinForms.ExtendedComboItem)
                TempDictionary(DR("DetalleFiltros")).Add(New Pribeza.WinForms.ExtendedComboItem(DR("Nombre"), DR("Codigo")))
            End While
        End Using
        For Each Key As String In TempDictionary.Keys
            FinalDictionary(Key) = TempDictionary(Key).ToArray
        Next
        Return FinalDictionary
    End Function
End Class
End Namespace
