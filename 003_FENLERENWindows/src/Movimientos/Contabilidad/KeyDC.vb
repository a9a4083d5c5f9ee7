' Key of the dictionary that groups operations in FrmMod349. As a structure, two keys are equal
' when their key, type, party type, number, country and rectification year all match, so rows with
' the same values fall into one entry.
Imports FENLEREN.Data.Movimientos.Contabilidad

Namespace Movimientos.Contabilidad
    Partial Class FrmMod349
        Partial Private Structure KeyDC
            ''' <summary>
            ''' Stores each argument in its matching member.
            ''' </summary>
            Public Sub New(ByVal lClave As ClaveOperacionMod349, ByVal lTipo As TipoRecMod349, ByVal lTipoTercero As TipoMod349, ByVal lNumero As String, ByVal lcodPais As String, ByVal lEjRect As Integer?, ByVal lPeriodoRect As Periodos349?)
                Me.Clave = lClave
                Me.Tipo = lTipo
                Me.TipoTercero = lTipoTercero
                Me.Numero = lNumero
                Me.CodPais = lcodPais
                Me.EjRect = lEjRect
                Me.PeriodoRect = lPeriodoRect
            End Sub
            Public Property Clave As ClaveOperacionMod349
            Public Property Tipo As TipoRecMod349
            Public Property TipoTercero As TipoMod349
            Public Property Numero As String
            Public Property CodPais As String
            Public Property EjRect As Integer?
        End Structure

    End Class
End Namespace
