' Internal contract for objects that return a ValidationFailsReason from Validate.
Namespace WinForms
    Friend Interface IValidable
        Function Validate() As ValidationFailsReason
    End Interface
End Namespace
