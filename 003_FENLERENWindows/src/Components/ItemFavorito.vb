' List view entry that shows a title and also carries an ID and an optional linked menu item.
Namespace Components

    Public Class ItemFavorito
        Inherits ListViewItem

        Public Property [ID] As String
        Public Property MenuItem As ToolStripMenuItem

        Public Sub New(ID As String, Titulo As String)
            MyBase.New(Titulo)
            Me.ID = ID
        End Sub
    End Class

End Namespace
