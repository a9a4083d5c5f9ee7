Imports Xunit
Imports Pribeza.Data
Imports Pribeza.WinForms

''' <summary>
''' The grid in Pribeza's own FindWindow (the filter dialog of every report), shown under Xvfb.
''' </summary>
Public Class DgvTests

    <Fact>
    Public Sub FindWindowPideElFiltroRequeridoYLoPasaAlInforme()
        Licencia.Activar()
        Using W As New FindWindow
            W.Report = New ReportDefinition(Nothing, "T")
            Dim Cambios As Integer = 0
            AddHandler W.Report.FilterValueChanged, Sub(s, e) Cambios += 1
            Dim Codigo As New SearchTextField("Código", SearchCondition.Equal, New String() {"T.ID"}) With {.IsRequired = True}
            Dim Importe As New SearchNumericField("Importe", SearchCondition.More, CByte(2), New String() {"T.Importe"})
            W.AddFilter(Codigo, FilterKind.Where)
            W.AddFilter(Importe, FilterKind.Where)
            W.Show()
            Application.DoEvents()

            Dim G As DGV = W.DgvFiltros
            Assert.Equal(2, G.Rows.Count)
            Assert.Equal("Igual", G.Rows(0).Cells(1).Value)
            ' The required filter left empty fails validation and the dialog says so in the cell.
            Assert.False(W.ValidateChildren())
            Assert.Equal("Campo Requerido", G.Rows(0).Cells(2).ErrorText)

            ' Typed into the editor, the value passes, clears the error and reaches the search field.
            G.EditorValue = "12"
            Assert.True(W.ValidateChildren())
            Assert.Equal("", G.Rows(0).Cells(2).ErrorText)
            Assert.True(Cambios > 0)
            W.UpdateFilterValues()
            Assert.Equal("12", Convert.ToString(Codigo.Resultado))
            W.Close()
        End Using
    End Sub

End Class
