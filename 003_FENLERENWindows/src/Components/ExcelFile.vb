Option Explicit On
Option Strict On

Imports Microsoft.Office.Interop

Namespace Components
    ''' <summary>
    ''' Clase para realizar cargas masivas de datos en Office EXCEL
    ''' </summary>
    Public Class ExcelFile
        Implements IDisposable


        Private ExcelApp As Excel.Application = Nothing
        Private Libros As Excel.Workbooks = Nothing
        Private Libro As Excel.Workbook = Nothing

        ''' <summary>
        ''' Inicializa una nueva instancia de la clase FENLEREN.Windows.Components.ExcelFile  
        ''' </summary>
        ''' <param name="FileName">Nombre del libro a abrir.</param>
        Public Sub New(ByVal FileName As String)
            ' Checked before starting Excel so that a missing file never launches the application.
            If Not System.IO.File.Exists(FileName) Then
                Throw New System.IO.FileNotFoundException("No se ha encontrado el archivo en el disco")
            End If

            Try
                ExcelApp = New Excel.Application
            Catch ex As Exception
                ' Releases whatever was created so far before rethrowing, because a failed
                ' constructor leaves the caller no instance to dispose.
                Dispose(True)
                Throw New InvalidOperationException("No se ha podido cargar la aplicación Excel: " & ControlChars.NewLine & ex.Message, ex)
            End Try

            Try
                Libros = ExcelApp.Workbooks
                Libro = Libros.Open(FileName)
            Catch ex As Exception
                ' Excel is already running at this point, so Dispose quits it instead of leaving
                ' the process open.
                Dispose(True)
                Throw New InvalidOperationException("No se ha podido cargar el archivo de Excel seleccionado: " & ControlChars.NewLine & ex.Message, ex)
            End Try

        End Sub

        ''' <summary>
        ''' Retorna una referencia a la Aplicación Excel.
        ''' </summary>
        Public ReadOnly Property ExcelApplication() As Excel.Application
            Get
                Return ExcelApp
            End Get
        End Property

        ''' <summary>
        ''' Retorna una referencia al contenedor de libros de trabajo
        ''' </summary>
        Public ReadOnly Property WorkBooks() As Excel.Workbooks
            Get
                Return Libros
            End Get
        End Property

        ''' <summary>
        ''' Retorna una referencia al libro de trabajo actual.
        ''' </summary>
        Public ReadOnly Property WorkBook() As Excel.Workbook
            Get
                Return Libro
            End Get
        End Property

        ''' <summary>
        ''' Retorna una referencia a la hoja de cálculo actual.
        ''' </summary>
        ''' <param name="index">Indice de la hoja de cálculo (Base 1)</param>
        Default Public ReadOnly Property Sheet(ByVal Index As Integer) As Excel.Worksheet
            Get
                ' Goes through the application's Sheets, not through Libro, and the index is
                ' 1-based.
                Return CType(ExcelApp.Sheets.Item(Index), Excel.Worksheet)
            End Get
        End Property

        ''' <summary>
        ''' Returns the column letter after Column, e.g. "C" -&gt; "D", "AZ" -&gt; "BA", "ZZ" -&gt;
        ''' "AAA". Null or empty gives "A".
        ''' </summary>
        Public Shared Function NextColumn(ByVal Column As String) As String
            If String.IsNullOrEmpty(Column) Then Return "A"

            For i As Integer = Column.Length - 1 To 0 Step -1
                Dim c As Char = Column(i)
                If c = "Z"c Then
                    ' Z wraps to A and the carry moves one letter to the left.
                    Column = Column.Substring(0, i) & "A" & Column.Substring(i + 1)
                Else
                    ' The first letter that is not Z takes the increment and ends the carry.
                    Return Column.Substring(0, i) & ChrW(AscW(c) + 1) & Column.Substring(i + 1)
                End If
            Next
            ' Se presenta un caso de ZZ .. Z -> AA .. AA
            Return StrDup(Column.Length + 1, "A")
        End Function

        Private disposedValue As Boolean

        Protected Overridable Sub Dispose(ByVal disposing As Boolean)
            If Not Me.disposedValue Then
                If disposing Then
                    ' Order matters: the workbook first, then the collection, then the
                    ' application, so each COM reference is released before Excel quits.
                    If Not Libro Is Nothing Then
                        Libro.Close()
                        If System.Runtime.InteropServices.Marshal.IsComObject(Libro) Then System.Runtime.InteropServices.Marshal.ReleaseComObject(Libro)
                        Libro = Nothing
                    End If

                    If Not Libros Is Nothing Then
                        Libros.Close()
                        If System.Runtime.InteropServices.Marshal.IsComObject(Libros) Then System.Runtime.InteropServices.Marshal.ReleaseComObject(Libros)
                        Libros = Nothing
                    End If

                    If Not ExcelApp Is Nothing Then
                        ExcelApp.Quit()
                        If System.Runtime.InteropServices.Marshal.IsComObject(ExcelApp) Then System.Runtime.InteropServices.Marshal.ReleaseComObject(ExcelApp)
                        ExcelApp = Nothing
                    End If
                End If
            End If
            ' Set even when disposing is False, so later calls do nothing.
            Me.disposedValue = True
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Dispose(True)
        End Sub

    End Class
End Namespace
