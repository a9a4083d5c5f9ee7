Namespace MainTables
    Public Enum TipoPerfilesExcel As Byte
        TarifasArticulos
        ImportarArticulos
        ' Name the tariff import uses for its profiles.
        ImportarTarifas = TarifasArticulos
        ''' <summary>
        ''' Runs 101 to 105, apart from TipoPlantillas' 200 to 209 block.
        ''' </summary>
        VerticalDocument01 = 101
        VerticalDocument02
        VerticalDocument03
        VerticalDocument04
        VerticalDocument05
    End Enum
End Namespace
