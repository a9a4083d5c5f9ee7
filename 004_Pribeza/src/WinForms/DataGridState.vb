' Grid state internal to the assembly, Idle 0 or Sizing 1.
Namespace WinForms
    Friend Enum DataGridState
        Idle
        Sizing
    End Enum
End Namespace
