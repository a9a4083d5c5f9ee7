Namespace Data
''' <summary>
''' Numbered by position from zero. Adding a member in the middle renumbers those after it.
''' </summary>
Public Enum SearchCondition As Integer
    ''' <summary>
    ''' Like holds 0, the default of any SearchCondition field or variable never assigned, so such a
    ''' value reads as Like and as every alias set to it.
    ''' </summary>
    [Like]
    Equal
    Less
    More
    LessOrEqual
    MoreOrEqual
    Diferent
    ''' <summary>
    ''' IS holds 7 and IN holds 8; the count runs on unbroken from Like at 0 because no base member
    ''' sets its own value.
    ''' </summary>
    [IS]
    [IN]
    ''' <summary>
    ''' StartsWith, at 9, is the last and highest base value; every member below it is an alias and
    ''' adds no new value, so the type has ten distinct values.
    ''' </summary>
    StartsWith
    ' Other names the callers use for the same conditions. Each one takes the value of the
    ' condition it names, so the SQL built for it is the same.
    Contains = [Like] : Contain = [Like] : Contiene = [Like] : Likely = [Like] : ILike = [Like]
    CreateLike = [Like] : SoundLike = [Like] : AnyCoincidence = [Like] : Both = [Like]
    ''' <summary>
    ''' NoCondition holds 0, as Like does, so a Select Case or equality test cannot tell it from
    ''' Like, and Enum.ToString may return either name for that value.
    ''' </summary>
    NoCondition = [Like]
    Equals = Equal : EqualTo = Equal : EqualThan = Equal : EquealTo = Equal : IsEqual = Equal
    Igual = Equal : IsIgual = Equal : CreateEqual = Equal : Exacto = Equal : Exactly = Equal
    EqualString = Equal : Rellen = Equal : Any = Equal : IsOk = Equal
    ''' <summary>
    ''' BitOperation takes Equal's value 1, so any code that branches on the value treats it exactly
    ''' as Equal.
    ''' </summary>
    BitOperation = Equal
    Menor = Less : LessThan = Less : SmallerThan = Less : LowerThat = Less
    Mayor = More : Greater = More : GreaterThan = More : GreaterThat = More : Bigger = More
    ' Constant: the hidden filter of the pending-to-serve listings, whose rows have units above its value.
    BiggerThan = More : Constant = More
    LessEqual = LessOrEqual : LessOrEquals = LessOrEqual : LessOrEqualThan = LessOrEqual
    LessOrEqualsThan = LessOrEqual : LessEqualThan = LessOrEqual : LessEqualsThan = LessOrEqual
    LessThanEqual = LessOrEqual : LessThanOrEqual = LessOrEqual : LessThanOrEqualTo = LessOrEqual
    LesserEqualThan = LessOrEqual : LesserOrEqual = LessOrEqual : LowerOrEqualThan = LessOrEqual
    LowerThanOrEqual = LessOrEqual : LowerThatOrEqual = LessOrEqual : SmallerEqual = LessOrEqual
    SmallerEquals = LessOrEqual : SmallerEqualThan = LessOrEqual : SmallerOrEqual = LessOrEqual
    SMALLER_THAN_OR_EQUAL_TO = LessOrEqual : EqualOrLess = LessOrEqual : EqualsOrSmaller = LessOrEqual
    EqualOrMinorThan = LessOrEqual : MinorEqual = LessOrEqual : MinorEqualThan = LessOrEqual
    MinorOrEqualThan = LessOrEqual : Minor_eq = LessOrEqual : MenorIgual = LessOrEqual
    MenorOIgual = LessOrEqual : IsMenorIgual = LessOrEqual : eIsLessOrEqualThan = LessOrEqual
    CreateLesserEq = LessOrEqual : LessEqualThanDateOf = LessOrEqual : HastaInc = LessOrEqual
    ''' <summary>
    ''' Min takes LessOrEqual's value 4.
    ''' </summary>
    IsLessTDC = LessOrEqual : IsLessTDD = LessOrEqual : Min = LessOrEqual
    GreaterEqual = MoreOrEqual : GreaterEquals = MoreOrEqual : GreaterOrEqual = MoreOrEqual
    GreaterOrEquals = MoreOrEqual : GreaterOrEqualThan = MoreOrEqual : GreaterEqualThan = MoreOrEqual
    GreaterEqualsThan = MoreOrEqual : GreaterThanEqual = MoreOrEqual : GreaterThanOrEqual = MoreOrEqual
    GreaterThanOrEqualTo = MoreOrEqual : GreaterThatOrEqual = MoreOrEqual : GreatEqualThan = MoreOrEqual
    GreatherEqual = MoreOrEqual : GreatherOrEqualsThan = MoreOrEqual : GreatherThanOrEqual = MoreOrEqual
    GREATER_THAN_OR_EQUAL_TO = MoreOrEqual : EqualOrGreater = MoreOrEqual : EqualsOrBigger = MoreOrEqual
    BiggerOrEqual = MoreOrEqual : EqualOrMajorThan = MoreOrEqual : MajorEqual = MoreOrEqual
    MajorOrEqualThan = MoreOrEqual : MayorIgual = MoreOrEqual : MayorOIgual = MoreOrEqual
    IsMayorIgual = MoreOrEqual : eIsGreaterOrEqualThan = MoreOrEqual : CreateGratherEq = MoreOrEqual
    GreaterEqualThanDateOf = MoreOrEqual : DesdeInc = MoreOrEqual : FromDC = MoreOrEqual
    ''' <summary>
    ''' Max takes MoreOrEqual's value 5, one above the 4 that Min holds.
    ''' </summary>
    FromDD = MoreOrEqual : Max = MoreOrEqual
    Different = Diferent : NotEqual = Diferent : NotEquals = Diferent : NotEqualTo = Diferent
    ''' <summary>
    ''' NotLike and NotInC hold Diferent's value 6, not values of their own, so they compare equal
    ''' to NotEqual and Distinct.
    ''' </summary>
    Distinct = Diferent : NotLike = Diferent : NotInC = Diferent : NotStartOfExcludeListOfAnds = Diferent
    ''' <summary>
    ''' IsNull, IsNotNull and IsNotNothing all take the value 7 of IS, so the value alone does not
    ''' show which of these names a caller used.
    ''' </summary>
    xIS = [IS] : Es = [IS] : Are = [IS] : IsNull = [IS] : IsNotNull = [IS] : IsNotNothing = [IS]
    CollectionAnds = [IS]
    ''' <summary>
    ''' IsOneOf is the only alias of IN and holds 8.
    ''' </summary>
    IsOneOf = [IN]
    Starts = StartsWith : StartWith = StartsWith : Start = StartsWith : StartBy = StartsWith
    BeginWith = StartsWith : eBeginWith = StartsWith : Begins = StartsWith : BeginsWith = StartsWith
    EmpiezaPor = StartsWith
End Enum
End Namespace
