' Extends the library ID text box with theme colours and a quick search popup. Typing is
' debounced: each key press stops a 500 ms timer, and each key release restarts it when the text
' differs from the last searched text, so the search runs once the user pauses. On tick, the host
' form's DB, when it is a DataTable, runs QuickQuery and hands the rows to TimerCallBack, which
' fills the DlgQuickSearch list and shows it under the box. Any text change, or leaving the
' control, hides the popup, and the Down key moves into it.
Imports Pribeza.WinForms
Imports System.ComponentModel
Imports FENLEREN.Windows.CommonDialogs
Imports FENLEREN.Windows.Config
Imports FENLEREN.Data.Common
Imports FENLEREN.Windows.Components
Imports FENLEREN.Data

Namespace BaseControls
Public Class IDTextBox
    Inherits Pribeza.WinForms.IDTextBox
    ''' <summary>
    ''' While True, the colour and font setters below discard their values; the theme sets those
    ''' values through PropertyChanged instead.
    ''' </summary>
    <Description("Indica si se aplica el tema seleccionado por el usuario al control"), Category("Apariencia"), DefaultValue(True)> _
    Public Property ThemeEnabled As Boolean = True

    Public Overrides Property BackColor As Color
        Get
            Return MyBase.BackColor
        End Get
        Set(value As Color)
            If Not ThemeEnabled Then MyBase.BackColor = value
        End Set
    End Property

    Protected Overrides Sub OnGotFocus(e As System.EventArgs)
        MyBase.OnGotFocus(e)
    End Sub
    Protected Overrides Sub OnReadOnlyChanged(e As System.EventArgs)
        MyBase.OnReadOnlyChanged(e)
    End Sub

    Public Overrides Property ForeColor As Color
        Get
            Return MyBase.ForeColor
        End Get
        Set(value As Color)
            If Not ThemeEnabled Then MyBase.ForeColor = value
        End Set
    End Property

    Public Overrides Property FocusedBackColor As Color
        Get
            Return MyBase.FocusedBackColor
        End Get
        Set(value As Color)
            If Not ThemeEnabled Then MyBase.FocusedBackColor = value
        End Set
    End Property
    Public Overrides Property ReadOnlyBackColor As Color
        Get
            Return MyBase.ReadOnlyBackColor
        End Get
        Set(value As Color)
            If Not ThemeEnabled Then MyBase.ReadOnlyBackColor = value
        End Set
    End Property
    Public Overrides Property Font As Font
        Get
            Return MyBase.Font
        End Get
        Set(value As Font)
            If Not ThemeEnabled Then MyBase.Font = value
        End Set
    End Property

    ''' <summary>
    ''' Copies only the theme value named in the notification into the base property, bypassing the
    ''' overridden setters that would reject it.
    ''' </summary>
    Private Sub PropertyChanged(ByVal sender As Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs)
        If ThemeEnabled Then
            Select Case e.PropertyName
                Case "TextBoxBackColor"
                    MyBase.BackColor = ColorTheme.TextBoxBackColor
                Case "TextBoxForeColor"
                    MyBase.ForeColor = ColorTheme.TextBoxForeColor
                Case "FocusedBackColor"
                    MyBase.FocusedBackColor = ColorTheme.FocusedBackColor
                Case "ReadOnlyBackColor"
                    MyBase.ReadOnlyBackColor = ColorTheme.ReadOnlyBackColor
                Case "TextBoxFont"
                    MyBase.Font = ColorTheme.TextBoxFont
            End Select
        End If

    End Sub
    ''' <summary>
    ''' Created by the field initializer before the constructor body runs, and owned by this
    ''' control, which disposes it.
    ''' </summary>
    Private DLG As New DlgQuickSearch(Me)
    Private WithEvents Timer As New Timer With {.Interval = 500, .Enabled = False}
    ''' <summary>
    ''' The text the last search was started for; key releases that leave the text unchanged, such
    ''' as arrow keys, do not start a new search.
    ''' </summary>
    Private LastText As String = String.Empty

    Public Sub New()
        If System.ComponentModel.LicenseManager.UsageMode = LicenseUsageMode.Designtime Then
            MyBase.ForeColor = SystemColors.ControlText
            MyBase.BackColor = SystemColors.Window
            MyBase.ReadOnlyBackColor = Color.Khaki
            MyBase.FocusedBackColor = Color.Azure
            MyBase.Font = DefaultFont
        Else
            MyBase.ForeColor = ColorTheme.TextBoxForeColor
            MyBase.BackColor = ColorTheme.TextBoxBackColor
            MyBase.ReadOnlyBackColor = ColorTheme.ReadOnlyBackColor
            MyBase.FocusedBackColor = ColorTheme.FocusedBackColor
            MyBase.Font = ColorTheme.TextBoxFont
            AddHandler ColorTheme.PropertyChanged, AddressOf Me.PropertyChanged

        End If

    End Sub
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            RemoveHandler ColorTheme.PropertyChanged, AddressOf Me.PropertyChanged
            Me.Timer.Stop()
            If DLG IsNot Nothing Then
                DLG.Dispose()
                DLG = Nothing
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Protected Overrides Sub OnKeyUp(e As System.Windows.Forms.KeyEventArgs)
        If Me.Text <> LastText Then
            Me.Timer.Start()
        End If
        MyBase.OnKeyUp(e)

    End Sub

    Protected Overrides Sub OnKeyDown(e As System.Windows.Forms.KeyEventArgs)
        Timer.Stop()
        ' When the popup is open, Down selects its first row if none is selected and activates the
        ' popup so the keyboard moves into its list.
        If e.KeyCode = Keys.Down AndAlso DLG.Visible Then
            If DLG.LstData.SelectedItems.Count = 0 Then DLG.LstData.Items(0).Selected = True
            DLG.Activate()
        End If
        MyBase.OnKeyDown(e)

    End Sub

    Protected Overrides Sub OnTextChanged(e As System.EventArgs)
        DLG.Hide()
        MyBase.OnTextChanged(e)
    End Sub

    ''' <summary>
    ''' The timer is stopped first so that one pause triggers one query; LastText is updated now,
    ''' before the results arrive.
    ''' </summary>
    Private Sub Timer_Tick(sender As Object, e As EventArgs) Handles Timer.Tick
        Timer.Stop()
        LastText = Me.Text
        Dim Form = Me.FindForm
        ' The search runs only on a form derived from BaseWindow whose DB object is a DataTable;
        ' on any other form nothing happens.
        If GetType(BaseWindow).IsAssignableFrom(Form.GetType) AndAlso GetType(DataTable).IsAssignableFrom(CType(Form, BaseWindow).DB.GetType) Then
            Dim CallBack As New DataTable.QuickQueryCallBack(AddressOf TimerCallBack)
            DirectCast(CType(Me.FindForm, BaseWindow).DB, DataTable).QuickQuery(Me, CallBack)
        End If

    End Sub
    ''' <summary>
    ''' Rebuilds the popup list on each result. Column 0 is the code, then there is one column per
    ''' entry of QuickSearchResults, and Types is read by column index, so it must hold one more
    ''' element than QuickSearchResults. For example, two search fields give three columns and read
    ''' Types(0) to Types(2).
    ''' </summary>
    Private Sub TimerCallBack(Items As List(Of ListViewItem), Types As List(Of Type))
        DLG.LstData.Items.Clear()
        DLG.LstData.Columns.Clear()
        DLG.LstData.Columns.Add("Código")
        DLG.LstData.SortDataType(0) = Types(0)
        For Each Dato In DirectCast(CType(Me.FindForm, BaseWindow).DB, DataTable).QuickSearchResults
            DLG.LstData.Columns.Add(Dato.Title)
            DLG.LstData.SortDataType(DLG.LstData.Columns.Count - 1) = Types(DLG.LstData.Columns.Count - 1)
        Next
        DLG.LstData.Items.AddRange(Items.ToArray)
        DLG.LstData.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
        DLG.LstData.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
        ' Places the popup just under the box and two pixels to the left: a box at screen point
        ' (100, 200) that is 20 high puts it at (98, 218).
        Dim Final = MyBase.PointToScreen(New Point(-2, -2))
        DLG.ShowInactiveTopmost(Final.X, Final.Y + MyBase.Height)

    End Sub

    Protected Overrides Sub OnLeave(e As EventArgs)
        DLG.Hide()
        MyBase.OnLeave(e)
    End Sub
End Class
End Namespace
