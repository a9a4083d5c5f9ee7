Imports System.Globalization

Namespace WinForms
    Friend Module GlobalProperties
        Private ReadOnly CustomColorAtivated As Boolean = False
        ''' <summary>
        ''' These are read once when the module starts; a later change to the thread culture does
        ''' not update them.
        ''' </summary>
        Friend DecimalChar As String = NumberFormatInfo.CurrentInfo.NumberDecimalSeparator
        Friend NegativeChar As String = NumberFormatInfo.CurrentInfo.NegativeSign

        ''' <summary>
        ''' Calls the non-public NotifyValidating through reflection; if no such method exists,
        ''' nothing happens and no error is raised.
        ''' </summary>
        Friend Sub ValidateControl(Control As Control)
            Dim Method = GetType(Control).GetMethod("NotifyValidating",
                                                    Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
            If Method IsNot Nothing Then
                Method.Invoke(Control, Nothing)
            End If
        End Sub

        Friend Sub MoveFocus(Ctl As Control, Forward As Boolean, Optional Nested As Boolean = True)
            'Moving the focus to the nex or the previous possible control.
            Dim frm As Form = Ctl.FindForm

            If frm Is Nothing Then
                Exit Sub
            End If

            'Moving the focus either Forwards or Backwards, depending on the key pressed
            If Forward Then
                ' SelectNextControl returns False when no further tab stop exists, and that is the
                ' signal to finish the form.
                If Not frm.SelectNextControl(Ctl, True, True, Nested, False) Then
                    'There are no more controls we can select to send the focus. We are on the last enabled one.
                    'If we are on a DataForm, we save the contents and reload the task
                    'In case we are on a wizard, just go to the next page

                    If FindType(frm, GetType(DataForm)) Then
                        Dim DForm As DataForm = DirectCast(frm, DataForm)

                        ' The form is closed or cleared only when Save succeeds; a failed Save
                        ' leaves focus on this control.
                        If DForm.Save() Then
                            If DForm.SaveIDOn IsNot Nothing Then
                                frm.Close()
                            ElseIf DForm.ClearOnSave Then
                                DForm.ClearForm()
                            End If
                        End If
                    ElseIf FindType(frm, GetType(WizardPage)) Then
                        DirectCast(frm, WizardPage).Wizard.MoveNextPage()
                    End If
                End If
            Else
                ' Validation is turned off so an invalid value cannot hold focus when moving
                ' backwards. It is then set to EnablePreventFocusChange, not back to the form's
                ' earlier setting.
                frm.AutoValidate = AutoValidate.Disable
                Dim Moved As Boolean = frm.SelectNextControl(Ctl, False, True, Nested, False)
                frm.AutoValidate = AutoValidate.EnablePreventFocusChange
                If Not Moved Then
                    'There are no more controls to send the focus backwards
                    'If we are on a wizard, then we move to the previous page
                    'If we are on a datadialog, we close it
                    If FindType(frm, GetType(WizardPage)) Then
                        DirectCast(frm, WizardPage).Wizard.MovePreviousPage()
                    Else
                        ' Turned off again so validating the focused control cannot block the
                        ' close.
                        frm.AutoValidate = AutoValidate.Disable
                        frm.Close()
                    End If
                End If
            End If
        End Sub

        ''' <summary>
        ''' Counts exact, case-sensitive matches. Throws if Cadena is Nothing.
        ''' </summary>
        Friend Function CountChars(Cadena As String, C As Char) As Integer
            Dim i = 0

            For Each ch In Cadena
                If ch.Equals(C) Then
                    i += 1
                End If
            Next

            Return i
        End Function
    End Module
End Namespace
