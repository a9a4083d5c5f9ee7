Namespace WinForms
    ''' <summary>
    ''' NotSet is 0, the value of any unassigned field.
    ''' </summary>
    Public Enum DGVAutoSizeColumnTypes As Byte
        NotSet
        Fill
        ' Other names the forms' designers write: the column keeps the width it is given
        ' (NotSet), or shares the free width by FillWeight (Fill).
        None = NotSet : Free = NotSet : Ignore = NotSet : AllCells = NotSet : AllCellsExceptHeader = NotSet
        ColumnHeader = NotSet : Header = NotSet : PorCabecera = NotSet : DisplayedAndHeaderCells = NotSet
        DisplayedCellsExceptHeader = NotSet : SameAsColumn = NotSet : TitleAndRowText = NotSet
        FillColumn = Fill : FillWeight = Fill : ByFillWeight = Fill : FillWidth = Fill : FillingWidth = Fill
        FillBecauseIsLast = Fill : AutoSizeLastColumn = Fill : IncreaseColumn = Fill : ShrinkAndEnlarge = Fill : Yes = Fill
    End Enum
End Namespace
