Namespace WinForms
    ''' <summary>
    ''' The values have gaps: 4 and 6 are unused, ArgumentException is 5 and DateError is 7.
    ''' </summary>
    Public Enum ValidationFailsReason
        ''' <summary>
        ''' None is 0, the default of an unassigned field or variable of this type, so a reason that
        ''' is never set reads as None.
        ''' </summary>
        None = 0
        IsRequired
        RelatedFieldNotFound
        ''' <summary>
        ''' TimeError gets 3 by counting on from RelatedFieldNotFound at 2, and no alias below takes
        ''' its value.
        ''' </summary>
        TimeError
        ''' <summary>
        ''' Casting 4 or 6 to this type gives a value with no name: Enum.IsDefined returns False for
        ''' it and ToString gives just the digits.
        ''' </summary>
        ArgumentException = 5
        ''' <summary>
        ''' DateError at 7 is the highest value; every member after it aliases IsRequired,
        ''' RelatedFieldNotFound, ArgumentException or DateError, and none aliases None or
        ''' TimeError.
        ''' </summary>
        DateError = 7
        ' Other names the callers test for: an empty required value (IsRequired), a code with no
        ' related record (RelatedFieldNotFound), a value the control does not accept
        ' (ArgumentException) or a date out of range (DateError).
        Empty = IsRequired : IsEmpty = IsRequired : IsRequiredButEmpty = IsRequired : EmptyValue = IsRequired : RequiredField = IsRequired
        IsNull = IsRequired : IsNullIgnoreWhiteSpaces = IsRequired : RequiredEmpty = IsRequired : NoPresencia = IsRequired : EmptyField = IsRequired
        NonFilledRequiredField = IsRequired : IsNullOrEmpty = IsRequired : EmptyValueNotAllowed = IsRequired : EmptyMandatory = IsRequired : Required = IsRequired
        NullOrEmpty = IsRequired : IsEmpttyOrZero = IsRequired : CannotBeEmpty = IsRequired : NullRestriction = IsRequired : RequieredField = IsRequired
        NullValueNotAllowed = IsRequired : Null = IsRequired : Blank = IsRequired : MissingMandatoryField = IsRequired : ValueRequired = IsRequired
        NullOrEmptyString = IsRequired : RequiredFieldFail = IsRequired : ReqFail = IsRequired : RequiredButBlank = IsRequired : MandatoryFail = IsRequired
        RequiredVoid = IsRequired : RequiredFieldEmpty = IsRequired : NullValue = IsRequired : BlankMandatory = IsRequired : MandatoryField = IsRequired
        NullReferenceForbidden = IsRequired : IsNothing = IsRequired : RequiredFieldIsEmpty = IsRequired : RequiredControl = IsRequired : Mandatory = IsRequired
        ''' <summary>
        ''' NullReferenceException here is a member of this enum holding 1, not the exception type;
        ''' RelationError, last on the line, holds 2.
        ''' </summary>
        NullNotAllowed = IsRequired : RequiredFieldNull = IsRequired : EmptyRequeridField = IsRequired : NullReferenceException = IsRequired : RelationError = RelatedFieldNotFound
        DataNotFoundOnDataBase = RelatedFieldNotFound : NotExists = RelatedFieldNotFound : IsNotFound = RelatedFieldNotFound : NotFound = RelatedFieldNotFound : RegisterNotExists = RelatedFieldNotFound
        NotRelatedRecord = RelatedFieldNotFound : RowNotFound = RelatedFieldNotFound : DoNotExists = RelatedFieldNotFound : NotExistingRecord = RelatedFieldNotFound : InvalidId = RelatedFieldNotFound
        NotInlist = RelatedFieldNotFound : ReadFails = RelatedFieldNotFound : KeyNotFound = RelatedFieldNotFound : ForeignKeyRestriction = RelatedFieldNotFound : RelatedDataNotFound = RelatedFieldNotFound
        Not_Exists = RelatedFieldNotFound : NotExist = RelatedFieldNotFound : CodeNotFound = RelatedFieldNotFound : FkNotFound = RelatedFieldNotFound : ParentForeignKeyNotFound = RelatedFieldNotFound
        NonExistentValue = RelatedFieldNotFound : NotMatchRelation = RelatedFieldNotFound : ForeignKey = RelatedFieldNotFound : RelationFail = RelatedFieldNotFound : ReferenceDoesntExist = RelatedFieldNotFound
        BadCode = RelatedFieldNotFound : RelationFailed = RelatedFieldNotFound : ForeignKeyNotFound = RelatedFieldNotFound : NoData = RelatedFieldNotFound : Custom1 = RelatedFieldNotFound
        ''' <summary>
        ''' Custom1, Advice, AutoNumber, ChangesNotAllowed and Invalid all hold 2, the value of
        ''' RelatedFieldNotFound, so they compare equal to it.
        ''' </summary>
        Advice = RelatedFieldNotFound : AutoNumber = RelatedFieldNotFound : ChangesNotAllowed = RelatedFieldNotFound : Invalid = RelatedFieldNotFound : ValueNotValid = RelatedFieldNotFound
        ''' <summary>
        ''' InvalidData holds 2 but DataError holds 1, so these two names do not share a value.
        ''' </summary>
        InvalidValue = RelatedFieldNotFound : InvalidValueRequested = RelatedFieldNotFound : InvalidData = RelatedFieldNotFound : NotValid = RelatedFieldNotFound : DataError = IsRequired
        ''' <summary>
        ''' InvalidContent holds 1 while WrongValue holds 2; NonNumericChars holds 5 as
        ''' ArgumentException, and InvalidDate holds 7.
        ''' </summary>
        ValueOutOfBounds = RelatedFieldNotFound : InvalidContent = IsRequired : WrongValue = RelatedFieldNotFound : NonNumericChars = ArgumentException : InvalidDate = DateError
        ''' <summary>
        ''' MinValue holds 7, the value of DateError, and is the highest value of the type, not the
        ''' smallest.
        ''' </summary>
        MinValue = DateError
    End Enum
End Namespace
