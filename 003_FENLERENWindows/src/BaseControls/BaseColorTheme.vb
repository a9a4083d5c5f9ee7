' Holds the application's shared appearance settings for grid titles, labels, text boxes and grid
' rows, and tells listeners when a writable setting changes. Each writable property keeps its
' value in a private field. Its setter raises PropertyChanged with the property's own name only
' when the new value differs from the stored one, so handlers that switch on the name react once
' per real change. The read-only colours are not stored here: each get reads the current user's
' preferences, so they raise no change event and reflect the preferences at the moment they are
' read.
Imports System.ComponentModel
Imports Pribeza.WinForms.DGVCellStyle
Imports FENLEREN.Data.GlobalCompoments

Namespace BaseControls
    Public Class BaseColorTheme
        Implements INotifyPropertyChanged
        ''' <summary>
        ''' Raised only from setters, with the property name passed as a literal string. Subscribers
        ''' match on those strings, so renaming a property without changing its literal leaves their
        ''' cases unmatched.
        ''' </summary>
        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Grid title defaults. DgvTitleFont is a new bold font derived from the default control
        ''' font, not the shared default font itself.
        ''' </summary>
        Private _DgvTitleBackColor As Color = Color.LightGreen
        Private _DgvTitleForeColor As Color = Color.Navy
        Private _DgvTitleBorderStyle As BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Private _DgvTitleTextAlign As ContentAlignment = ContentAlignment.MiddleCenter
        Private _DgvTitleFont As Font = New Font(Control.DefaultFont, FontStyle.Bold)

        ''' <summary>
        ''' Label defaults are the standard control colours and font, so a themed label looks like a
        ''' plain one until these are changed.
        ''' </summary>
        Private _LabelBackColor As Color = Control.DefaultBackColor
        Private _LabelForeColor As Color = Control.DefaultForeColor
        Private _LabelBorderStyle As BorderStyle = System.Windows.Forms.BorderStyle.None
        Private _LabelTextAlign As ContentAlignment = ContentAlignment.MiddleLeft
        Private _LabelFont As Font = Control.DefaultFont

        ''' <summary>
        ''' TextBoxFont starts as the shared default control font object, the same one LabelFont
        ''' starts with.
        ''' </summary>
        Private _TextBoxForeColor As Color = Control.DefaultForeColor
        Private _TextBoxFont As Font = Control.DefaultFont


        ''' <summary>
        ''' BorderStyles comes from the imported cell-style namespace, not from Windows Forms. By
        ''' default the row being edited has a border on the bottom only.
        ''' </summary>
        Private _EditingRowBorderStyle As BorderStyles = BorderStyles.Bottom

        Public Overridable Property DgvTitleBackColor As Color
            Get
                Return _DgvTitleBackColor
            End Get
            Set(ByVal value As Color)
                ' Color.Equals compares the colour's name and kind as well as its ARGB value. So
                ' assigning Color.FromArgb(255, 144, 238, 144) over Color.LightGreen counts as a
                ' change and raises the event, although the visible colour is the same.
                If Not value.Equals(_DgvTitleBackColor) Then
                    _DgvTitleBackColor = value
                    RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs("DgvTitleBackColor"))
                End If
            End Set
        End Property

        Public Overridable Property DgvTitleForeColor As Color
            Get
                Return _DgvTitleForeColor
            End Get
            Set(ByVal value As Color)
                If Not value.Equals(_DgvTitleForeColor) Then
                    _DgvTitleForeColor = value
                    RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs("DgvTitleForeColor"))
                End If
            End Set
        End Property

        Public Property DgvTitleBorderStyle As BorderStyle
            Get
                Return _DgvTitleBorderStyle
            End Get
            Set(ByVal value As BorderStyle)
                ' Enum values compare by value, so assigning the current border style again raises
                ' nothing.
                If Not value.Equals(_DgvTitleBorderStyle) Then
                    _DgvTitleBorderStyle = value
                    RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs("DgvTitleBorderStyle"))
                End If
            End Set
        End Property

        Public Property DgvTitleTextAlign As ContentAlignment
            Get
                Return _DgvTitleTextAlign
            End Get
            Set(ByVal value As ContentAlignment)
                If Not value.Equals(_DgvTitleTextAlign) Then
                    _DgvTitleTextAlign = value
                    RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs("DgvTitleTextAlign"))
                End If
            End Set
        End Property

        Public Property DgvTitleFont As Font
            Get
                Return _DgvTitleFont
            End Get
            Set(ByVal value As Font)
                ' The value must not be Nothing: Equals is called on it, so assigning Nothing
                ' throws NullReferenceException before anything is stored. Font equality compares
                ' attributes such as family, size and style, so a separately built but identical
                ' font raises no event.
                If Not value.Equals(_DgvTitleFont) Then
                    _DgvTitleFont = value
                    RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs("DgvTitleFont"))
                End If
            End Set
        End Property

        Public Overridable Property LabelBackColor As Color
            Get
                Return _LabelBackColor
            End Get
            Set(value As Color)
                If Not value.Equals(_LabelBackColor) Then
                    _LabelBackColor = value
                    RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs("LabelBackColor"))
                End If
            End Set
        End Property

        Public Overridable Property LabelForeColor As Color
            Get
                Return _LabelForeColor
            End Get
            Set(value As Color)
                If Not value.Equals(_LabelForeColor) Then
                    _LabelForeColor = value
                    RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs("LabelForeColor"))
                End If
            End Set
        End Property

        Public Property LabelBorderStyle As BorderStyle
            Get
                Return _LabelBorderStyle
            End Get
            Set(ByVal value As BorderStyle)
                If Not value.Equals(_LabelBorderStyle) Then
                    _LabelBorderStyle = value
                    RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs("LabelBorderStyle"))
                End If
            End Set
        End Property

        Public Property LabelTextAlign As ContentAlignment
            Get
                Return _LabelTextAlign
            End Get
            Set(ByVal value As ContentAlignment)
                If Not value.Equals(_LabelTextAlign) Then
                    _LabelTextAlign = value
                    RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs("LabelTextAlign"))
                End If
            End Set
        End Property

        Public Property LabelFont As Font
            Get
                Return _LabelFont
            End Get
            Set(ByVal value As Font)
                ' As with DgvTitleFont, Nothing throws here because Equals is called on the
                ' incoming value.
                If Not value.Equals(_LabelFont) Then
                    _LabelFont = value
                    RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs("LabelFont"))
                End If
            End Set
        End Property

        ''' <summary>
        ''' Read from the user's preferences on every get. With no setter it never raises
        ''' PropertyChanged, so a control sees a changed preference only when it reads this property
        ''' again.
        ''' </summary>
        Public Overridable ReadOnly Property TextBoxBackColor As Color
            Get
                Return Preferences.CurrentUser.TextBoxBackColor
            End Get
        End Property

        Public Overridable Property TextBoxForeColor As Color
            Get
                Return _TextBoxForeColor
            End Get
            Set(value As Color)
                If Not value.Equals(_TextBoxForeColor) Then
                    _TextBoxForeColor = value
                    RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs("TextBoxForeColor"))
                End If
            End Set
        End Property

        Public Overridable ReadOnly Property FocusedBackColor As Color
            Get
                ' In design mode a fixed colour is returned instead of the user's preference. At
                ' run time the preference is read on each get.
                If LicenseManager.UsageMode = LicenseUsageMode.Designtime Then
                    Return Color.Azure
                Else
                    Return Preferences.CurrentUser.EditTextBackColor
                End If
            End Get
        End Property

        Public Overridable ReadOnly Property ReadOnlyBackColor As Color
            Get
                ' Same design-mode rule as FocusedBackColor, with its own fixed colour.
                If LicenseManager.UsageMode = LicenseUsageMode.Designtime Then
                    Return Color.Khaki
                Else
                    Return Preferences.CurrentUser.ReadOnlyBackColor
                End If
            End Get
        End Property

        Public Property TextBoxFont As Font
            Get
                Return _TextBoxFont
            End Get
            Set(value As Font)
                ' Nothing throws here for the same reason as the other font setters.
                If Not value.Equals(_TextBoxFont) Then
                    _TextBoxFont = value
                    RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs("TextBoxFont"))
                End If
            End Set
        End Property

        ''' <summary>
        ''' The preference's odd-row colour feeds the alternate row, and below, its even-row colour
        ''' feeds the regular row.
        ''' </summary>
        Public Overridable ReadOnly Property AlternateRowBackColor As Color
            Get
                Return Preferences.CurrentUser.OddRowBackColor
            End Get
        End Property

        Public Overridable ReadOnly Property RegularRowBackColor As Color
            Get
                Return Preferences.CurrentUser.EvenRowBackColor
            End Get
        End Property

        ''' <summary>
        ''' Comes from preferences like the other row colours, so it raises no change event.
        ''' </summary>
        Public Overridable ReadOnly Property EditingRowBackColor As Color
            Get
                Return Preferences.CurrentUser.EditRowBackColor
            End Get
        End Property

        Public Overridable Property EditingRowBorderStyle As BorderStyles
            Get
                Return _EditingRowBorderStyle
            End Get
            Set(ByVal value As BorderStyles)
                ' The only row setting that is stored here and raises a change event.
                If Not value.Equals(_EditingRowBorderStyle) Then
                    _EditingRowBorderStyle = value
                    RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs("EditingRowBorderStyle"))
                End If
            End Set
        End Property

    End Class
End Namespace
