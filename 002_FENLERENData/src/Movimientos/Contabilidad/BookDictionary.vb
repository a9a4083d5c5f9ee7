' Collects accounting amounts under keys made of account, comment, cost centre, side and sort
' priority, then writes them as the lines of one journal entry. Callers add amounts to the
' dictionary. ProcessEntries drops zero amounts and can move negative amounts to the other side.
' It then adds the side totals to the header row and saves it, and appends one detail row per
' remaining key. BookEntryComparer sets the order in which those lines are numbered.
Namespace Movimientos.Contabilidad

    ''' <summary>
    ''' Each distinct combination of the five values keeps its own amount, so the same account on
    ''' Debe and on Haber gives two separate entries.
    ''' </summary>
    Public Structure BookEntryKey

        Public Sub New(Cuenta As String, Comentario As String, CCoste As String, Tipo As DebeHaber, SortPriority As Integer)
            _Cuenta = Cuenta
            _Comentario = Comentario
            _CCoste = CCoste
            _SortPriority = SortPriority
            _Tipo = Tipo
        End Sub

        Private _Cuenta As String

        Public ReadOnly Property Cuenta As String
            Get
                Return Me._Cuenta
            End Get
        End Property

        Private _Comentario As String

        Public ReadOnly Property Comentario As String
            Get
                Return Me._Comentario
            End Get
        End Property

        Private _CCoste As String

        Public ReadOnly Property CCoste As String
            Get
                Return Me._CCoste
            End Get
        End Property

        Private _Tipo As DebeHaber

        Public ReadOnly Property Tipo As DebeHaber
            Get
                Return Me._Tipo
            End Get
        End Property

        Private _SortPriority As Integer

        Public ReadOnly Property SortPriority As Integer
            Get
                Return Me._SortPriority
            End Get
        End Property

    End Structure

    ''' <summary>
    ''' SortPriority is compared first, so a lower priority places its lines before all others
    ''' whatever their accounts. Ties are broken by account, cost centre, comment and finally side.
    ''' </summary>
    Public Class BookEntryComparer
        Implements IComparer(Of BookEntryKey)

        Public Function Compare(x As BookEntryKey, y As BookEntryKey) As Integer Implements IComparer(Of BookEntryKey).Compare
            If x.SortPriority < y.SortPriority Then Return -1
            If x.SortPriority > y.SortPriority Then Return 1
            If x.Cuenta < y.Cuenta Then Return -1
            If x.Cuenta > y.Cuenta Then Return 1
            If x.CCoste < y.CCoste Then Return -1
            If x.CCoste > y.CCoste Then Return 1
            If x.Comentario < y.Comentario Then Return -1
            If x.Comentario > y.Comentario Then Return 1
            Return x.Tipo.CompareTo(y.Tipo)
        End Function

    End Class

    Public Class BookDictionary
        Inherits SortedDictionary(Of BookEntryKey, Decimal)

        Sub New()
            MyBase.New(New BookEntryComparer)
        End Sub

        ''' <summary>
        ''' Returns False at the first header or line update that fails and writes nothing more;
        ''' rows already written stay in TRS for the caller to settle.
        ''' </summary>
        Public Function ProcessEntries(TRS As SqlClient.SqlTransaction, TAsientos As Asientos,
                                       TLineas As DetalleAsientos) As Boolean


            Dim Keys(Me.Keys.Count - 1) As BookEntryKey
            Dim TotalDebe As Decimal = Decimal.Zero
            Dim TotalHaber As Decimal = Decimal.Zero

            ' The loop removes and adds keys, so it walks a snapshot of the keys instead of the
            ' live collection. Keys added during the loop are not visited.
            Me.Keys.CopyTo(Keys, 0)

            For Each Clave As BookEntryKey In Keys
                If Me(Clave) = 0 Then
                    Me.Remove(Clave)
                Else

                    Dim Importe As Decimal = Me(Clave)

                    'Si hay negativos corrige el sentido cambiando el apunte
                    If Me(Clave) < 0 AndAlso Not GlobalCompoments.Preferences.CurrentEmpresa.ApuntesNegativos Then

                        ' Example: Debe -50 on account A with no Haber key for A creates Haber 0.
                        ' Subtracting -50 gives Haber 50, the Debe key is removed, and 50 is added
                        ' to TotalHaber.
                        Dim NewTipo As DebeHaber = If(Clave.Tipo = DebeHaber.Debe, DebeHaber.Haber, DebeHaber.Debe)
                        Dim NewClave As New BookEntryKey(Clave.Cuenta, Clave.Comentario, Clave.CCoste, NewTipo, Clave.SortPriority)
                        ' A key that is still ahead in Keys is counted when the loop reaches it.
                        Dim Pendiente As Boolean = Me.ContainsKey(NewClave) AndAlso Me.Comparer.Compare(NewClave, Clave) > 0

                        If Not Me.ContainsKey(NewClave) Then
                            Me(NewClave) = 0
                        End If

                        Me(NewClave) -= Me(Clave)
                        Me.Remove(Clave)
                        Clave = NewClave
                        ' If the opposite key comes later, its full amount, including what was
                        ' just moved, is counted when the loop reaches it, so nothing is counted
                        ' here. If it existed earlier, only the moved part is added now.
                        Importe = If(Pendiente, Decimal.Zero, -Importe)

                    End If
                    If Clave.Tipo = DebeHaber.Debe Then
                        TotalDebe += Importe
                    Else
                        TotalHaber += Importe
                    End If
                End If
            Next

            ' The totals are added to the header's existing amounts rather than replacing them, so
            ' lines already on the entry keep counting.
            TAsientos.Debe += TotalDebe
            TAsientos.Haber += TotalHaber

            If Not TAsientos.Update(TRS) Then Return False

            Dim LastSort As Object = GlobalCompoments.Preferences.CurrentConection _
                .ExecuteScalar(String.Format("SELECT MAX(SortIndex) FROM {0}.DetalleAsientos WHERE Asiento = @Asiento",
                                             GlobalCompoments.Preferences.CurrentSchema), TRS,
                               New SqlClient.SqlParameter("@Asiento", TAsientos.ID))

            ' MAX is NULL when the entry has no lines yet, so numbering starts at 1. Otherwise new
            ' lines follow the existing ones in key order: a maximum of 4 gives 5, 6 and so on.
            If IsDBNull(LastSort) OrElse LastSort Is Nothing Then LastSort = 0

            For Each Clave As BookEntryKey In Me.Keys

                ' Each key starts from a cleared row, so only the side named by the key receives
                ' an amount.
                TLineas.Clear()
                TLineas.Tipo = TAsientos.Tipo
                TLineas.Fecha = TAsientos.FechaValor

                LastSort += 1

                TLineas.Ejercicio = TAsientos.Ejercicio
                TLineas.Asiento = TAsientos.ID

                TLineas.SortIndex = LastSort
                TLineas.Cuenta = Clave.Cuenta
                TLineas.Comentario = Clave.Comentario
                TLineas.CCoste = Clave.CCoste

                If Clave.Tipo = DebeHaber.Debe Then
                    TLineas.Debe = Me(Clave)
                Else
                    TLineas.Haber = Me(Clave)
                End If

                If Not TLineas.Update(TRS) Then Return False

            Next

            Return True
        End Function

    End Class

End Namespace
