Imports System.Windows.Forms
Imports FENLEREN.Data.Extensions.Extensions

Namespace Maestros.Otros
''' <summary>
''' Print templates (report files) stored in the database, with their kind (TipoPlantillas),
''' revision and, for templates downloaded from the report server, the path they came from.
''' </summary>
<Common.Auditable("Herramientas", "Plantillas de impresión", "Plantillas")>
Public Class Plantillas
    Inherits FENLEREN.Data.Common.DataTable

    ''' <summary>
    ''' Codes are at most three characters, the same length as the Plantilla_* columns of Series
    ''' that point at these templates.
    ''' </summary>
    Public Sub New()
        Me.MaxIdLenght = 3
        Me.Schema = GlobalCompoments.Preferences.CurrentSchema
        Me.TableName = "Plantillas"
        Me.FieldCollection.AddText("Nombre", 200)
        Me.FieldCollection.AddNumeric("Tipo")
        Me.FieldCollection.AddNumeric("DocVersion")
        Me.FieldCollection.AddText("ExternalID", 450, True)
        ' Content starts as Nothing, so a new template carries no file until Content is set.
        Me.FieldCollection.AddBinary("Content").DefaultValue = Nothing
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
    Public Property DocVersion As Integer
        Get
            Return Me.Item("DocVersion")
        End Get
        Set(ByVal value As Integer)
            Me.Item("DocVersion") = value
        End Set
    End Property

    <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
    Public Property ExternalID As String
        Get
            Return Me.Item("ExternalID")
        End Get
        Set(ByVal value As String)
            Me.Item("ExternalID") = value
        End Set
    End Property

    ''' <summary>
    ''' Tipo is stored as a byte: the setter writes CByte of the enum, and the getter turns the
    ''' stored number back into TipoPlantillas, so a stored 2 becomes the member whose value is 2.
    ''' </summary>
    <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
    Public Property Tipo As TipoPlantillas
        Get
            Return CByte(Me.Item("Tipo"))
        End Get
        Set(ByVal value As TipoPlantillas)
            Me.Item("Tipo") = CByte(value)
        End Set
    End Property

    <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
    Public Property Content As Byte()
        Get
            Return CType(Me.Item("Content"), Byte())
        End Get
        Set(ByVal value As Byte())
            Me.Item("Content") = value
        End Set
    End Property

    ''' <summary>
    ''' The kind of template in words, as the lists show it.
    ''' </summary>
    <System.ComponentModel.Browsable(False)>
    Public ReadOnly Property NombreTipoPlantilla As String
        Get
            ' Wordify, from the imported Extensions module, gives the same wording that LoadData
            ' puts in its kind column.
            Return Wordify(Tipo)
        End Get
    End Property

    ''' <summary>
    ''' Fills the list with every stored template: code, name, kind and revision. Returns False
    ''' when the read fails.
    ''' </summary>
    Public Function LoadData(ByVal Control As ListView) As Boolean
        ' Ordering by Tipo, then ID, keeps the templates of one kind together and in code order.
        Dim SQL As String = String.Format("SELECT ID, Nombre, Tipo, DocVersion FROM {0} ORDER BY Tipo, ID", SQLTableName)
        ' BeginUpdate holds off redrawing until EndUpdate, which the Finally block runs even on an
        ' early return or an exception.
        Control.BeginUpdate()
        Control.Items.Clear()
        Try
            Using RDR As System.Data.Common.DbDataReader = ICONN.ExecuteRead(SQL)
                ' A Nothing reader means the read failed: the list stays cleared and False is
                ' returned, while Finally still ends the update.
                If RDR Is Nothing Then Return False
                While RDR.Read
                    ' The code is trimmed of surrounding spaces before it becomes the item's first
                    ' column.
                    Dim Item As New ListViewItem(CStr(RDR("ID")).Trim)
                    Item.SubItems.Add(CStr(RDR("Nombre")))
                    ' The stored number goes through Byte to the enum, so it is worded the same
                    ' way as NombreTipoPlantilla.
                    Item.SubItems.Add(Wordify(CType(CByte(RDR("Tipo")), TipoPlantillas)))
                    Item.SubItems.Add(CStr(RDR("DocVersion")))
                    Control.Items.Add(Item)
                End While
            End Using
            ' Columns are sized to their content only after all rows are in, so one resize covers
            ' every row.
            Control.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
        Finally
            Control.EndUpdate()
        End Try
        Return True
    End Function

End Class
End Namespace
