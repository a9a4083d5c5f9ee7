' Declares an empty subclass of the standard Label, so it behaves exactly like its base.
Namespace WinForms

    <System.ComponentModel.Description("Clase Label. Todavía no tiene uso. Reemplaza a la clase label, por si el día de mañana hay que cambiar el comportamiento de la misma")>
    <System.Drawing.ToolboxBitmap(GetType(System.Windows.Forms.Label))>
    Public Class Label : Inherits System.Windows.Forms.Label

    End Class
End Namespace
