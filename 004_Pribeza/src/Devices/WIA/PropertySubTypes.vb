' WIA property subtypes, telling whether a property's valid values form a range, a list or flags.
Namespace Devices.WIA
    Public Enum PropertySubTypes
        UnspecifiedSubType = 0
        RangeSubType = 1
        ListSubType = 2
        FlagSubType = 3
    End Enum
End Namespace
