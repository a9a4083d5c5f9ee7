Namespace WinForms
Partial Class DataForm

  Protected Overrides Sub Dispose(disposing As Boolean)
    If disposing Then
      If DB IsNot Nothing Then
        DB.Dispose()
        DB = Nothing
      End If
    End If
    AutoValidate = System.Windows.Forms.AutoValidate.Disable
    MyBase.Dispose(disposing)
  End Sub

End Class
End Namespace
