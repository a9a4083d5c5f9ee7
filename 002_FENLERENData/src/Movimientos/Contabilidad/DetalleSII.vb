' Holds the detail rows of an SII record. Each row points to its SII header through the SII column
' and stores the CSV, a date, a result state and a message from one submission response; the typed
' properties read and write these columns through the base indexer.
Namespace Movimientos.Contabilidad
    ''' <summary>
    ''' Detalle/error de un registro del SII
    ''' </summary>
    <Common.Auditable("Modelos Fiscales", "Registro SII (Detalles del envío)", "DetalleSII")> _
    Public Class DetalleSII
        Inherits Common.DataTable


        Public Sub New()
            MyBase.FixedLenght = True
            MyBase.MaxIdLenght = 10
            MyBase.Schema = GlobalCompoments.Preferences.CurrentSchema
            MyBase.TableName = "DetalleSII"
            ' The foreign key is ten characters long, the same ID length that the SII header class
            ' sets with MaxIdLenght.
            Me.FieldCollection.AddText("SII", 10).IsForeignKey = True
            Me.FieldCollection.AddText("CSV", 30)
            Me.FieldCollection.AddDate("Fecha", True, False)
            Me.FieldCollection.AddNumeric("Resultado")
            Me.FieldCollection.AddText("Mensaje")
            ' SpanishDate is registered read-only and has no typed property, so this class never
            ' writes it.
            Me.FieldCollection.AddText("SpanishDate").ReadOnly = True
        End Sub

        ''' <summary>
        ''' ID del Registro del SII
        ''' </summary>
        <ComponentModel.Browsable(False)> <ComponentModel.ReadOnly(True)>
        Public Overloads Property [SII]() As String
            Get
                Return Me("SII")
            End Get
            Set(ByVal value As String)
                Me("SII") = value
            End Set
        End Property

        ''' <summary>
        ''' Código Seguro de Verificación
        ''' </summary>
        <ComponentModel.Browsable(False)> <ComponentModel.ReadOnly(True)>
        Public Overloads Property [CSV]() As String
            Get
                Return Me("CSV")
            End Get
            Set(ByVal value As String)
                Me("CSV") = value
            End Set
        End Property

        ''' <summary>
        ''' Fecha de Envío
        ''' </summary>
        <ComponentModel.Browsable(False)> <ComponentModel.ReadOnly(True)>
        Public Overloads Property [Fecha]() As Date
            Get
                Return Me("Fecha")
            End Get
            Set(ByVal value As Date)
                Me("Fecha") = value
            End Set
        End Property
        ''' <summary>
        ''' Resultado del envío
        ''' </summary>
        <ComponentModel.Browsable(False)> <ComponentModel.ReadOnly(True)>
        Public Overloads Property [Resultado]() As EstadosSII
            Get
                Return Me("Resultado")
            End Get
            Set(ByVal value As EstadosSII)
                ' The EstadosSII value is stored as a Byte, and the getter turns the stored number
                ' back into the enum.
                Me("Resultado") = CByte(value)
            End Set
        End Property

        ''' <summary>
        ''' Descripción del Mensaje de Respuesta
        ''' </summary>
        <ComponentModel.Browsable(False)> <ComponentModel.ReadOnly(True)>
        Public Overloads Property [Mensaje]() As String
            Get
                Return Me("Mensaje")
            End Get
            Set(ByVal value As String)
                Me("Mensaje") = value
            End Set
        End Property


    End Class
End Namespace
