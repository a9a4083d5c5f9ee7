Imports System.Windows.Forms
Imports FENLEREN.Data.Singleton
Imports FENLEREN.Data.Extensions.Extensions

Namespace Maestros.Otros
''' <summary>
''' Stored queries that feed the data set (DataSet) of a kind of print template
''' (TipoDocumento). A disabled query is kept but not used.
''' </summary>
<Common.Auditable("Herramientas", "Querys de plantillas", "Querys")>
Public Class Querys
    Inherits FENLEREN.Data.Common.DataTable

    ''' <summary>
    ''' The parameterless constructor just forwards the global preferences, so both constructors
    ''' build the same table.
    ''' </summary>
    Public Sub New()
        Me.New(GlobalCompoments.Preferences)
    End Sub

    ''' <summary>
    ''' Unlike the other tables shown, this one passes the preferences' connection to the base, so a
    ''' caller can point Querys at another set of preferences with its own connection and schema.
    ''' </summary>
    Public Sub New(ByVal Preferences As AppPreferences)
        MyBase.New(Preferences.CurrentConection)
        Me.MaxIdLenght = 6
        Me.Schema = Preferences.CurrentSchema
        Me.TableName = "Querys"
        Me.FieldCollection.AddText("Nombre", 100)
        ' Query gets no length argument, unlike every other text field added here.
        Me.FieldCollection.AddText("Query")
        Me.FieldCollection.AddText("DataSet", 100)
        Me.FieldCollection.AddNumeric("TipoDocumento")
        Me.FieldCollection.AddBoolean("Deshabilitado")
    End Sub

    <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
    Public Property Nombre As String
        Get
            Return Me.Item("Nombre")
        End Get
        Set(ByVal value As String)
            Me.Item("Nombre") = value
        End Set
    End Property

    <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
    Public Property Query As String
        Get
            Return Me.Item("Query")
        End Get
        Set(ByVal value As String)
            Me.Item("Query") = value
        End Set
    End Property

    <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
    Public Property DataSet As String
        Get
            Return Me.Item("DataSet")
        End Get
        Set(ByVal value As String)
            Me.Item("DataSet") = value
        End Set
    End Property

    <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
    Public Property Deshabilitado As Boolean
        Get
            Return Me.Item("Deshabilitado")
        End Get
        Set(ByVal value As Boolean)
            Me.Item("Deshabilitado") = value
        End Set
    End Property

    ''' <summary>
    ''' Stored as a byte, like Plantillas.Tipo: CByte on write, and back to TipoPlantillas on read.
    ''' </summary>
    <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
    Public Property TipoDocumento As TipoPlantillas
        Get
            Return CByte(Me.Item("TipoDocumento"))
        End Get
        Set(ByVal value As TipoPlantillas)
            Me.Item("TipoDocumento") = CByte(value)
        End Set
    End Property

    ''' <summary>
    ''' Fills the list with the queries of one kind of template: code, description, kind, data set
    ''' and an "X" when disabled. Returns False when the read fails.
    ''' </summary>
    Public Function LoadData(ByVal Control As ListView, ByVal Tipo As Integer) As Boolean
        ' The kind arrives as the @Tipo parameter; only the table name is formatted into the SQL
        ' text.
        Dim SQL As String = String.Format("SELECT ID, Nombre, TipoDocumento, DataSet, Deshabilitado FROM {0} WHERE TipoDocumento = @Tipo ORDER BY ID", SQLTableName)
        Control.BeginUpdate()
        Control.Items.Clear()
        Try
            Using RDR As System.Data.Common.DbDataReader = ICONN.ExecuteRead(SQL, New SqlClient.SqlParameter("@Tipo", Tipo))
                ' A failed read leaves the list empty and returns False, while Finally still ends
                ' the update.
                If RDR Is Nothing Then Return False
                While RDR.Read
                    Dim Item As New ListViewItem(CStr(RDR("ID")).Trim)
                    Item.SubItems.Add(CStr(RDR("Nombre")))
                    ' Every row of one call shares the same kind, since the WHERE clause filters
                    ' on it.
                    Item.SubItems.Add(Wordify(CType(CByte(RDR("TipoDocumento")), TipoPlantillas)))
                    Item.SubItems.Add(CStr(RDR("DataSet")))
                    ' Disabled queries are listed too, only marked with X; enabled ones get an
                    ' empty cell.
                    Item.SubItems.Add(If(CBool(RDR("Deshabilitado")), "X", ""))
                    Control.Items.Add(Item)
                End While
            End Using
            ' Unlike Plantillas.LoadData, columns are sized to fit their header text, not their
            ' content.
            Control.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
        Finally
            Control.EndUpdate()
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Number of stored queries per kind of template. A kind with no query is not in the result.
    ''' </summary>
    Public Function LoadTotalQuerys() As Dictionary(Of Integer, Integer)
        Dim Totales As New Dictionary(Of Integer, Integer)
        ' There is no filter on Deshabilitado, so disabled queries are counted as well.
        Dim SQL As String = String.Format("SELECT TipoDocumento, COUNT(*) AS Total FROM {0} GROUP BY TipoDocumento", SQLTableName)
        Using RDR As System.Data.Common.DbDataReader = ICONN.ExecuteRead(SQL)
            ' A failed read returns the empty dictionary, which callers cannot tell apart from a
            ' table with no queries at all.
            If RDR Is Nothing Then Return Totales
            While RDR.Read
                ' GROUP BY gives one row per kind, so no key is written twice; for example, three
                ' queries of kind 1 and one of kind 4 give {1: 3, 4: 1}.
                Totales(CInt(RDR("TipoDocumento"))) = CInt(RDR("Total"))
            End While
        End Using
        Return Totales
    End Function

End Class
End Namespace
