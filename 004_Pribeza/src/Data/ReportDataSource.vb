Imports System.Data.Common

Namespace Data
    ''' <summary>Define el DataSource para los informes</summary>
    Public Class ReportDataSource
        Private SQL As String
        Private ReadOnly Params As New List(Of DbParameter)
        Private Nombre As String

        ''' <summary>Crea una nueva instancia de <see cref="ReportDataSource"/></summary>
        ''' <param name="SqlString">String personalizado a ejecutar con el fin de obtener los datos para dicho Report.</param>
        ''' <param name="DataSetName">Nombre del Conjunto de Datos en cuestión.</param>
        ''' <param name="Parameters">Parámetros con que se ejecutará la consulta.</param>
        ''' <remarks>No se intenta devolver directamente el Reader obtenido, pues la información se tiene que pasar a través 
        ''' del controlador del Informe a la correspondiente aplicación.</remarks>
        Public Sub New(SqlString As String, DataSetName As String, ParamArray Parameters As DbParameter())
            SQL = SqlString
            ' Calling with no parameters leaves the list empty. Passing Nothing explicitly makes
            ' AddRange throw.
            Params.AddRange(Parameters)
            Nombre = DataSetName
        End Sub
        ''' <summary>Obtiene o establece la instuccion SQL a ejecutar.</summary>
        Public Property SqlString As String
            Get
                Return SQL
            End Get
            Set(value As String)
                SQL = value
            End Set
        End Property
        ''' <summary>Obtiene la coleccion de parámetros asociados al comando SQL por defecto.</summary>
        Public ReadOnly Property SqlParameters As List(Of DbParameter)
            Get
                ' The live list is returned, so parameters added or removed here are used by the
                ' next AddDataTable call.
                Return Params
            End Get
        End Property
        ''' <summary>Obtiene o establece el nombre del Conjunto de Datos en cuestión.</summary>
        Public Property DataSetName As String
            Get
                Return Nombre
            End Get
            Set(value As String)
                Nombre = value
            End Set
        End Property
        ''' <summary>Añade al conjunto un DataTable cargado desde una conexión abierta. Devuelve False si no se obtuvo lector.</summary>
        ''' <param name="Cnn">Conexión abierta.</param>
        ''' <param name="DataSet">Conjunto al que se desea añadir la nueva tabla.</param>
        Friend Function AddDataTable(Cnn As IConn, DataSet As System.Data.DataSet) As Boolean
            ' Using disposes the reader on every path, including the early return and any
            ' exception thrown by Load.
            Using Reader As System.Data.Common.DbDataReader = Cnn.ExecuteRead(SQL, Params.ToArray)
                ' When no reader is obtained, no table is added to the set.
                If Reader Is Nothing Then Return False
                Dim Tabla As New System.Data.DataTable(Nombre)
                ' The table is added before loading, so a failed Load leaves it in the set. A
                ' table with the same name already in the set makes Add throw
                ' DuplicateNameException.
                DataSet.Tables.Add(Tabla)
                Tabla.Load(Reader)
            End Using
            Return True
        End Function
    End Class
End Namespace
