' Records how much of a voucher (Vale) was spent on each ticket, one ValesUso row per use, and
' lists those uses for one voucher in a ListView. LoadListView joins each use to its ticket and
' the ticket's seller, filters by voucher, and writes one line per row: ticket, date, seller code,
' seller name and amount.
Imports System.ComponentModel
Imports System.Windows.Forms
Imports Pribeza.Data

Namespace Movimientos.Tesoreria

<Common.Auditable("TPV", "Uso de Vales", "ValesUso")> _
Public Class ValesUso
    Inherits Common.DataTable

    Public Sub New()
        MyBase.TableName = "ValesUso"
        MyBase.MaxIdLenght = 10
        MyBase.Schema = GlobalCompoments.Preferences.CurrentSchema

        FieldCollection.AddText("Ticket", 8)
        FieldCollection.AddText("Vale", 10)

        FieldCollection.AddNumeric("Importe", 2)
    End Sub

    ''' <summary>
    ''' Shadows hides any inherited member with the same name, so these properties apply only
    ''' through a ValesUso-typed reference; each maps to the base field of the same name.
    ''' </summary>
    <Browsable(False), [ReadOnly](True)> _
    Public Shadows Property Ticket() As String
        Get
            Return MyBase.Item("Ticket")
        End Get
        Set(ByVal value As String)
            MyBase.Item("Ticket") = value
        End Set
    End Property

    <Browsable(False), [ReadOnly](True)> _
    Public Shadows Property Vale() As String
        Get
            Return MyBase.Item("Vale")
        End Get
        Set(ByVal value As String)
            MyBase.Item("Vale") = value
        End Set
    End Property

    <Browsable(False), [ReadOnly](True)> _
    Public Shadows Property Importe() As Decimal
        Get
            Return MyBase.Item("Importe")
        End Get
        Set(ByVal value As Decimal)
            MyBase.Item("Importe") = value
        End Set
    End Property

    ''' <summary>
    ''' Clears the list first, so it stays empty when nothing matches or no reader is returned.
    ''' </summary>
    Public Sub LoadListView(ByVal Control As ListView, ByVal IdVale As String)
        Dim Report As ReportDefinition
        Dim Reader As System.Data.Common.DbDataReader
        Dim OneItem As ListViewItem

        Control.Items.Clear()

        Report = New ReportDefinition(ICONN, MyBase.TableName, MyBase.Schema, "A")
        Report.AddRelation(MyBase.Schema, "Tickets", "Ticket", "ID", RelationType.LeftJoin, "B", _
                           New SearchRelation(MyBase.Schema, "Vendedores", "Vendedor", "ID", RelationType.LeftJoin, "C"))

        Report.AddColumn("A.Ticket")
        Report.AddColumn("B.Fecha")
        Report.AddColumn("B.Vendedor")
        Report.AddColumn("C.Nombre")
        Report.AddColumn("A.Importe")


        ' Only uses of IdVale are read; the ticket join is a left join, so a use whose ticket is
        ' missing still appears with an empty date and seller.
        Report.AddTextFilter("Vale", SearchCondition.Equal, "Vale").Result = IdVale

        Reader = Report.CreateReader(False, Nothing)

        If Not (Reader Is Nothing) Then
            ' Closing in Finally releases the reader even if building an item throws.
            Try
            While Reader.Read
                OneItem = New ListViewItem
                If Not IsDBNull(Reader("Ticket")) Then
                    OneItem.Text = Reader("Ticket")
                End If
                If Not IsDBNull(Reader("Fecha")) Then
                    ' A null date adds an empty subitem so the later columns stay aligned.
                    OneItem.SubItems.Add(FormatDateTime(CDate(Reader("Fecha")), DateFormat.ShortDate))
                Else
                    OneItem.SubItems.Add("")
                End If
                OneItem.SubItems.Add(Reader("Vendedor").ToString)
                OneItem.SubItems.Add(Reader("Nombre").ToString)
                ' Formats with two decimals, a leading zero, a minus sign rather than parentheses,
                ' and digit grouping, using the current culture's separators.
                OneItem.SubItems.Add(FormatNumber(Reader("Importe"), 2, TriState.True, TriState.False, TriState.True))
                Control.Items.Add(OneItem)
            End While
            Finally
            Reader.Close()
            Reader = Nothing
            End Try

            Control.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
            Control.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
        End If
    End Sub


End Class


End Namespace
