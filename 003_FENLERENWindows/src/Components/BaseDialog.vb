' A dialog base class that enforces per-field permissions at run time. The constructor first
' checks access for the concrete dialog type. OnLoad then reads the permission entries for that
' type and applies each one by reflection: a property of the dialog is looked up by name, and one
' boolean property on the object it returns is set. Entries for ReadOnly also adjust TabStop.
' Entries for Visible remove hidden tab pages and hand the object to CheckVisibility, which
' collapses emptied TableLayoutPanel rows and columns.
Imports System.ComponentModel
Imports FENLEREN.Data

Namespace Components
Public Class BaseDialog

    Sub New()
        ' Llamada necesaria para el diseñador.
        InitializeComponent()
        ' LicenseManager.UsageMode separates designer hosting from real execution, so the access
        ' check runs only when the dialog actually executes.
        If LicenseManager.UsageMode = LicenseUsageMode.Runtime Then
            FENLEREN.Windows.Tools.Tools.VerifyDenied(Me.GetType)
        End If
    End Sub

    Protected Overrides Sub OnLoad(e As EventArgs)
        MyBase.OnLoad(e)

        If Not DesignMode Then
            ' In each entry, Campo names an instance property of this dialog, Propiedad names a
            ' property on the object it returns, and ValorAplicable is converted with CBool before
            ' it is assigned.
            For Each item In GlobalCompoments.Preferences.Permisos.GetPermissionList(Me.GetType.FullName)
                Dim Prop = Me.GetType.GetProperty(item.Campo, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.NonPublic)
                Dim CTR = Prop.GetValue(Me)
                Dim PrpCtr = Prop.PropertyType.GetProperty(item.Propiedad, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.NonPublic)
                PrpCtr.SetValue(CTR, CBool(item.ValorAplicable))

                Select Case item.Propiedad
                    Case "ReadOnly"
                        ' A read-only target gets the opposite TabStop value, so Tab skips it; a
                        ' type without TabStop keeps only the ReadOnly change.
                        PrpCtr = Prop.PropertyType.GetProperty("TabStop", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.NonPublic)
                        If PrpCtr Is Nothing Then Continue For
                        PrpCtr.SetValue(CTR, Not CBool(item.ValorAplicable))
                        Continue For
                    Case "Visible"
                        CheckVisibility(CTR)
                        ' Setting TabPage.Visible does not hide the tab header, so a page set
                        ' hidden is removed from its parent TabControl.
                        If GetType(TabPage).IsAssignableFrom(CTR.GetType) AndAlso Not CBool(item.ValorAplicable) Then
                            CType(CTR.Parent, TabControl).TabPages.Remove(CTR)
                        End If
                        Continue For
                End Select
            Next
        End If
    End Sub

    Private Sub CheckVisibility(ByVal CTR As Object)
        ' Only a Control whose parent is a TableLayoutPanel is handled; any other object is left
        ' unchanged.
        If GetType(Control).IsAssignableFrom(CTR.GetType) AndAlso GetType(TableLayoutPanel).IsAssignableFrom(CTR.Parent.GetType) Then
            Dim TLP As TableLayoutPanel = CTR.Parent
            Dim Pos = TLP.GetPositionFromControl(CTR)
            Dim ColumnHasVisible As Boolean = False
            Dim RowHasVisible As Boolean = False
            ' The control's column is scanned across all rows; the row is scanned across all
            ' columns below, each stopping at the first visible control.
            For R = 0 To TLP.RowCount - 1
                Dim C = TLP.GetControlFromPosition(Pos.Column, R)
                If Not C Is Nothing AndAlso C.Visible Then RowHasVisible = True : Exit For
            Next
            For Co = 0 To TLP.ColumnCount - 1
                Dim R = TLP.GetControlFromPosition(Co, Pos.Row)
                If Not R Is Nothing AndAlso R.Visible Then ColumnHasVisible = True : Exit For
            Next

            ' An empty row or column is collapsed with an absolute size of 0. For a hidden control
            ' alone in row 2, RowStyles(2) gets height 0 and the other rows keep their styles.
            If Not ColumnHasVisible Then
                TLP.RowStyles(Pos.Row).SizeType = SizeType.Absolute : TLP.RowStyles(Pos.Row).Height = 0
            End If
            If Not RowHasVisible Then
                TLP.ColumnStyles(Pos.Column).SizeType = SizeType.Absolute : TLP.ColumnStyles(Pos.Column).Width = 0
            End If

            ' If any child is still visible the panel stays. Otherwise the panel is hidden and
            ' checked against its own parent, so nested empty panels collapse upward.
            For Each C In TLP.Controls
                If DirectCast(C, Control).Visible = True Then
                    Exit Sub
                End If
            Next
            TLP.Visible = False
            CheckVisibility(TLP)
        End If
    End Sub

End Class
End Namespace
