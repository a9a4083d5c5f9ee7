Imports System.Reflection
Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Tests begin behind the licence check: only a test's own code sets the activation state, by reflection
''' (../shared/DESIGN.md, "The licence stays in force").
''' </summary>
Friend Module Licencia

    Private ReadOnly Campo As FieldInfo = GetType(Pribeza.Licensing.Licensing).GetField("Activated", BindingFlags.NonPublic Or BindingFlags.Static)

    Friend Sub Activar()
        Campo.SetValue(Nothing, Pribeza.Licensing.Licensing.SecurityResult.LOCAL)
    End Sub

    Friend Sub Desactivar()
        Campo.SetValue(Nothing, Pribeza.Licensing.Licensing.SecurityResult.DENEGATE)
    End Sub

End Module
