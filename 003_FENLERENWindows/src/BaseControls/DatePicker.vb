' A date picker with no behaviour of its own beyond the library control it inherits.
Namespace BaseControls
    Public Class DatePicker
        Inherits Pribeza.WinForms.DatePicker
    End Class
End Namespace
