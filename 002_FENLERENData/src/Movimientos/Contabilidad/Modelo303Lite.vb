Imports Pribeza.Data

Namespace Movimientos.Contabilidad
  ''' <summary>
  ''' The Modelo303 table seen through its heading fields only, for lookups such as the VAT
  ''' settlement an invoice belongs to. Ejercicio is part of the key, as in Modelo303.
  ''' </summary>
  Public Class Modelo303Lite
    Inherits FENLEREN.Data.Common.DataTable

    Sub New()
      FixedLenght = True
      MaxIdLenght = 4
      Schema = GlobalCompoments.Preferences.CurrentSchema
      TableName = "Modelo303"

      FieldCollection.AddNumeric("Ejercicio").IsKey = True
      FieldCollection.AddDate("Fecha")
      FieldCollection.AddNumeric("Periodo")
      FieldCollection.AddNumeric("TipoDeclaracion")
    End Sub

    <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
    Public Property Ejercicio As Short
      Get
        Return CShort(Item("Ejercicio"))
      End Get
      Set(value As Short)
        Item("Ejercicio") = value
      End Set
    End Property

    Protected Overrides Sub OnSearchBegin(e As SearchEventArgs)
      e.Title = "Localizar modelo de IVA 303"
      e.AddDatePickerFilter("Desde Fecha", SearchCondition.GreaterThanOrEqualTo, "Fecha")
      e.AddDatePickerFilter("Hasta Fecha", SearchCondition.LessThanOrEqualTo, "Fecha")
      ' The list position is the stored Periodo value, 0 to 15, as in Modelo303.
      e.AddColumn("Período", "CASE Periodo WHEN 0 THEN 'Primer Trimestre' WHEN 1 THEN 'Segundo Trimestre'
                                           WHEN 2 THEN 'Tercer Trimestre' WHEN 3 THEN 'Cuarto Trimestre'
                                           WHEN 4 THEN 'Enero' WHEN 5 THEN 'Febrero' WHEN 6 THEN 'Marzo' WHEN 7 THEN 'Abril'
                                           WHEN 8 THEN 'Mayo' WHEN 9 THEN 'Junio' WHEN 10 THEN 'Julio' WHEN 11 THEN 'Agosto'
                                           WHEN 12 THEN 'Septiembre' WHEN 13 THEN 'Octubre' WHEN 14 THEN 'Noviembre'
                                           WHEN 15 THEN 'Diciembre' END")
      e.AddColumn("Fecha")
      MyBase.OnSearchBegin(e)
    End Sub

  End Class
End Namespace
