' Preview window placed by FrmWindowsTabDrag over a drop target; it paints itself as a solid blue
' fill with a 10-pixel dark slate blue frame.
Imports System.Drawing
Imports System.Windows.Forms

Namespace WinForms
    Friend Class FrmWindowsTabShadow

        Sub New()
            InitializeComponent()
        End Sub

        Protected Overrides Sub OnPaint(e As System.Windows.Forms.PaintEventArgs)

            e.Graphics.Clear(Color.Blue)
            Using P As New Pen(Brushes.DarkSlateBlue, 10)
                e.Graphics.DrawRectangle(P, ClientRectangle)
            End Using

            MyBase.OnPaint(e)
        End Sub

    End Class
End Namespace
