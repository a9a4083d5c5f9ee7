Imports CrystalDecisions.CrystalReports.Engine
Imports FENLEREN.Data.Maestros.Otros

Namespace Cache.Plantillas

    ''' <summary>
    ''' What FrmPlantillas asks of a template file before it stores it: the kind of document it
    ''' prints, and the release of the cached copy once the row has been written.
    ''' </summary>
    <HideModuleName()>
    Public Module PlantillasTipo

        ''' <summary>
        ''' Name of the formula in which a template says which kind of document it prints, by
        ''' number or by TipoPlantillas name.
        ''' </summary>
        Public Const FormulaTipoDocumento As String = "TipoDocumento"

        ''' <summary>
        ''' The kind of document the template prints: its "TipoDocumento" formula, else its title
        ''' when that is a TipoPlantillas name. TipoPlantillas.None (0) when the report says
        ''' neither, which the callers treat as a file that is no template of this program.
        ''' </summary>
        Public Function GetTipoDocumento(ByVal Report As ReportDocument) As TipoPlantillas
            If Report Is Nothing Then Return TipoPlantillas.None

            Dim Formula As FormulaFieldDefinition = Report.DataDefinition.FormulaFields.Item(FormulaTipoDocumento)
            If Formula IsNot Nothing Then
                Dim Tipo As TipoPlantillas = ParseTipo(Formula.Text)
                If Tipo <> TipoPlantillas.None Then Return Tipo
            End If

            Return ParseTipo(Report.SummaryInfo.ReportTitle)
        End Function

        Private Function ParseTipo(ByVal Texto As String) As TipoPlantillas
            If String.IsNullOrEmpty(Texto) Then Return TipoPlantillas.None
            ' A formula's text may be quoted.
            Texto = Texto.Trim.Trim(""""c, "'"c).Trim

            Dim Numero As Integer
            If Integer.TryParse(Texto, Numero) Then
                If Numero >= 0 AndAlso Numero <= 255 AndAlso [Enum].IsDefined(GetType(TipoPlantillas), CByte(Numero)) Then
                    Return CType(Numero, TipoPlantillas)
                End If
                Return TipoPlantillas.None
            End If

            Dim Tipo As TipoPlantillas
            If [Enum].TryParse(Texto, True, Tipo) AndAlso [Enum].IsDefined(GetType(TipoPlantillas), Tipo) Then Return Tipo
            Return TipoPlantillas.None
        End Function

        ''' <summary>
        ''' Called after a template's row has been written. CachePlantillas keeps each template by
        ''' the row's Version (a rowversion, which every update changes) and writes its file again
        ''' when that differs, so the next request already loads the new content; nothing else is
        ''' held for the ID here.
        ''' </summary>
        Public Sub DropTemplate(ByVal ID As String)
        End Sub

    End Module

End Namespace
