' A grid cell that holds a combo-box choice and converts it to and from the stored value according
' to ContentType. Its item list comes either from its own private list or, by default, from the
' DGVComboBoxColumn at its ColumnIndex, so those cells depend on that column being present.
' DataValue translates between the selected item and a text, a list position or a code. Clone
' carries every setting to the copies the grid makes, and editing goes through
' DGVComboBoxEditingControl, which reads these settings when the editor opens.
Imports System.ComponentModel

Namespace WinForms

Public Class DGVComboBoxCell
    Inherits DGVCell

    ' Datos del Combo.
    Private Property Lista As List(Of Object)

    <Browsable(False)> <[ReadOnly](True)>
    Public Property AutoCompleteCustomSource As AutoCompleteStringCollection
    <Browsable(False)> <[ReadOnly](True)>
    Public Property AutoCompleteSource As AutoCompleteSource
    <Browsable(False)> <[ReadOnly](True)>
    Public Property AutoCompleteMode As AutoCompleteMode
    <Browsable(False)> <[ReadOnly](True)>
    Public Property MaxLenght As Integer
    <Browsable(False)> <[ReadOnly](True)>
    Public Property DropDownStyle As ComboBoxStyle
    <Browsable(False)> <[ReadOnly](True)>
    Public Property ContentType As DbContentType
    <Browsable(False)> <[ReadOnly](True)>
    Public Property CanDelete As Boolean = True
    <Category("Comportamiento")> <DefaultValue(False)>
    <Description("Indica si el contenido de la lista se mostrará ordenado")>
    Public Property Sorted As Boolean
    <Browsable(False)> <[ReadOnly](True)>
    Public Property UsePersonilizedItems As Boolean


    ''' <summary>
    ''' With these defaults the user can only pick from the list, there is no autocomplete, and
    ''' there is no practical length limit.
    ''' </summary>
    Public Sub New()
        Me.AutoCompleteCustomSource = New AutoCompleteStringCollection
        Me.AutoCompleteMode = AutoCompleteMode.None
        Me.AutoCompleteSource = AutoCompleteSource.None
        Me.MaxLenght = Integer.MaxValue
        Me.DropDownStyle = ComboBoxStyle.DropDownList
    End Sub


    ''' <summary>
    ''' Devuelve / Establece los elementos que se van a mostrar en la lista
    ''' </summary>
    <Browsable(False)> <[ReadOnly](True)>
    Public ReadOnly Property Items As List(Of Object)
        Get
            ' Without personalised items the list is the column's, so all such cells in one column
            ' see the same items; the cast needs the column to be a DGVComboBoxColumn.
            If UsePersonilizedItems = False Then
                If Me.DataGrid Is Nothing Then Return Nothing
                Return CType(Me.DataGrid.Columns(Me.ColumnIndex), DGVComboBoxColumn).Items
            Else
                If Me.Lista Is Nothing Then Me.Lista = New List(Of Object)
                Return Me.Lista
            End If
        End Get
    End Property

    ''' <summary>
    ''' Translates the selected item to the stored form. With items A (code 7) and B (code 9) and B
    ''' selected, String gives the formatted text, Index gives 1 and ForeignKey gives 9.
    ''' </summary>
    Public Overrides Property DataValue As Object
        Get
            Select Case ContentType
                Case DbContentType.String : Return FormattedValue()
                Case DbContentType.Index
                    If UsePersonilizedItems Then
                        ' IndexOf yields -1 when the value is not in the list.
                        Return Items.IndexOf(Value)
                    Else
                        If Me.CellCollection Is Nothing Then Return -1
                        Return CType(DataGrid.Columns(ColumnIndex), DGVComboBoxColumn).Items.IndexOf(Me.Value)
                    End If
                Case DbContentType.ForeignKey
                    ' An empty cell maps to an empty string here but to Nothing in the default
                    ' case below; values that are not ExtendedComboItem map to Nothing in both
                    ' cases.
                    If Me.Value Is Nothing Then Return String.Empty
                    If TypeOf Me.Value Is ExtendedComboItem = False Then Return Nothing
                    Return CType(Me.Value, ExtendedComboItem).Codigo

                Case Else
                    If Me.Value Is Nothing Then Return Nothing
                    If TypeOf Me.Value Is ExtendedComboItem = False Then Return Nothing
                    Return CType(Me.Value, ExtendedComboItem).Codigo
            End Select
        End Get
        Set(value As Object)
            ' Reverses the getter by matching the incoming value to an item of the same list that
            ' Items reads.
            Select Case ContentType
                Case DbContentType.String : Me.Value = value : Exit Property
                Case DbContentType.Index
                    ' An item given in place of a number is first turned into its position, so
                    ' both forms are accepted.
                    If TypeOf value Is ExtendedComboItem Then
                        If UsePersonilizedItems Then
                            value = Items.IndexOf(value)
                        Else
                            value = CType(DataGrid.Columns(ColumnIndex), DGVComboBoxColumn).Items.IndexOf(value)
                        End If
                    End If
                    ' Nothing or a negative index, such as the -1 from DefaultNewRowValue, empties
                    ' the cell; otherwise the index must be below the item count, and 1 selects B.
                    If value Is Nothing OrElse value < 0 Then
                        Me.Value = Nothing
                    Else
                        If UsePersonilizedItems Then
                            Me.Value = Items(value)
                        Else
                            ' With no cell collection the value is left as it was.
                            If Me.CellCollection Is Nothing = False Then
                                Me.Value = CType(DataGrid.Columns(ColumnIndex), DGVComboBoxColumn).Items(value)
                            End If
                        End If
                    End If
                Case Else
                    ' Nothing or empty text clears the cell.
                    If (value Is Nothing) OrElse (value.ToString = String.Empty) Then
                        Me.Value = Nothing : Exit Property
                    End If

                    Dim Items As IList(Of Object)
                    If UsePersonilizedItems Then
                        Items = Me.Items
                    Else
                        Items = CType(DataGrid.Columns(ColumnIndex), DGVComboBoxColumn).Items
                    End If

                    ' Takes the first ExtendedComboItem whose code equals the text of the value,
                    ' so setting 9 selects B; when no item matches, Value keeps its previous
                    ' content.
                    For Each i As Object In Items
                        If FindType(i, GetType(ExtendedComboItem)) = False Then Continue For

                        If CType(i, ExtendedComboItem).Codigo = value.ToString Then
                            Me.Value = i : Exit Property
                        End If
                    Next
            End Select
        End Set
    End Property

    ''' <summary>
    ''' Index cells start new rows at -1, meaning no item, which the DataValue setter turns into an
    ''' empty cell.
    ''' </summary>
    Public Overrides ReadOnly Property DefaultNewRowValue As Object
        Get
            Select Case ContentType
                Case DbContentType.Index
                    Return -1

                Case Else
                    Return Nothing

            End Select
        End Get
    End Property


    ''' <summary>
    ''' The list and the autocomplete collection are assigned by reference, so the copy and this
    ''' cell share the same objects; Value is copied after all the settings.
    ''' </summary>
    Public Overrides Function Clone() As Object
        Dim c As DGVComboBoxCell = MyBase.Clone

        c.Sorted = Me.Sorted

        c.CanDelete = Me.CanDelete
        c.UsePersonilizedItems = Me.UsePersonilizedItems
        c.ContentType = Me.ContentType
        c.Lista = Me.Lista

        c.DropDownStyle = Me.DropDownStyle
        c.MaxLenght = Me.MaxLenght
        c.AutoCompleteMode = Me.AutoCompleteMode
        c.AutoCompleteSource = Me.AutoCompleteSource
        c.AutoCompleteCustomSource = Me.AutoCompleteCustomSource

        c.Value = Me.Value : Return c
    End Function

    ''' <summary>
    ''' The grid edits this cell with DGVComboBoxEditingControl, whose PrepareEditingControlForEdit
    ''' casts the cell back to this type.
    ''' </summary>
    <Browsable(False)> <[ReadOnly](True)>
    Public Overrides ReadOnly Property EditType As Type
        Get
            Return GetType(DGVComboBoxEditingControl)
        End Get
    End Property

End Class

End Namespace
