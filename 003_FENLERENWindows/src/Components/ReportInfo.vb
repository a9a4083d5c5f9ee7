' Report template metadata that round-trips to XML through XmlSerializer, which writes and reads
' the public properties by name.
Imports System.IO
Imports System.Xml
Imports System.Xml.Serialization
Imports FENLEREN.Data
Namespace Components

    Public Class ReportInfo

        Public Property Title As String
        Public Property Author As String
        Public Property Comment As String
        Public Property Revision As Integer
        Public Property Subject As String
        Public Property [Date] As Date
        Public Property Type As FENLEREN.Data.Maestros.Otros.TipoPlantillas
        Public Property DocumentSize As Integer
        Public Property Path As String

        Public Shared Function Deserialize(ByVal Reader As XmlReader) As ReportInfo

            ' A new serializer is built on each call, and both directions use the same type, so
            ' Deserialize can read back what Serialize writes.
            Dim Serial As New XmlSerializer(GetType(ReportInfo))

            Return Serial.Deserialize(Reader)

        End Function

        Public Sub Serialize(ByVal Writer As XmlWriter)

            Dim Serial As New XmlSerializer(GetType(ReportInfo))

            Serial.Serialize(Writer, Me)

        End Sub


    End Class

End Namespace
